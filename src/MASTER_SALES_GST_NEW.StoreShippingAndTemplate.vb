' Saves a voucher's shipping and e-invoice details, deletes the matching sales order when settings
' allow, clears the item grid and footer totals, and saves the grid's column layout as a named
' template. Every SQL statement is built as text, with each single quote in a text value doubled.
' Cmd_Execute's Boolean result decides whether an error message appears or a save counts as
' successful, and SingleInteger supplies lookup values. The shipping update and the sales-order
' delete both use the voucher number that the caller passes in.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraWizard
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing

Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents PGrid As MyDataGridView
    Public WithEvents TInvoice As System.Windows.Forms.Label
    Public WithEvents Salestype As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents LName As System.Windows.Forms.Label
    Private WithEvents EWayBilltxt As System.Windows.Forms.Label
    Private WithEvents AckNotxt As System.Windows.Forms.Label
    Private WithEvents IRNCode As System.Windows.Forms.Label
    Private WithEvents LNetAmount As System.Windows.Forms.Label
    Private WithEvents NetchargeLBL As System.Windows.Forms.Label
    Private WithEvents LTax As System.Windows.Forms.Label
    Private WithEvents LGross As System.Windows.Forms.Label
    Private WithEvents LDiscount As System.Windows.Forms.Label
    Private WithEvents LQty As System.Windows.Forms.Label

    ''' <summary>
    ''' Writes delivery, transport, e-way bill and acknowledgement fields to the one header row
    ''' whose VNo matches V_No. The IRN, acknowledgement number and e-way bill number come from
    ''' labels on the form, and the other values come from fields.
    ''' </summary>
    Public Sub StoreShipping(ByVal V_No As String)
        Try
            ' DeliveryBoy is placed in the statement without quotes, so the tag must hold either a
            ' number or the literal NULL.
            If LDeliveryBoy_Text = "" Then
                LDeliveryboy_Tag = "NULL"
            Else
                LDeliveryboy_Tag = SingleInteger("Select Id from Master_Account where name='" + Replace(LDeliveryBoy_Text, "'", "''") + "'", False)
                ' When no account has that name the lookup gives 0, and the column is set to NULL
                ' instead of pointing at account 0.
                If Val(LDeliveryboy_Tag) = 0 Then LDeliveryboy_Tag = "NULL"
            End If

            ' TABLE selects the header table, for example SALES gives SALES_HEADER. SCharges goes
            ' through Val, so non-numeric text is saved as 0. A failed update or any exception
            ' is reported with a message.
            If Not Cmd_Execute("Update " + TABLE + "_HEADER Set SName='" + Replace(SName, "'", "''") + "', SAddress1='" + Replace(SAddress1, "'", "''") + "', " & _
                        "SAddress2='" + Replace(SAddress2, "'", "''") + "', SCity='" + Replace(SCity, "'", "''") + "', SPin='" + Replace(SPin, "'", "''") + "', SPhone='" + Replace(SPhone, "'", "''") + "', " & _
                        "SVehicle='" + Replace(SVehicle, "'", "''") + "', SCharges='" & Val(SCharges) & "', SDeliveryDetails='" + Replace(SDeliveryDetails, "'", "''") & "', " & _
                        "DeliveryBoy=" + LDeliveryboy_Tag + ",Shipping='" & Replace(LName.Text, "'", "''") & "',SVerify='" & Replace(SVerifiedBy, "'", "''") & "',SOtherreferrence='" & Replace(SOtherreferrence, "'", "''") & "' " & _
                        ",IRNCode='" & Replace(IRNCode.Text, "'", "''") & "' ,AckNo='" & Replace(AckNotxt.Text, "'", "''") & "' ,Ewaybillno='" & Replace(EWayBilltxt.Text, "'", "''") & "',Transin='" & Replace(Transin, "'", "''") & "'" & _
                        ",Transporter='" & Replace(Transporter, "'", "''") & "' ,Distance='" & Replace(Distance, "'", "''") & "' ,TransMode='" & Replace(TransMode, "'", "''") & "' ,VehType='" & Replace(VehType, "'", "''") & "' " & _
                        ",TransDocNo='" & Replace(TransDocNo, "'", "''") & "' ,TransDocDate='" & Replace(TransDocDate, "'", "''") & "' ,EWayBDate='" & Replace(EWayBDate, "'", "''") & "',SignedInvoice='" & Replace(SignedInvoice, "'", "''") & "' " & _
                        ",SignedQR='" & Replace(SignedQR, "'", "''") & "' ,AckDate='" & Replace(AckDate, "'", "''") & "' Where VNo='" + Replace(V_No, "'", "''") + "'") Then MsgBox("Shipping details could not be saved.")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are removed only when Purchase_Order is non-empty, DELETE_SALES_ORDER_AFTER_SALES is 1
    ''' and TABLE is SALES. In every other case the method does nothing.
    ''' </summary>
    Public Sub Delete_Sales_Order(ByVal vno As String)

        Try
            If Purchase_Order <> "" Then
                If DELETE_SALES_ORDER_AFTER_SALES = 1 Then
                    If TABLE = "SALES" Then

                        ' Body rows are deleted before the header. Because of OrElse, a failed
                        ' body delete skips the header delete and shows the message.
                        If Not Cmd_Execute("Delete From Salesorder_Body Where VNo='" + Replace(vno, "'", "''") + "'") OrElse _
                           Not Cmd_Execute("Delete From Salesorder_Header Where VNo='" + Replace(vno, "'", "''") + "'") Then MsgBox("Sales order could not be deleted.")
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Assigning the number 0 to Text shows "0" in each total label. The invoice label and the
    ''' net-charge description are emptied.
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
    ''' Saves column widths, header texts, visibility and display order for every grid column under
    ''' the name in Salestype.Text.
    ''' </summary>
    Private Sub SaveTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim F As Boolean = False
        ' Existing rows for this name are removed first, so the Count check below normally finds
        ' nothing and the insert runs. The update branch, which saves only Width, runs only when a
        ' row for the field is still present.
        Cmd_Execute("Delete From GridAdjustment Where GridName='" + Replace(Salestype.Text, "'", "''") + "'")
        For i = 0 To PGrid.ColumnCount - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" + Replace(PGrid.Columns(i).Name, "'", "''") + "' And GridName='" + Replace(Salestype.Text, "'", "''") + "'", False) = 0 Then
                ' The command runs before AndAlso is evaluated, so every column is still written
                ' after a failure. For three columns whose writes return True, False and True, F
                ' becomes True, then False, then False.
                F = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" + Replace(Salestype.Text, "'", "''") + "','" + Replace(PGrid.Columns(i).Name, "'", "''") + "','" & PGrid.Columns(i).Width & "','" + Replace(PGrid.Columns(i).HeaderText, "'", "''") + "','" & PGrid.Columns(i).Visible & "','" & PGrid.Columns(i).DisplayIndex & "')") AndAlso (i = 0 OrElse F)

            Else
                F = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(i).Width & "' Where Field='" + Replace(PGrid.Columns(i).Name, "'", "''") + "' And GridName='" + Replace(Salestype.Text, "'", "''") + "'") AndAlso (i = 0 OrElse F)

            End If
        Next

        ' F is True only if every column's write succeeded. With no columns, F stays False and the failure
        ' message shows.
        If F = True Then MsgBox("Template Saved") Else MsgBox("Try Again! Failed")


    End Sub

End Class
