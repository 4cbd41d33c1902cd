' Drives the sales form's product grid (PGrid) and secondary grid (CGrid), resets the form for a
' new invoice, and validates it before saving. Key presses on PGrid set the shared flags HeaderIn,
' Grid_Search_By and TAB_Enter_By, recompute totals through Summations, and pass Enter on to
' KeyEnterMove. The row-added and row-removed handlers keep the row-header numbers in step and
' refresh totals or net charges. Clear resets labels and form-level fields, requests a fresh
' invoice number, selects an account whose AccountType is 1, and then calls Accountinfo.
' Check_Relationship and AssignInfo prepare the account and the rows for saving, turning missing
' IDs into 0 or the string "Null".
Imports MySql.Data.MySqlClient
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.Data.Sql

Imports System.Drawing.Design
Imports System.Windows.Forms.VisualStyles
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils

Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The RowsAdded handler for this grid has no Handles clause, so it runs only when it is
    ''' attached with AddHandler.
    ''' </summary>
    Public WithEvents CGrid As MyDataGridView

    Private WithEvents BTNPrint As System.Windows.Forms.Label
    Public WithEvents Salestype As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents BTNReprint As System.Windows.Forms.Label
    Private WithEvents LInvoicevalue As System.Windows.Forms.Label
    Private WithEvents LTERM As System.Windows.Forms.Label
    Private WithEvents TMessage As System.Windows.Forms.Label
    Private WithEvents LDoctor As System.Windows.Forms.Label
    Private WithEvents LOrderTaken As System.Windows.Forms.Label
    Private WithEvents Pointscustomer As System.Windows.Forms.Label
    Private WithEvents LSalesman As System.Windows.Forms.Label
    Private WithEvents LCBalance As System.Windows.Forms.Label
    Private WithEvents LCard As System.Windows.Forms.Label
    Private WithEvents LInvoiceamount As System.Windows.Forms.Label
    Private WithEvents LTCSAmount As System.Windows.Forms.Label
    Private WithEvents LTCS As System.Windows.Forms.Label
    Private WithEvents LNetAmount As System.Windows.Forms.Label
    Private WithEvents NetchargeLBL As System.Windows.Forms.Label
    Private WithEvents LDiscount_II As System.Windows.Forms.Label
    Private WithEvents LTax As System.Windows.Forms.Label
    Private WithEvents LGross As System.Windows.Forms.Label
    Private WithEvents LAdditional As System.Windows.Forms.Label
    Private WithEvents LDiscount As System.Windows.Forms.Label
    Private WithEvents LQty As System.Windows.Forms.Label
    Private WithEvents LBalance As System.Windows.Forms.Label
    Private WithEvents LTaxType As System.Windows.Forms.Label
    ''' <summary>
    ''' Text holds the account name, Tag its Master_Account ID, and AccessibleDescription its
    ''' AccountType; Clear sets all three together.
    ''' </summary>
    Private WithEvents TAccount As System.Windows.Forms.Label
    Private WithEvents LSalesrep As System.Windows.Forms.Label

    ''' <summary>
    ''' COL, GCOL and AMT are read before any key is acted on, so GCOL holds the cell value as it
    ''' was when the key went down; any lookup that fails leaves them at "" or 0.
    ''' </summary>
    Private Sub PGrid_KeyDown(sender As Object, e As KeyEventArgs)
        HeaderIn = False
        Grid_Search_By = "Body"
        TAB_Enter_By = True
        Dim COL As String = ""
        Try
            COL = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
        Catch ex As Exception

        End Try

        Dim GCOL As String = ""

        Try
            If IsDBNull(PGrid.CurrentRow.Cells(COL).Value) = False Then GCOL = PGrid.CurrentRow.Cells(COL).Value
        Catch ex As Exception
        End Try


        ' Val of a non-numeric or empty Tag gives 0; a nonzero amount lets a row with an empty
        ' Product still count as filled in the checks below.
        Dim AMT As Integer = 0
        Try
            AMT = Val(PGrid.CurrentRow.Cells(COL).Tag) 'this is only Amount Account Sales Only
        Catch ex As Exception
        End Try

        ' Any exception from Summations is swallowed, so the totals can stay as they were.
        If e.KeyCode = Keys.Delete Then
            Try
                Call Summations("")
            Catch ex As Exception

            End Try

        End If

        If e.KeyCode = Keys.Enter Then
            ' The flag is cleared right after one Left keystroke, so the correction happens once
            ' each time the flag is set.
            If C_E_i_t = 1 Then
                SendKeys.Send("{Left}")
                C_E_i_t = 0
            End If
        End If

        ' An arrow key on a row with no product and no amount sends Home, which puts the cursor
        ' back in the first column.
        If e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left Then
            Try
                If PGrid.CurrentRow.Cells(Product.Name).Value = "" And AMT = 0 Then
                    SendKeys.Send("{home}")
                End If
            Catch ex As Exception
            End Try


        End If
        ' Enter on a filled row sends Left when the group, barcode or product cell was empty, so
        ' the cursor stays on the column that still needs a value.
        If e.KeyCode = Keys.Enter Then

            Try
                If PGrid.CurrentRow.Cells(Product.Name).Value = "" And AMT = 0 Then
                    SendKeys.Send("{home}")
                Else
                    ' The barcode column is matched by name without regard to case.
                    If PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = Groupname.Name Or PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name.ToLower = "barcode" Then
                        If GCOL = "" Then SendKeys.Send("{Left}")
                    ElseIf COL = Product.Name Then
                        If GCOL = "" Then SendKeys.Send("{Left}")
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
        ' SendKeys.Send queues its keystrokes for the active window, so KeyEnterMove runs before
        ' any Left or Home sent above is processed.
        If e.KeyCode = Keys.Enter Then
            Try
                KeyEnterMove(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name, False)
            Catch ex As Exception

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Removal shifts the rows below up, so every header is renumbered from 1; for example,
    ''' removing row 2 of 4 leaves headers 1, 2 and 3.
    ''' </summary>
    Private Sub PGrid_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs)
        HeaderIn = False
        Grid_Search_By = "Body"
        Call Summations("")

        Dim I As Integer
        For I = 0 To PGrid.Rows.Count - 1
            PGrid.Rows(I).HeaderCell.Value = (I + 1).ToString()
        Next
    End Sub

    Private Sub PGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs)
        HeaderIn = False
        Try
            ' When net charges include GST and NetchargeLBL is nonzero, OtherCost2Amount is
            ' recalculated for each added row.
            If Val(MAINFORM.GENERAL_OPTIONS_1("Sales_Net_Charges_Include_GST")) = 1 Then
                If Not Val(NetchargeLBL.Text) = 0 Then Call OtherCost2Amount()
            End If
        Catch ex As Exception
        End Try

        ' When DataView is True every header is renumbered; otherwise only the added row and the
        ' new-row placeholder are labelled.
        If DataView = True Then
            Dim I As Integer
            For I = 0 To PGrid.Rows.Count - 1
                PGrid.Rows(I).HeaderCell.Value = (I + 1).ToString()
            Next
        Else
            ' Example: a row added at index 2 is labelled "3", and a new row at index 3 is
            ' labelled "4".
            PGrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString()
            If PGrid.Rows.Count > 1 Then PGrid.Rows(PGrid.NewRowIndex).HeaderCell.Value = (PGrid.NewRowIndex + 1).ToString()
        End If


    End Sub

    Private Sub CGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs)
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1("Sales_Net_Charges_Include_GST")) = 1 Then
                If Not Val(NetchargeLBL.Text) = 0 Then Call OtherCost2Amount()
            End If
        Catch ex As Exception
        End Try

        Dim I As Integer
        ' Every header is renumbered on each addition, so a bulk add costs one full pass per
        ' event.
        For I = 0 To CGrid.Rows.Count - 1
            CGrid.Rows(I).HeaderCell.Value = (I + 1).ToString()
        Next

    End Sub

    Private Sub Master_Sales_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The form closes only when one row is left, which the rest of the code treats as the
        ' empty entry row; otherwise closing is cancelled and focus goes back to the grid.
        If PGrid.RowCount = 1 Then
            FRMCLOSED = True
            Exit Sub
        Else
            e.Cancel = True
            MsgBox("Please data not cleared in " & Me.Text)
            PGrid.Focus()
        End If
    End Sub
    ''' <summary>
    ''' GRIDBODYFONT is read as "name,size,style"; for example "Arial,10,1" gives PGrid Arial 10pt
    ''' Bold. Any other part count or a parse error leaves both grid fonts unchanged.
    ''' </summary>
    Public Sub Setfont()
        Dim G As Font

        Try
            Dim FONTINFO() As String = MAINFORM.GENERAL_OPTIONS_1("GRIDBODYFONT").ToString.Split(",")
            If FONTINFO.Length = 3 Then
                Dim FONTNAME As String = FONTINFO(0)
                Dim SSIZE As Single = Val(FONTINFO(1))
                Dim SSTYLE As Integer = Val(FONTINFO(2))
                G = New Font(FONTNAME, SSIZE, CType(SSTYLE, FontStyle))

            Else
                G = Nothing
            End If
        Catch ex As Exception
            G = Nothing
        End Try

        If Not G Is Nothing Then
            PGrid.DefaultCellStyle.Font = G
            ' This constructor takes no style argument, so CGrid gets the same face one point
            ' smaller in regular style.
            G = New Font(G.Name, G.Size - 1)
            CGrid.DefaultCellStyle.Font = G
        End If

        Try
            If Description.Visible = True Then
                ' When the Description column is visible, it uses the header font from
                ' General_Class rather than the body font.
                Dim G1 As Font = General_Class.Setheaderfont()
                PGrid.Columns.Item(Description.Name).DefaultCellStyle.Font = G1
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub Account_Default_Values()

        ' The account ID in TAccount.Tag is written into the query as a quoted literal;
        ' Accountinfor runs only for accounts whose type is not 1.
        If General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False) <> 1 Then Call Accountinfor("")

    End Sub

    Public Sub Clear()

        Mode = "NEW"
        LTCS.Text = "0"
        LTCSAmount.Text = "0"

        SName = ""
        SAddress1 = ""
        SAddress2 = ""
        SCity = ""
        SPin = ""
        SPhone = ""
        SVehicle = ""
        SCharges = ""
        SDeliveryDetails = ""
        LDeliveryBoy_Text = ""
        SVerifiedBy = ""
        LName.Text = ""
        SOtherreferrence = ""

        EWayBilltxt.Text = ""
        IRNCode.Text = ""
        AckNotxt.Text = ""
        Transin = ""
        Transporter = ""
        Distance = ""
        TransMode = "1-Road"
        VehType = "Regular"
        TransDocNo = ""
        TransDocDate = ""
        EWayBDate = ""
        SignedInvoice = ""
        SignedQR = ""
        AckDate = ""
        LSalesrep.Text = ""
        LSalesrep.Tag = "0"
        VNoId = 0
        LCard.Text = 0
        TOT_Cessamount = 0
        LTERM.Text = "CASH"
        TInvoice.AccessibleDescription = ""
        ' The invoice number depends on the sales type, the header table, the user ID in
        ' MAINFORM.Username.Tag, the account, and the date formatted as dd/MM/yy.
        TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)

        ' If no prefix was set, the default prefix for this sales type is taken from
        ' settings_voucherprefix.
        If TInvoice.Tag Is Nothing Then TInvoice.Tag = General_Class.SingleString("select Defaultprefix from settings_voucherprefix Where formname='" & Salestype.Text & "'")

        PricelistS = "STANDARD"
        LTaxType.Text = "STATE TAX"
        LOrderTaken.Text = ""
        ' The status label follows the tax-in-basic-rate button, so it shows the same mode after a
        ' reset.
        If BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate" Then
            Lstatus2.Text = "NOW_Sales_Tax_In_Basic_Rate"
        Else
            Lstatus2.Text = ""
        End If
        Message1 = ""
        Message2 = ""
        Message3 = ""
        TMessage.Text = ""
        LAdditional.Text = "0.00"
        LDoctor.Text = ""
        LDoctor.Tag = 0
        EWayBilltxt.Text = ""
        ' After the rows are cleared, row 0 is the only row left; if it is missing, the focus step
        ' below fails quietly inside the Try.
        PGrid.Rows.Clear()
        PGrid.Focus()
        AccountCreditBalance = 0
        AccountCreditLimit = 0
        PGrid.ReadOnly = False
        TCashreceipt.Enabled = True
        BTNSave.Enabled = True
        BTNPrint.Enabled = True
        Try
            ' The first visible column of Groupname, Barcode and Product gets the cursor and a
            ' goldenrod highlight.
            If Groupname.Visible = True Then
                PGrid.CurrentCell = PGrid.Rows(0).Cells(Groupname.Name)
            ElseIf Barcode.Visible = True Then
                PGrid.CurrentCell = PGrid.Rows(0).Cells(Barcode.Name)
            ElseIf Product.Visible = True Then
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
            ' The reprint button is hidden only when UNSET_REPRINT_SEARCH_SETPRINT_CASHIER is 1.
            If UNSET_REPRINT_SEARCH_SETPRINT_CASHIER = 1 Then
                BTNReprint.Visible = False
            Else
                BTNReprint.Visible = True
            End If
        Catch ex As Exception
        End Try

        NetchargeLBL.AccessibleDescription = ""
        ' The query picks an account with AccountType 1; its name and type are then looked up by
        ' that ID, so all three TAccount fields match.
        TAccount.Tag = General_Class.SingleInteger("Select Id from Master_Account Where AccountType='1'", False)

        TAccount.Text = General_Class.SingleString("Select Name from Master_Account Where id='" & TAccount.Tag & "'")

        TAccount.AccessibleDescription = General_Class.SingleInteger("Select AccountType from Master_Account Where id='" & TAccount.Tag & "'", False)

        LInvoicevalue.Text = 0
        TCashreceipt.Text = ""
        LInvoiceamount.Text = 0
        LSalesman.Text = "Salesman"
        LSalesman.Tag = 0
        ' Accountinfo runs after the account fields are set, so it works with the default account.
        Accountinfo()

        PGrid.Focus()
    End Sub

    ''' <summary>
    ''' A DBNull, Nothing or "Null" Tag becomes 0. A missing account opens the account picker and
    ''' returns False; if the account field is hidden, Tag becomes "Null" and checking goes on.
    ''' </summary>
    Public Function Check_Relationship() As Boolean
        If IsDBNull(TAccount.Tag) = True Then TAccount.Tag = 0
        PricelistS = "STANDARD"
        If TAccount.Tag Is Nothing Then TAccount.Tag = 0
        If TAccount.Tag.ToString = "Null" Then TAccount.Tag = 0
        If TAccount.Tag = 0 Or TAccount.Text.Replace(" ", "") = "" Then
            If TAccount.Visible = False Then
                TAccount.Tag = "Null"
            Else
                Creditaccount_Click(Nothing, Nothing)
                Return False
            End If

        End If
        Dim I As Integer
        ' The last row is skipped as the entry row. With 4 rows, indexes 0 to 2 are checked, and
        ' an error at index 1 shows "Error In 2 Row."
        For I = 0 To PGrid.Rows.Count - 2
            If Not PGrid.Rows(I).ErrorText = "" Then
                MsgBox("Error In " & I + 1 & " Row.")
                Return False
            End If
        Next

        ' A RowCount of 1 means only the entry row is present, so there is nothing to save.
        If PGrid.RowCount - 1 = 0 Or PGrid.RowCount = 0 Then
            MsgBox("No Rows Found")
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' A Tag that is Nothing, DBNull, or has a Val of 0 becomes the string "Null"; for example "0"
    ''' or "abc" become "Null", while 5 is kept.
    ''' </summary>
    Public Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)

        Dim ASSIGN As Boolean = False

        If PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing = True Then ASSIGN = True
        If ASSIGN = False Then If IsDBNull(PGrid.Rows(I).Cells(COLNAME).Tag) = True Then ASSIGN = True
        If ASSIGN = False Then If Val(PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then ASSIGN = True


        If ASSIGN = True Then PGrid.Rows(I).Cells(COLNAME).Tag = "Null"

    End Sub
    ''' <summary>
    ''' Only a DBNull FreeProductQty is set to 0; a value that is Nothing is left as it is.
    ''' </summary>
    Public Sub AssignInfo(ByVal I As Integer)
        ASSINGNULLVALUE(I, "TAX")
        ASSINGNULLVALUE(I, "FreeProduct")
        ASSINGNULLVALUE(I, "Salesman")
        ASSINGNULLVALUE(I, "BatchNo")
        If IsDBNull(PGrid.Rows(I).Cells("FreeProductQty").Value) = True Then PGrid.Rows(I).Cells("FreeProductQty").Value = 0
    End Sub

End Class
