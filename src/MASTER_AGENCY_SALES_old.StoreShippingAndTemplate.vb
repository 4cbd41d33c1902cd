' Writes shipping and e-invoice details onto a voucher's header row, deletes the matching sales
' order after a sale when settings allow, resets the item grid and footer totals, and saves the
' grid's column layout as a template. Every SQL statement is built by concatenating text through
' EscapeSqlText and run through General_Class helpers. StoreShipping reads form-level fields such
' as SName and Transporter, so those must be filled before it is called. Failures surface as
' message boxes rather than exceptions.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports CarlosAg.ExcelXmlWriter
Imports System.Math
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubling each single quote keeps a value such as O'Neil inside its SQL literal as O''Neil.
    ''' </summary>
    Private Function EscapeSqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Public Sub StoreShipping(ByVal V_No As String)
        Try
            ' A blank or unmatched delivery boy name yields the text NULL, which goes unquoted
            ' into DeliveryBoy= so the column gets SQL NULL; a found Id such as 12 goes in as a
            ' number.
            If LDeliveryBoy_Text = "" Then
                LDeliveryboy_Tag = "NULL"
            Else
                LDeliveryboy_Tag = General_Class.SingleInteger("Select Id from Master_Account where name='" & EscapeSqlText(LDeliveryBoy_Text) & "'", False)
                If Val(LDeliveryboy_Tag) = 0 Then
                    LDeliveryboy_Tag = "NULL"
                End If
            End If

            ' SCharges goes through Val, so non-numeric text is stored as 0. Every row whose VNo
            ' equals V_No is updated, and any failure is shown to the user in a message.
            If Not General_Class.Cmd_Execute("Update " & TABLE & "_HEADER Set SName='" & EscapeSqlText(SName) & "', SAddress1='" & EscapeSqlText(SAddress1) & "', SAddress2='" & EscapeSqlText(SAddress2) & "', SCity='" & EscapeSqlText(SCity) & "', SPin='" & EscapeSqlText(SPin) & "', SPhone='" & EscapeSqlText(SPhone) & "', SVehicle='" & EscapeSqlText(SVehicle) & "', SCharges='" & Val(SCharges) & "', SDeliveryDetails='" & EscapeSqlText(SDeliveryDetails) & "', DeliveryBoy=" & LDeliveryboy_Tag & ",Shipping='" & EscapeSqlText(LName.Text) & "',SVerify='" & EscapeSqlText(SVerifiedBy) & "',SOtherreferrence='" & EscapeSqlText(SOtherreferrence) & "' ,IRNCode='" & EscapeSqlText(IRNCode.Text) & "' ,AckNo='" & EscapeSqlText(AckNotxt.Text) & "' ,Ewaybillno='" & EscapeSqlText(EWayBilltxt.Text) & "',Transin='" & EscapeSqlText(Transin) & "',Transporter='" & EscapeSqlText(Transporter) & "' ,Distance='" & EscapeSqlText(Distance) & "' ,TransMode='" & EscapeSqlText(TransMode) & "' ,VehType='" & EscapeSqlText(VehType) & "' ,TransDocNo='" & EscapeSqlText(TransDocNo) & "' ,TransDocDate='" & EscapeSqlText(TransDocDate) & "' ,EWayBDate='" & EscapeSqlText(EWayBDate) & "',SignedInvoice='" & EscapeSqlText(SignedInvoice) & "' ,SignedQR='" & EscapeSqlText(SignedQR) & "' ,AckDate='" & EscapeSqlText(AckDate) & "' Where VNo='" & EscapeSqlText(V_No) & "'") Then MsgBox(V_No & " Shipping details can't be stored!")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub Delete_Sales_Order(ByVal vno As String)
        Try
            ' Deletion needs a non-empty Purchase_Order, the setting equal to 1, and TABLE equal
            ' to SALES.
            If Purchase_Order <> "" Then
                If DELETE_SALES_ORDER_AFTER_SALES = 1 Then
                    If TABLE = "SALES" Then
                        ' The body rows go first; because of OrElse, the header delete is skipped
                        ' when the body delete fails, and either failure shows the message.
                        If Not General_Class.Cmd_Execute("Delete From Salesorder_Body Where VNo='" & EscapeSqlText(vno) & "'") OrElse _
                           Not General_Class.Cmd_Execute("Delete From Salesorder_Header Where VNo='" & EscapeSqlText(vno) & "'") Then MsgBox("Sales order could not be deleted.")
                    End If
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub Footerclear()

        ' Assigning the number 0 to each Text property stores the string "0".
        PGrid.Rows.Clear()
        LGross.Text = 0
        LTax.Text = 0
        LQty.Text = 0

        LDiscount.Text = 0
        LNetAmount.Text = 0
        TInvoice.Text = ""
        NetchargeLBL.Text = 0
        ' AccessibleDescription is cleared along with the label because it holds data tied to the
        ' net charge.
        NetchargeLBL.AccessibleDescription = ""
    End Sub
    Private Sub SaveTemplate_Click(sender As Object, e As EventArgs)
        Dim flag As Boolean = False
        ' Rows for this grid name are removed first, so the count below normally finds 0 and
        ' inserts; the update branch runs only if rows remain.
        Call General_Class.Cmd_Execute("Delete From GridAdjustment Where GridName='" & EscapeSqlText(Salestype.Text) & "'")
        For I As Integer = 0 To PGrid.ColumnCount - 1
            If General_Class.SingleInteger("Select Count(*) From GridAdjustment Where Field='" & EscapeSqlText(PGrid.Columns(I).Name) & "' And GridName='" & EscapeSqlText(Salestype.Text) & "'", False) = 0 Then
                ' Cmd_Execute runs before AndAlso, so every column is attempted; flag then carries
                ' earlier success. If column 1 fails, column 2 succeeding gives True AndAlso
                ' False, which stays False. Visible is stored as the text True or False.
                flag = General_Class.Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & EscapeSqlText(Salestype.Text) & "','" & EscapeSqlText(PGrid.Columns(I).Name) & "','" & PGrid.Columns(I).Width & "','" & EscapeSqlText(PGrid.Columns(I).HeaderText) & "','" & PGrid.Columns(I).Visible & "','" & PGrid.Columns(I).DisplayIndex & "')") AndAlso (I = 0 OrElse flag)
            Else
                flag = General_Class.Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(I).Width & "' Where Field='" & EscapeSqlText(PGrid.Columns(I).Name) & "' And GridName='" & EscapeSqlText(Salestype.Text) & "'") AndAlso (I = 0 OrElse flag)
            End If
        Next
        ' flag is True only when every column was written. A grid with no columns leaves it False.
        If flag = True Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub
End Class
