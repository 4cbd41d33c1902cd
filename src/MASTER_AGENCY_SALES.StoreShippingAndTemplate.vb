' Saves a sales voucher's shipping, e-invoice and transport details into its header table, marks a
' linked sales order as cleared (optionally deleting it), resets the entry grid and footer totals,
' and stores the grid's column layout for each sales type. Every SQL statement is built as a
' string, with text values passed through SqlQuote and run by Cmd_Execute or SingleInteger. The
' methods read form-level state such as TABLE, Purchase_Order and the shipping fields, which must
' already be filled in when they are called.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports DevExpress

Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents Salestype As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents LNetAmount As System.Windows.Forms.Label
    Private WithEvents NetchargeLBL As System.Windows.Forms.Label
    Private WithEvents LTax As System.Windows.Forms.Label
    Private WithEvents LGross As System.Windows.Forms.Label
    Private WithEvents LDiscount As System.Windows.Forms.Label
    Private WithEvents LQty As System.Windows.Forms.Label

    ''' <summary>
    ''' Doubling each apostrophe lets text sit inside a single-quoted SQL literal, so Joe's Store
    ''' becomes Joe''s Store.
    ''' </summary>
    Private Shared Function SqlQuote(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Public Sub StoreShipping(ByVal V_No As String)
        Try
            ' An empty name, or a name whose looked-up Id is 0, gives the literal NULL. It is
            ' joined unquoted after DeliveryBoy=, so the column receives SQL NULL instead of the
            ' text 'NULL'.
            If LDeliveryBoy_Text = "" Then
                LDeliveryboy_Tag = "NULL"
            Else
                LDeliveryboy_Tag = SingleInteger("Select Id from Master_Account where name='" & SqlQuote(LDeliveryBoy_Text) & "'", False)
                If Val(LDeliveryboy_Tag) = 0 Then
                    LDeliveryboy_Tag = "NULL"
                End If
            End If
            ' The table name is TABLE plus "_HEADER", so "SALES" updates SALES_HEADER. SCharges
            ' goes through Val, so non-numeric text is stored as 0. Shipping takes LName.Text, not
            ' the Shipping field. Any failure is shown to the user in a message.
            If Not Cmd_Execute("Update " & TABLE & "_HEADER Set SName='" & SqlQuote(SName) & "', SAddress1='" & SqlQuote(SAddress1) & "', SAddress2='" & SqlQuote(SAddress2) & "', SCity='" & SqlQuote(SCity) & "', SPin='" & SqlQuote(SPin) & "', SPhone='" & _
                        SqlQuote(SPhone) & "', SVehicle='" & SqlQuote(SVehicle) & "', SCharges='" & Val(SCharges) & "', SDeliveryDetails='" & _
                        SqlQuote(SDeliveryDetails) & "', DeliveryBoy=" & LDeliveryboy_Tag & ",Shipping='" & SqlQuote(LName.Text) & "',SVerify='" & SqlQuote(SVerifiedBy) & "',SOtherreferrence='" & SqlQuote(SOtherreferrence) & _
                        "' ,IRNCode='" & SqlQuote(IRNCode.Text) & "' ,AckNo='" & SqlQuote(AckNotxt.Text) & "' ,Ewaybillno='" & SqlQuote(EWayBilltxt.Text) & "',Transin='" & SqlQuote(Transin) & "',Transporter='" & SqlQuote(Transporter) & "' ,Distance='" & SqlQuote(Distance) & "' ,TransMode='" & SqlQuote(TransMode) & "' ,VehType='" & SqlQuote(VehType) & "' ,TransDocNo='" & SqlQuote(TransDocNo) & "' ,TransDocDate='" & SqlQuote(TransDocDate) & "' ,EWayBDate='" & SqlQuote(EWayBDate) & _
                        "',SignedInvoice='" & SqlQuote(SignedInvoice) & "' ,SignedQR='" & SqlQuote(SignedQR) & "' ,AckDate='" & SqlQuote(AckDate) & "' Where VNo='" & SqlQuote(V_No) & "'") Then MsgBox(V_No & " Shipping details can't be stored!")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' vno identifies the sales order rows, while Purchase_Order only decides whether anything
    ''' runs. The order is always marked CLEARED first. Its body and header rows are deleted only
    ''' when the setting equals 1 and TABLE is SALES.
    ''' </summary>
    Public Sub Delete_Sales_Order(vno As String)
        Try

            If Purchase_Order <> "" Then
                Cmd_Execute("Update salesorder_header set Remarks6='CLEARED' Where  VNo='" & SqlQuote(vno) & "'")
                If DELETE_SALES_ORDER_AFTER_SALES = 1 Then
                    If TABLE = "SALES" Then
                        Cmd_Execute("Delete From Salesorder_Body Where VNo='" & SqlQuote(vno) & "'")
                        Cmd_Execute("Delete From Salesorder_Header Where VNo='" & SqlQuote(vno) & "'")
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Assigning 0 to each label's Text shows "0". The invoice box and the net-charge label's
    ''' AccessibleDescription are set to empty instead.
    ''' </summary>
    Public Sub Footerclear()
        PGrid.Rows.Clear()
        LGross.Text = 0
        LTax.Text = 0
        LQty.Text = 0
        LDiscount.Text = 0
        LNetAmount.Text = 0
        TInvoice.Text = ""
        NetchargeLBL.Text = 0
        NetchargeLBL.AccessibleDescription = ""
    End Sub

    ''' <summary>
    ''' The grid name is the Salestype menu item's text. All of its rows are deleted first, so the
    ''' Count check normally returns 0 and each column is inserted. The update branch changes only
    ''' Width.
    ''' </summary>
    Private Sub SaveTemplate_Click(sender As Object, e As EventArgs) Handles BTNSaveTemplate.Click
        ' 0 converts to False.
        Dim Save As Boolean = 0
        Cmd_Execute("Delete From GridAdjustment Where GridName='" & SqlQuote(Salestype.Text) & "'")
        For i As Integer = 0 To PGrid.ColumnCount - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & SqlQuote(Me.PGrid.Columns(i).Name) & "' And GridName='" & SqlQuote(Salestype.Text) & "'", False) = 0 Then
                ' Cmd_Execute sits left of AndAlso, so it runs for every column even after an
                ' earlier failure. With three columns where the second write fails, Save goes
                ' True, False, False. Width and DisplayIndex are written as numbers, and Visible
                ' is written as the text True or False.
                Save = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)" & _
                                   "Values('" & SqlQuote(Salestype.Text) & "','" & SqlQuote(Me.PGrid.Columns(i).Name) & "','" & Me.PGrid.Columns(i).Width & "','" & SqlQuote(Me.PGrid.Columns(i).HeaderText) & "','" & Me.PGrid.Columns(i).Visible & "','" & Me.PGrid.Columns(i).DisplayIndex & "')") AndAlso (i = 0 OrElse Save)
            Else
                Save = Cmd_Execute("Update GridAdjustment Set Width='" & Me.PGrid.Columns(i).Width & "' Where Field='" & SqlQuote(Me.PGrid.Columns(i).Name) & "' And GridName='" & SqlQuote(Salestype.Text) & "'") AndAlso (i = 0 OrElse Save)
            End If
        Next
        ' Save is True only when every column was written. With no columns it stays False and the failure
        ' message shows.
        If Save = True Then MsgBox("Template Saved") Else MsgBox("Try Again! Failed")
    End Sub
End Class
