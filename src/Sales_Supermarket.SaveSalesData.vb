' Saves the current sale via SaveHeader and, only on success, optionally prints, sends an SMS and
' resets the form, each follow-up step wrapped so its failure is logged without stopping the next.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

#End Region


#Region "Buttons Module"


    Public Function Save_SalesData(Optional PStr As String = "") As Boolean
        Dim bl As Boolean = SaveHeader()
        If bl = True Then
            TBatchNo.Focus()
            ' Printing runs only when PStr is exactly "PRINT"; the default empty string skips it.
            bl = PStr = "PRINT"
            If bl = True Then
                Try
                    Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
                Catch ex As Exception
                    Error_Update(ex.Message)
                End Try
            End If
            Try
                Send_sms(Salestype.Text, Action, TInvoice.Text)
            Catch ex As Exception
                Error_Update(ex.Message)
            End Try
            Try
                New_Click("")
            Catch ex As Exception
                Error_Update(ex.Message)
            End Try
            Try
                Clear()

            Catch ex As Exception
                Error_Update(ex.Message)
            End Try
            ' Returns True even if printing, SMS or reset threw, since those exceptions are caught
            ' and passed to Error_Update.
            Return True
        Else
            Return False
        End If
    End Function

#End Region


End Class
