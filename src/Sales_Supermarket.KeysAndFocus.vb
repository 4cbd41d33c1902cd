' Keyboard and focus handling for the supermarket sales entry form: the batch, weight, quantity
' and rate boxes share one set of focus and key handlers, and the form maps function keys and
' Ctrl/Alt combinations onto sales actions. Data_KeyDown is the main entry path: text typed into
' TBatchNo is matched against Master_Batchlist, checked for duplicate batches, then passed to
' BARCODESEARCH. Arrow keys in the entry boxes move PGrid's current row, so Delete and Ctrl+K act
' on the line the cashier picked. After a grid edit, RowSummations runs for the row and then
' Summations. The form refuses to close while PGrid holds rows.
#Region "Imports"
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraPrinting.ControlLayout
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.ComponentModel
Imports DevExpress.XtraPrinting.Drawing
Imports System.Drawing.Printing
Imports CarlosAg.ExcelXmlWriter
Imports System
Imports DevExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports System.Math
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraLayout
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Drawing.Design
Imports System.Net.Mail
Imports DevExpress.Spreadsheet
Imports Newtonsoft.Json
Imports System.Net.Sockets
Imports QRCoder
Imports job
Imports System.Web
Imports DevExpress.PivotGrid
Imports System.Data.Common
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
#End Region

Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Highlights the entry box that has focus. sender is an untyped Object, so BackColor and
    ''' ForeColor are resolved at run time, and each control in the Handles list must expose them.
    ''' </summary>
    Private Sub Data_GotFocus(sender As Object, e As EventArgs) Handles TBatchNo.GotFocus, _
                                                                            TWeight.GotFocus, _
                                                                            TQuantity.GotFocus, _
                                                                            TRate.GotFocus
        sender.BackColor = Color.NavajoWhite
        sender.ForeColor = Color.Blue
    End Sub
    Private Sub Data_LostFocus(sender As Object, e As EventArgs) Handles TBatchNo.LostFocus, _
                                                                            TWeight.LostFocus, _
                                                                            TQuantity.LostFocus, _
                                                                            TRate.LostFocus
        sender.BackColor = Color.Azure
        sender.ForeColor = Color.Black
        ' The name is matched late-bound, so the odd casing still works. TBatchNo keeps its text
        ' when it loses focus; the weight, quantity and rate boxes are emptied, so a value typed
        ' without pressing Enter is discarded.
        Select Case sender.nAME
            Case "TBatchNo", "TCashreceipt"

            Case Else
                sender.Text = ""
        End Select
    End Sub
    Private Sub MASTER_SALES_SUPERMART_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Errors from closing the serial port or stopping the timer are swallowed so they never
        ' stop the row check below from running.
        Try
            SerialPort1.Close()
            Timer1.Stop()
        Catch ex As Exception
        End Try

        ' Closing is cancelled while sale lines remain in the grid, and the status shows the
        ' count, for example "3 Records,Can't Close". The port and timer have already been stopped
        ' at this point.
        If PGrid.RowCount <> 0 Then
            e.Cancel = True
            LStatus.Text = PGrid.RowCount & " Records,Can't Close"
            Exit Sub
        End If
    End Sub
    Private Sub ME_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter anywhere on the form sends focus back to the batch/barcode box, ready for the next
        ' scan.
        If e.KeyCode = Keys.Enter Then TBatchNo.Focus()
        ' Ctrl+Alt+G opens the purchase products dialog, and its result is ignored. Ctrl is also
        ' down, so the Ctrl+G block below runs after it as well.
        If My.Computer.Keyboard.AltKeyDown And My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.G Then
                Dim FRM As New frmPurchaseproducts
                If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
                End If
            End If
        End If
        If My.Computer.Keyboard.CtrlKeyDown Then
            Try
                ' Ctrl+F1 returns at once, so none of the later shortcuts fire for that
                ' combination.
                If e.KeyCode = Keys.F1 Then
                    Exit Sub
                End If
            Catch ex As Exception

            End Try

        End If
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.G Then
                ' The sales summary is shown only when the logged-in user's caption is "sales", in
                ' any case.
                If MAINFORM.Username.Caption.ToLower = "sales" Then
                    Try
                        ' Today's total is filtered by the numeric value of the user's Tag and the
                        ' date formatted as yyyy-MM-dd.
                        Dim Todaysales As Decimal = SingleDecimal("Select Sum(InvoiceValue) from Sales_Header Where Username='" & Val(MAINFORM.Username.Tag) & "' And Date='" & Format(DateValue, "yyyy-MM-dd") & "' ")
                        ' The month is matched by building year-month text on both sides without
                        ' zero padding. For month 3, the SQL side and the VB side both end in
                        ' "-3", so the two strings agree.
                        Dim Monthsales As Decimal = SingleDecimal("Select Sum(InvoiceValue) from Sales_Header Where Username='" & Val(MAINFORM.Username.Tag) & "' And Convert(NVarchar(20),YEAR(Date))+'-'+Convert(NVarchar(20),Month(Date))='" & Year(DateValue) & "-" & Month(DateValue) & "' ")
                        MsgBox("Today:" & Todaysales & vbCrLf & "This Month:" & Monthsales)
                    Catch ex As Exception

                    End Try
                End If

            End If
            If e.KeyCode = Keys.H Then PRICELIST_CHANGE()

            ' Ctrl+T reprints a bill. SEARCHDIALOG picks an invoice from this form's header table,
            ' and the extra filter in AccessibleDescription limits the list to today. frmSEARCH
            ' then lists the default bill layouts for the current sales type.
            If e.KeyCode = Keys.T Then
                Dim INVOICE As String = ""
                Using S As New SEARCHDIALOG
                    S.Table_Name = TABLE & "_HEADER"
                    S.Tag = "INVOICE"
                    S.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
                    If S.ShowDialog = Windows.Forms.DialogResult.OK Then
                        INVOICE = (S.SEARCHTXT.Text)

                    End If
                End Using

                ' If the search is cancelled, INVOICE stays empty and no layout dialog opens.
                If INVOICE <> "" Then
                    Dim FRM As New frmSEARCH
                    FRM.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                    FRM.Query = "Select ID,BillName  from GUI_Page_Settings Where BillFor ='" & Salestype.Text.Replace("'", "''") & "' And  SetDefault =1  "
                    If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            ' The chosen layout's Quota and the invoice are handed to
                            ' Set_BillPrintInfo. Any print error is swallowed.
                            Set_BillPrintInfo(FRM.Quota, INVOICE, False)
                        Catch ex As Exception
                        End Try
                    End If
                    FRM.Dispose()
                End If

            End If
        End If

        If e.KeyCode = Keys.F1 Then

        End If
        ' F2 tenders the bill as cash, F12 recalls the last bill, and F9 runs the second discount
        ' label's click handler.
        If e.KeyCode = Keys.F2 Then Tender_Receipt("F2_Cash")

        If e.KeyCode = Keys.F12 Then Lastbill()
        If e.KeyCode = Keys.F9 Then LDiscount_II_Click(sender, e)
        If e.KeyCode = Keys.F8 Then

            ' The basket's purchase value is shown only to admin user types. It also needs either
            ' the exact caption "ADMIN" (a case-sensitive match, unlike the user type check) or
            ' the general option set to "0".
            If MAINFORM.Usertype.ToString.ToLower = "admin" Then
                Dim USER As String = MAINFORM.Username.Caption
                Dim AUTH_KEY As String = MAINFORM.GENERAL_OPTIONS_1("DISABLE_PURCHASERATE_USER_SALES")
                If USER = "ADMIN" Or AUTH_KEY = "0" Then
                    Dim PURCHASEINVALUE As Decimal = 0
                    ' Row cost uses SPLInclrate, falling back to PurchaseRate when that is zero,
                    ' and weight scales quantity when it is positive. Example: quantity 2, weight
                    ' 1.5, SPLInclrate 0, PurchaseRate 40 gives 2 × 1.5 × 40 = 120. A row that
                    ' throws is left out of the sum.
                    For i As Integer = 0 To PGrid.RowCount - 1
                        Try
                            Dim ROWQUANTITY As Decimal = Val(PGrid.Rows(i).Cells("Quantity").Value)
                            Dim ROWWEIGHT As Decimal = Val(PGrid.Rows(i).Cells("Weight").Value)
                            Dim TPRATE As Decimal = 0
                            TPRATE = Val(PGrid.Rows(i).Cells(SPLInclrate.Name).Value)
                            If Val(TPRATE) = 0 Then
                                TPRATE = Val(PGrid.Rows(i).Cells(PurchaseRate.Name).Value)
                            End If
                            If ROWWEIGHT > 0 Then ROWQUANTITY = ROWWEIGHT * ROWQUANTITY
                            PURCHASEINVALUE = PURCHASEINVALUE + (ROWQUANTITY * TPRATE)
                        Catch ex As Exception
                        End Try
                    Next
                    MsgBox(PURCHASEINVALUE)
                End If


            End If
        End If

        If e.KeyCode = Keys.F11 Then
            Try
                ' F11 asks for a salesman short name. The account id is stored in the cell's Tag
                ' and the full name in its Value, so later code can read either.
                Dim SALESMAN_NAME As String = InputBox("Enter " & PGrid.CurrentRow.Cells("Product").Value & " Salesman!..", "Salesman")
                PGrid.CurrentRow.Cells("Salesman").Tag = SingleInteger("Select id  From Master_Account Where Shortname='" & SALESMAN_NAME.Replace("'", "''") & "'", False)
                PGrid.CurrentRow.Cells("Salesman").Value = SingleString("Select Name  From Master_Account Where Shortname='" & SALESMAN_NAME.Replace("'", "''") & "'")
            Catch ex As Exception

            End Try

        End If
        If e.KeyCode = Keys.F6 Then
            Try
                ' The InputBox text is converted straight to Decimal. Cancelling (empty text) or
                ' typing letters throws, and the catch leaves the row unchanged. On success the
                ' row is recalculated, checked, and then the totals are refreshed, in that order.
                Dim Weight As Decimal = InputBox("Enter " & PGrid.CurrentRow.Cells("Product").Value & " Weight!..", "Weight")
                PGrid.CurrentRow.Cells("Weight").Value = Val(Weight)
                RowSummations(PGrid.CurrentRow.Index, "")
                Check_Error_Grid(PGrid.CurrentRow.Index)
                Summations("")
            Catch ex As Exception

            End Try

        End If
        If e.KeyCode = Keys.F4 Then
            Try
                If MAINFORM.Usertype.ToString.ToLower = "admin" Then
                    ' F4 shows admins the batch cost. The SQL appends "V" when SPLInclRate differs
                    ' from the purchase rate, for example 12.5 against 11 shows the value followed
                    ' by V. If that text comes back blank, the plain Purchaserate is shown
                    ' instead.
                    Dim A As String = SingleString("Select Convert(Nvarchar(20),SPLInclRate)+(Case When SPLInclrate<>Purchaserate Then 'V' Else '' End ) from Master_Batchlist   where ID='" & Val(PGrid.CurrentRow.Cells(BatchNO.Name).Tag) & "'")
                    If A.ToString.Replace(" ", "") = "" Then
                        A = SingleString("Select Purchaserate from Master_Batchlist   where ID='" & Val(PGrid.CurrentRow.Cells(BatchNO.Name).Tag) & "'")
                    End If
                    MsgBox(A, , "Sales")
                End If
            Catch ex As Exception

            End Try

        End If

        If My.Computer.Keyboard.CtrlKeyDown Then
            ' Ctrl+W toggles the current row's delivery flag.
            If e.KeyCode = Keys.W Then
                Try
                    DeliveryItems(PGrid.CurrentRow.Index)
                Catch ex As Exception

                End Try
            End If

        End If
    End Sub
    ''' <summary>
    ''' Re-applies the black header marker to a row already flagged "Yes". It never clears the
    ''' marker from other rows.
    ''' </summary>
    Sub ViewDeliveryItems(ByVal I As Integer)
        Try
            If PGrid.Rows(I).Cells(DeliveryItem.Name).Value = "Yes" Then
                PGrid.Rows(I).HeaderCell.Style.BackColor = Color.Black
                PGrid.Rows(I).HeaderCell.Style.SelectionBackColor = Color.Black
            End If

        Catch ex As Exception

        End Try
    End Sub
    Sub DeliveryItems(ByVal i As Integer)
        Try
            ' A cell that was never set holds Nothing, which VB's comparison treats as equal to
            ' "", so the first toggle marks the row. Any other value, not only "Yes", toggles it
            ' back off and restores the default header colours.
            If PGrid.Rows(i).Cells(DeliveryItem.Name).Value = "" Then
                PGrid.Rows(i).Cells(DeliveryItem.Name).Value = "Yes"
                PGrid.Rows(i).HeaderCell.Style.BackColor = Color.Black
                PGrid.Rows(i).HeaderCell.Style.SelectionBackColor = Color.Black
            Else
                PGrid.Rows(i).Cells(DeliveryItem.Name).Value = ""
                PGrid.Rows(i).HeaderCell.Style.BackColor = Color.White
                PGrid.Rows(i).HeaderCell.Style.SelectionBackColor = PGrid.RowsDefaultCellStyle.SelectionBackColor
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Data_KeyDown(sender As Object, e As KeyEventArgs) Handles TBatchNo.KeyDown, _
                                                                            TWeight.KeyDown, _
                                                                            TQuantity.KeyDown, _
                                                                            TRate.KeyDown
        Dim CTRLNAME As String = sender.Name
        Dim ISDOUBLEBATCH As Boolean = False

        Dim PDT As Integer = 0
        Dim result As DialogResult
        Dim BARCODE As String = ""
        Dim A As Boolean = False
        ' F5 opens the product search from any of the entry boxes.
        If e.KeyCode = Keys.F5 Then F5_Product_Search_Info()
        If CTRLNAME = "TBatchNo" Or CTRLNAME = "TQuantity" Or CTRLNAME = "TRate" Or CTRLNAME = "TDiscount" Or CTRLNAME = "TMRP" Then
            If PGrid.Rows.Count <> 0 Then
                Try
                    ' With no current row, the first row's Product cell is selected so the arrow
                    ' keys have a starting point. Up and Down keep the current column and stop at
                    ' the first and last rows without wrapping.
                    If PGrid.CurrentRow Is Nothing Then PGrid.CurrentCell = PGrid.Rows(0).Cells("Product")
                    If e.KeyCode = Keys.Down Then
                        If PGrid.CurrentRow.Index + 1 <> PGrid.RowCount Then PGrid.CurrentCell = PGrid.Rows(PGrid.CurrentRow.Index + 1).Cells(PGrid.CurrentCell.ColumnIndex)
                    ElseIf e.KeyCode = Keys.Up Then
                        If PGrid.CurrentRow.Index <> 0 Then PGrid.CurrentCell = PGrid.Rows(PGrid.CurrentRow.Index - 1).Cells(PGrid.CurrentCell.ColumnIndex)
                    End If
                Catch ex As Exception

                End Try
            End If
        End If
        Select Case CTRLNAME
            Case Else

                If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                    If CTRLNAME = "TRate" Then

                        ' When the option is on, pressing Enter in the rate box compares the
                        ' line's cost with its sales rate. Example: cost 50 and sales rate 45 sets
                        ' the row error and shows a message. A cost of zero skips the check.
                        If ALERT_PURCHASERATE_LESS_SALESRATE = 1 Then
                            Try
                                Dim PURCHASEPRICE As Decimal = 0.0
                                If Val(PGrid.CurrentRow.Cells(SPLInclrate.Name).Value) <> 0 Then
                                    PURCHASEPRICE = Val(PGrid.CurrentRow.Cells(SPLInclrate.Name).Value)
                                Else
                                    PURCHASEPRICE = Val(PGrid.CurrentRow.Cells(PurchaseRate.Name).Value)
                                End If
                                If PURCHASEPRICE <> 0 Then
                                    If Val(PURCHASEPRICE) > Val(PGrid.CurrentRow.Cells(SalesRate.Name).Value) Then
                                        PGrid.CurrentRow.ErrorText = "Salesrate Less Than Purchaserate"
                                        MsgBox("Salesrate Less Than Purchaserate")
                                    Else
                                        PGrid.CurrentRow.ErrorText = ""
                                    End If
                                End If

                            Catch ex As Exception

                            End Try
                        End If

                    End If
                    ' This check applies to every handled box. If the batch box is empty, Enter or
                    ' Tab returns here, so the final clearing of the sender below does not happen
                    ' either.
                    If TBatchNo.Text.Replace(" ", "") = "" Then Exit Sub
                    ' Finds the product for the scanned text through the extra-barcode table, or
                    ' through BatchNo or AlternateBarcode among batches whose Stopsales flag is 0
                    ' or null.
                    PDT = SingleInteger("Select product From Master_batchlist Where ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & TBatchNo.Text.Replace("'", "''") & "') Or ( (BatchNo ='" & TBatchNo.Text.Replace("'", "''") & "' or AlternateBarcode='" & TBatchNo.Text.Replace("'", "''") & "') And IsNull(Stopsales,0)=0)", False)
                    ' Counts that product's matching batches, comparing BatchNo with '#'
                    ' characters removed. Two or more means the code is ambiguous, so Double_Batch
                    ' is asked to resolve it.
                    Dim COUNT As Integer = SingleInteger("Select count(*) From Master_batchlist Where  ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & TBatchNo.Text.Replace("'", "''") & "') Or (((Replace(batchno,'#','') ='" & TBatchNo.Text.Replace("'", "''") & "' or Alternatebarcode='" & TBatchNo.Text.Replace("'", "''") & "')) and product='" & PDT & "'  And IsNull(Stopsales,0)=0)", False)
                    If COUNT >= 2 Then
                        ISDOUBLEBATCH = True
                        Call Double_Batch(PDT, ISDOUBLEBATCH)
                    End If

                End If
        End Select

        Select Case CTRLNAME
            Case "TBatchNo"
                If e.KeyCode = Keys.Delete Then
                    If PGrid.Rows.Count <> 0 Then
                        Try
                            If MsgBox("""DELETE"" " & PGrid.CurrentRow.Cells("Product").Value & "(" & PGrid.CurrentRow.Cells("Description").Value & ")-" & PGrid.CurrentRow.Cells("BDescription").Value & " " & PGrid.CurrentRow.Cells("Quantity").Value & "?", MsgBoxStyle.YesNo, "DELETE") = vbYes Then
                                ' After the user confirms, the current line is removed and the
                                ' totals are refreshed. The grid's new-row placeholder is never
                                ' removed.
                                If PGrid.NewRowIndex <> PGrid.CurrentRow.Index Then
                                    PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index)
                                    Summations("")
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If

                If e.KeyCode = Keys.Enter Then
                    If TBatchNo.Text <> "" Then
                        If IsNumeric(TBatchNo.Text) Then
                            ' BarcodeTxt keeps the numeric value of the scan, for example "25"
                            ' gives 25; non-numeric text gives 0.
                            BarcodeTxt = Val(TBatchNo.Text)
                        Else : BarcodeTxt = 0.0
                        End If
                        Dim Validation As Boolean = BARCODESEARCH(TBatchNo.Text, "Textbox")
                        If Validation = False Then
                            MsgBox(TBatchNo.Text & " Not Available!", , TBatchNo.Text)
                        Else
                            If BARCODE_TO_QTY_999 = 1 Or ALL_BARCODE_FOCUS_QTY = 1 Then
                                ' A numeric code from 1 to 999 (or any code when the all-focus
                                ' option is on) moves focus to the quantity box. "1234" or "ABC"
                                ' leaves focus where it is.
                                If (Val(BarcodeTxt) > 0 And Val(BarcodeTxt) < 1000) Or ALL_BARCODE_FOCUS_QTY = 1 Then
                                    TQuantity.Focus()
                                    BarcodeTxt = 0.0
                                End If

                            End If

                        End If
                    End If
                    ' The batch box is emptied whether or not the code was found, ready for the
                    ' next scan.
                    TBatchNo.Text = ""
                End If
                If My.Computer.Keyboard.CtrlKeyDown And e.KeyCode = Keys.K Then
                    Try
                        Using FRM As New frmdiscount
                        FRM.TopMost = True
                        ' The dialog opens with the current rate plus "%", for example "10%". Val
                        ' on the returned text stops at the first non-numeric character, so "12%"
                        ' stores 12.
                        FRM.Nametxt.Text = PGrid.CurrentRow.Cells(DiscountRate.Name).Value & "%"
                        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
                            PGrid.CurrentRow.Cells(DiscountRate.Name).Value = Val(FRM.Nametxt.Text)
                            Call RowSummations(PGrid.CurrentRow.Index, "")
                            Call Summations("")
                        End If
                        FRM.Close()
                        End Using
                    Catch ex As Exception

                    End Try
                End If
        End Select
        If e.KeyCode = Keys.Enter Then
            Try
                ' Enter always finishes by emptying the box that raised it, unless the early exit
                ' above was taken.
                sender.Text = ""
            Catch ex As Exception

            End Try
        End If
    End Sub


End Class
