' Drives keyboard navigation, row numbering and font setup for the product grid (PGrid) and the
' charges grid (CGrid). It also resets the sales form to a fresh invoice, checks the form before
' saving and turns empty row tags into "Null". The grid event handlers set the form-wide HeaderIn
' and Grid_Search_By flags and call Summations or OtherCost2Amount to keep totals current. Clear
' resets the party, transport and e-invoice strings declared here, picks the default account and
' then calls Accountinfo. Check_Relationship and AssignInfo work row by row and treat the last
' PGrid row as the empty entry row.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports System.Data
Imports System.Drawing.Printing
Imports DevExpress.Utils.FormShadow
Imports Newtonsoft.Json
Imports DevExpress.XtraReports.UI
Imports LanvaTec.ReportPrinter
Imports System.Drawing.Drawing2D
Imports LanvaTec.General_Class
Imports System.Drawing.Text
Imports System.Data.SqlClient
Imports QRCoder
Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents LDoctor As System.Windows.Forms.Label
    Private WithEvents LBalance As System.Windows.Forms.Label
    Private WithEvents TMessage As System.Windows.Forms.Label
    Private WithEvents LInvoiceamount As System.Windows.Forms.Label
    Private WithEvents LTCSAmount As System.Windows.Forms.Label
    Private WithEvents LTCS As System.Windows.Forms.Label

    ''' <summary>
    ''' Party and delivery details for the invoice; Clear empties every one of them.
    ''' </summary>
    Dim SName As String, SAddress1 As String,
            SAddress2 As String, SPhone As String, SPin As String,
            SCharges As String, SDeliveryDetails As String,
            SVehicle As String, SVerifiedBy As String, SOtherreferrence As String, SCity As String
    ''' <summary>
    ''' Transport, e-way bill and acknowledgement details; Clear empties them but sets TransMode to
    ''' "1-Road" and VehType to "Regular" as defaults.
    ''' </summary>
    Dim Transin As String, Transporter As String, Distance As String,
        TransMode As String, VehType As String,
        TransDocNo As String, TransDocDate As String, EWayBDate As String, SignedInvoice As String,
         SignedQR As String, AckDate As String


    ''' <summary>
    ''' Moves the caret in PGrid by sending keys, based on the current column, its value (AVL) and
    ''' the numeric Tag of its cell (F).
    ''' </summary>
    Private Sub PGrid_KeyDown(sender As Object, e As KeyEventArgs)
        HeaderIn = False
        Grid_Search_By = "Body"
        TAB_Enter_By = True
        Dim KeyColname As String = ""
        ' Each lookup has its own Try, so a missing current cell or row leaves KeyColname "", AVL
        ' "" and F 0 instead of raising an error.
        Try
            KeyColname = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
        Catch ex As Exception

        End Try
        Dim AVL As String = ""
        Try
            If Not IsDBNull(PGrid.CurrentRow.Cells(KeyColname).Value) Then AVL = PGrid.CurrentRow.Cells(KeyColname).Value
        Catch ex As Exception
        End Try
        Dim F As Integer = 0
        Try
            F = Val(PGrid.CurrentRow.Cells(KeyColname).Tag)
        Catch ex As Exception
        End Try
        ' After a row is deleted with the Delete key, the totals are rebuilt.
        If e.KeyCode = Keys.Delete Then
            Try
                Summations("")
            Catch ex As Exception
            End Try
        End If
        If e.KeyCode = Keys.Enter Then
            ' C_E_i_t is a one-shot flag: the first Enter while it is 1 sends one Left and resets
            ' it to 0.
            If C_E_i_t = 1 Then SendKeys.Send("{Left}") : C_E_i_t = 0
        End If
        If e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left Then
            Try
                ' On a row with no product and a zero tag, arrowing sideways jumps back to the
                ' first column.
                If PGrid.CurrentRow.Cells(Product.Name).Value = "" And F = 0 Then SendKeys.Send("{home}")
            Catch ex As Exception
            End Try
        End If
        ' Enter on an empty Groupname, Barcode or Product cell sends Left, which keeps the caret
        ' in that cell until a value is entered.
        If e.KeyCode = Keys.Enter Then
            Try
                If PGrid.CurrentRow.Cells(Product.Name).Value = "" And F = 0 Then
                    SendKeys.Send("{home}")
                ElseIf PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = Groupname.Name Or PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name.ToLower = "barcode" Then
                    If AVL = "" Then SendKeys.Send("{Left}")
                ElseIf KeyColname = Product.Name Then
                    If AVL = "" Then SendKeys.Send("{Left}")
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Renumbers every row header from 1 so numbering has no gaps, e.g. removing row 2 of 4 turns
    ''' headers 3 and 4 into 2 and 3.
    ''' </summary>
    Private Sub PGrid_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs)
        HeaderIn = False
        Grid_Search_By = "Body"
        Summations("")
        For Rows As Integer = 0 To PGrid.Rows.Count - 1
            PGrid.Rows(Rows).HeaderCell.Value = CStr(Rows + 1)
        Next
    End Sub

    Private Sub PGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs)
        HeaderIn = False
        Try
            ' When charges include GST and a net charge exists, adding a row spreads that charge
            ' again through OtherCost2Amount.
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("Sales_Net_Charges_Include_GST")) = 1 Then
                If Not Val(NetchargeLBL.Text) = 0 Then OtherCost2Amount()
            End If
        Catch ex As Exception

        End Try

        ' During a bulk load (DataView) every header is renumbered; otherwise only the added row
        ' and the new-row placeholder are numbered, e.g. adding at index 4 gives "5", and a
        ' placeholder at index 5 gives "6".
        If DataView Then
            For Rows As Integer = 0 To PGrid.Rows.Count - 1
                PGrid.Rows(Rows).HeaderCell.Value = (Rows + 1).ToString
            Next
        Else
            PGrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
            If PGrid.Rows.Count > 1 Then
                PGrid.Rows(PGrid.NewRowIndex).HeaderCell.Value = (PGrid.NewRowIndex + 1).ToString
            End If
        End If
    End Sub

    Private Sub CGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs)
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("Sales_Net_Charges_Include_GST")) = 1 Then
                If Not Val(NetchargeLBL.Text) = 0 Then OtherCost2Amount()
            End If
        Catch ex As Exception

        End Try
        ' CGrid is always fully renumbered, whatever row was added.
        For Rows As Integer = 0 To CGrid.Rows.Count - 1
            CGrid.Rows(Rows).HeaderCell.Value = (Rows + 1).ToString
        Next
    End Sub

    Private Sub Master_Sales_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Closing is allowed only when PGrid holds a single row, the empty entry row; otherwise
        ' the close is cancelled and focus returns to the grid.
        If PGrid.RowCount = 1 Then
            FRMCLOSED = True
        Else
            e.Cancel = True
            MsgBox("Please data not cleared in " & Text)
            PGrid.Focus()
        End If
    End Sub

    Sub Setfont()
        Dim Cfont As Font
        Dim Array() As String = Nothing
        Try
            ' GRIDBODYFONT is read as "name,size,style", e.g. "Arial,10,1" gives 10pt Arial, Bold.
            ' Any other count of parts, or a parse failure, leaves the grid fonts unchanged.
            Array = MAINFORM.GENERAL_OPTIONS_1.Item("GRIDBODYFONT").ToString().Split(",")
            If Array.Length = 3 Then
                Cfont = New Font(Array(0), CSng(Val(Array(1))), CType(CInt(Val(Array(2))), FontStyle))
            Else
                Cfont = Nothing
            End If
        Catch ex As Exception
            Cfont = Nothing
        End Try
        If Not Cfont Is Nothing Then
            PGrid.DefaultCellStyle.Font = Cfont
            ' CGrid gets the same face one point smaller, in the regular style.
            Cfont = New Font(Cfont.Name, Cfont.Size - 1)
            CGrid.DefaultCellStyle.Font = Cfont
        End If
        Try
            If Description.Visible = True Then
                Dim HeaderFont As Font = Setheaderfont()
                PGrid.Columns(Description.Name).DefaultCellStyle.Font = HeaderFont
            End If
        Catch ex As Exception
        End Try
    End Sub


    Sub Account_Default_Values()
        If Not General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False) = 1 Then Accountinfor("")
    End Sub

    ''' <summary>
    ''' Returns the form to a new, empty cash invoice on the default account.
    ''' </summary>
    Sub Clear()
        Mode = "NEW"
        LTCS.Text = "0"
        LTCSAmount.Text = "0"
        SName = "" : SAddress1 = "" : SAddress2 = "" : SCity = "" : SPin = "" : SPhone = ""
        SVehicle = "" : SCharges = "" : SDeliveryDetails = "" : LDeliveryBoy_Text = "" : SVerifiedBy = ""
        LName.Text = "" : SOtherreferrence = "" : EWayBilltxt.Text = "" : IRNCode.Text = "" : AckNotxt.Text = ""
        Transin = "" : Transporter = "" : Distance = "" : TransMode = "1-Road" : VehType = "Regular" : TransDocNo = ""
        TransDocDate = "" : EWayBDate = "" : SignedInvoice = "" : SignedQR = "" : AckDate = ""
        VNoId = 0
        LCard.Text = 0
        TOT_Cessamount = 0
        LTERM.Text = "CASH"
        TInvoice.AccessibleDescription = ""
        ' The invoice number comes from InvoiceID with the sales type, the header table, the user
        ' id, the account and the date as dd/MM/yy. If TInvoice.Tag is still Nothing afterwards,
        ' the default prefix for this form is loaded.
        TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", CInt(Val(TAccount.Tag)), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
        If TInvoice.Tag Is Nothing Then TInvoice.Tag = SingleString("select Defaultprefix from settings_voucherprefix Where formname='" & Salestype.Text & "'")
        PricelistS = "STANDARD"
        LTaxType.Text = "STATE TAX"
        LOrderTaken.Text = ""
        ' Lstatus2 mirrors the tax-in-basic-rate mode held in the button's text, so that mode
        ' survives the reset.
        If Not BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate" Then
            Lstatus2.Text = ""
        Else
            Lstatus2.Text = "NOW_Sales_Tax_In_Basic_Rate"
        End If
        Message1 = "" : Message2 = "" : Message3 = "" : TMessage.Text = "" : LAdditional.Text = "0.00"
        LDoctor.Text = "" : LDoctor.Tag = 0
        EWayBilltxt.Text = ""
        PGrid.Rows.Clear()
        PGrid.Focus()
        AccountCreditBalance = 0 : AccountCreditLimit = 0
        PGrid.ReadOnly = False
        TCashreceipt.Enabled = True
        BTNSave.Enabled = True
        BTNPrint.Enabled = True
        ' The caret starts in the first visible column among Groupname, Barcode and Product. The
        ' Try covers the case where none is visible and CurrentCell stays Nothing.
        Try
            If Groupname.Visible Then
                PGrid.CurrentCell = PGrid.Rows(0).Cells(Groupname.Name)
            ElseIf Barcode.Visible Then
                PGrid.CurrentCell = PGrid.Rows(0).Cells(Barcode.Name)
            ElseIf Product.Visible Then
                PGrid.CurrentCell = PGrid.Rows(0).Cells(Product.Name)
            End If
            PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
        Catch ex As Exception
        End Try
        LGross.Text = 0
        LTax.Text = 0
        LCBalance.Text = 0
        LBalance.Text = 0
        Purchase_Order = ""
        LQty.Text = 0
        LDiscount_II.Text = 0
        LDiscount.Text = 0
        LNetAmount.Text = 0
        NetchargeLBL.Text = 0
        LBalance.Text = "0.00"
        Pointscustomer.Tag = 0
        Pointscustomer.Text = "Points customer"
        TMessage.Text = ""
        BTNDELETE.Visible = False
        Try
            If UNSET_REPRINT_SEARCH_SETPRINT_CASHIER = 1 Then
                BTNReprint.Visible = False
            Else
                BTNReprint.Visible = True
            End If

        Catch ex As Exception
        End Try
        NetchargeLBL.AccessibleDescription = ""

        ' The default party is the account with AccountType 1. Its name and type are then read
        ' back by its id, and the type is kept in AccessibleDescription.
        TAccount.Tag = SingleInteger("Select Id from Master_Account Where AccountType='1'", False)
        TAccount.Text = SingleString("Select Name from Master_Account Where id='" & TAccount.Tag & "'")
        TAccount.AccessibleDescription = SingleInteger("Select AccountType from Master_Account Where id='" & TAccount.Tag & "'", False)
        LInvoicevalue.Text = 0
        TCashreceipt.Text = ""
        LInvoiceamount.Text = 0
        LSalesman.Text = "Salesman" : LSalesman.Tag = 0

        Accountinfo()
        PGrid.Focus()
    End Sub


    ''' <summary>
    ''' Returns False, with a message or the account chooser, when the invoice can't be saved yet.
    ''' </summary>
    Public Function Check_Relationship() As Boolean
        ' Normalises the account tag so that DBNull, Nothing and "Null" all become 0 before the
        ' check.
        If IsDBNull(TAccount.Tag) Then TAccount.Tag = 0
        PricelistS = "STANDARD"
        If TAccount.Tag Is Nothing Then TAccount.Tag = 0

        If TAccount.Tag.ToString = "Null" Then TAccount.Tag = 0

        If TAccount.Tag = 0 Or TAccount.Text.Replace(" ", "") = "" Then
            ' A hidden account box is allowed with a "Null" tag; a visible one opens the account
            ' chooser and stops the save.
            If Not TAccount.Visible Then TAccount.Tag = "Null" Else Creditaccount_Click(Nothing, Nothing) : Return False
        End If
        ' The loop stops at Count - 2, which skips the entry row; it reports the first row that
        ' has an error, numbered from 1.
        For I As Integer = 0 To PGrid.Rows.Count - 2
            If Not PGrid.Rows(I).ErrorText = "" Then MsgBox("Error In " & I + 1 & " Row.") : Return False
        Next
        ' A grid holding only the entry row, or no rows at all, counts as empty.
        If PGrid.RowCount - 1 = 0 Or PGrid.RowCount = 0 Then MsgBox("No Rows Found") : Return False
        Return True
    End Function

    ''' <summary>
    ''' Sets a cell's Tag to the string "Null" when it is Nothing, DBNull or numerically zero. For
    ''' example, tag "0" or "" becomes "Null", while tag "12" is kept.
    ''' </summary>
    Public Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim NULLVALUE As Boolean = False
        If PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing Then NULLVALUE = True
        If Not NULLVALUE Then If IsDBNull(PGrid.Rows(I).Cells(COLNAME).Tag) Then NULLVALUE = True
        If Not NULLVALUE Then If Val(PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then NULLVALUE = True
        If NULLVALUE Then PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
    End Sub


    Public Sub AssignInfo(ByVal I As Integer)
        ASSINGNULLVALUE(I, "TAX")
        ASSINGNULLVALUE(I, "FreeProduct")
        ASSINGNULLVALUE(I, "Salesman")
        ASSINGNULLVALUE(I, "BatchNo")
        If IsDBNull(PGrid.Rows(I).Cells("FreeProductQty").Value) Then PGrid.Rows(I).Cells("FreeProductQty").Value = 0
    End Sub


End Class
