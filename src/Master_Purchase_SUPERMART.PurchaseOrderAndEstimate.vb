' Adds handlers to a purchase entry form for setting the cash discount, the reference voucher
' number and date, and an estimate amount with a code, and for loading a purchase order into the
' grid. Each dialog-driven handler copies the entered value into a label or text box, then either
' recomputes totals through Summations or hands off to routines such as InvoiceID, VIEWRowAdd,
' Master_Sales_Load and NewSales_Click. Assigning a new voucher number first needs a password that
' matches an ADMIN or MANAGER user. A purchase order can be loaded only while the grid's row count
' is exactly one.
Imports System.Data.SqlClient


Imports System.Drawing.Printing
Imports CarlosAg.ExcelXmlWriter

Imports System.Data.DataTable
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports Newtonsoft

Partial Public Class Master_Purchase_SUPERMART
    Inherits System.Windows.Forms.Form

    Private WithEvents RefDate As System.Windows.Forms.Label
    Private WithEvents RefVNO As System.Windows.Forms.Label
    Private WithEvents CommodityCode As System.Windows.Forms.Label
    Private WithEvents EstNetamountLBL As System.Windows.Forms.Label
    Private WithEvents CashDiscounttxt As System.Windows.Forms.Label

#Region "Basics"

    Private Sub CashDiscounttxt_Click(sender As System.Object, e As System.EventArgs)
        Try

            Dim MST As New frmdiscount
            MST.TopMost = True
            MST.Nametxt.Text = Val(CashDiscounttxt.Text)

            If MST.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Val keeps only the leading number, so "12.5%" becomes 12.5 and text with no
                ' leading number becomes 0, before Summations recomputes the totals.
                CashDiscounttxt.Text = Val(MST.Nametxt.Text)
                Summations("")
            End If
            MST.Close()
            MST.Dispose()
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "COMMON VIEW"


    Private Sub BTN_Newinvoice_Click(sender As System.Object, e As System.EventArgs)
        If PASSWORDFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Any nonzero count of matching users is accepted; doubling single quotes stops the
            ' typed password from closing the SQL string literal.
            If Not SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False) = 0 Then
                If MsgBox("Confirm To Assign New Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    TInvoice.Text = InvoiceID(Salestype.Text, TABLE + "_Header", "", "", 0, "", "")
                End If
            Else
                MsgBox("Wrong Password! Can't New Invoice")
            End If
        End If
    End Sub
#End Region


#Region "DETAIL VIEW"

    Private Sub InsertLineToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' Inserts a blank row above the current one; with no current row the exception is
            ' swallowed and nothing changes.
            PGrid.Rows.Insert(PGrid.CurrentRow.Index)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub RefVNO_Click(sender As System.Object, e As System.EventArgs)
        Dim retVal As String
        retVal = InputBox("ENTER VNO:", "PURCHASE VNO", RefVNO.Text)
        Dim NEWID As String = ""
        ' Blank input, including the empty string InputBox returns on Cancel, leaves the reference
        ' number and date untouched.
        If retVal.ToLower.Replace(" ", "") = "" Then Exit Sub

        If retVal.ToLower.Replace(" ", "") <> "" And retVal <> "0" Then
            ' Looks for another voucher, excluding the current invoice, that already uses this
            ' reference number; "0" is never checked.
            NEWID = SingleString("select  VNo from Purchase_Header Where VNo<>'" & TInvoice.Text.Replace("'", "''") & "' And RefVNo='" & retVal.Replace("'", "''") & "'")
        End If
        If Not NEWID = "" Then
            MsgBox(retVal + " Already Exist in " & NEWID)
        End If
        ' A duplicate is only reported, and the value is still kept.
        RefVNO.Text = retVal

        Using DATE_SRC As New DATESEARCH
            Dim SPLIT() As String
            Dim RefDATEFORHARVEST As String
            Try
                RefDATEFORHARVEST = RefDate.Text
                SPLIT = RefDATEFORHARVEST.Split("/")

                ' RefDate holds day/month/year, so swapping the first two parts gives
                ' month/day/year for SetDate; if the text does not split into three parts, the
                ' calendar keeps its default date.
                DATE_SRC.MCalender.SetDate(SPLIT(1) + "/" + SPLIT(0) + "/" + SPLIT(2))
            Catch ex As Exception

            End Try

            If DATE_SRC.ShowDialog = DialogResult.OK Then
                RefDate.Text = Format(DATE_SRC.MCalender.SelectionStart.Date, "dd/MM/yyyy")
            End If
        End Using
    End Sub


#End Region

#Region "PurchaseAdvance"
    Private Sub BTN_Estimate_Netamount_Click(sender As Object, e As EventArgs) Handles BTN_Estimateamount.Click
        Dim retVal As String
        retVal = InputBox("Enter Estimate Amount", "Netamount", EstNetamountLBL.Text)
        If retVal.Replace(" ", "") = "" Then Exit Sub
        EstNetamountLBL.Text = Val(retVal)

        ' Cancel here returns an empty string, which clears the code.
        retVal = InputBox("Enter Type", "Code", CommodityCode.Text)

        CommodityCode.Text = retVal
    End Sub

#End Region

    Private Sub BTN_Purchaseorder_Click(sender As Object, e As EventArgs) Handles BTN_Purchaseorder.Click
        ' Any other row count stops the load, so the order's lines are never added to rows already
        ' in the grid.
        If PGrid.RowCount <> 1 Then
            MsgBox("Please Cancel/Save Records...")
            Exit Sub
        End If
        Using SUBFORM As New frmSearchdialog
            SUBFORM.Table_Name = "PURCHASEORDER_HEADER_PURCHASE"
            SUBFORM.Tag = "PURCHASEORDER_HEADER_PURCHASE"
            If SUBFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen order numbers are kept in Ordervnos and their rows are added, then
                ' the form is switched to NEW mode.
                Ordervnos = SUBFORM.SEARCHTXT.Text
                Me.VIEWRowAdd("PURCHASEORDER", SUBFORM.SEARCHTXT.Text, "")
                Me.AccessibleName = ""
                Me.AccessibleName = "NEW"
                Mode = "NEW"
            End If
        End Using
    End Sub

    Private Sub Form_Load_Handler(sender As Object, e As EventArgs) Handles MyBase.Load
        Master_Sales_Load(sender, e, False)
    End Sub

    Private Sub BTNNew_Click_Handler(sender As Object, e As EventArgs) Handles BTNNew.Click
        NewSales_Click(sender, e, True, False)
    End Sub

    Private Sub BTNSearch_Click_Handler(sender As Object, e As EventArgs) Handles BTNSearch.Click
        BTNSearch_Click(sender, e, "")
    End Sub

End Class
