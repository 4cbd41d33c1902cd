' Keeps the product master form's edit state, buttons and unit grid in step with the database.
' NEWPRODUCT_Click, BTNEDIT_Click and BTNDELETE_Click move the form between new, edit and idle
' states through ENABLE and DISABLE, and the key handler routes Ctrl shortcuts to the same
' handlers. CHECK_ERROR_GRID gates saving by checking the name and that every unit row carries a
' unit ID. Grid events open a search dialog for unit and free-product cells, writing the chosen
' name into the cell's Value and its ID into the cell's Tag. Discount rate and discount amount are
' recomputed from each other after each edit.
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Partial Public Class frm_Product_Inventory
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Locks every input control; passing Group = True leaves only NameTxt editable.
    ''' </summary>
    Public Sub DISABLE(Optional ByVal Group As Boolean = False)
        NameTxt.Enabled = False
        If Group = True Then NameTxt.Enabled = True
        GroupNameTxt.Enabled = False
        MinQtytxt.Enabled = False
        MaxQtytxt.Enabled = False
        ShortNameTxt.Enabled = False
        BarcodeTxt.Enabled = False
        BatchPrefixTxt.Enabled = False
        ProductType.Enabled = False
        LocationTxt.Enabled = False
        SupplierTxt.Enabled = False
        Manufacturertxt.Enabled = False
        BenefitNametxt.Enabled = False
        PackageTxt.Enabled = False
        TaxTxt.Enabled = False
        DescriptionTxt.Enabled = False
        AutoBatchCHK.Enabled = False
        Defaultunittxt.Enabled = False
        DefaultqtyTxt.Enabled = False
        MarginTxt.Enabled = False
        TImage.Enabled = False
        DGV.Enabled = False
        BatchChk.Enabled = False
        ExpiryDateCHK.Enabled = False
        weightscalechk.Enabled = False
        Pointschk.Enabled = False
        Stopsales.Enabled = False
        inclratechk.Enabled = False
    End Sub
    ''' <summary>
    ''' Unlocks the same set of controls that DISABLE locks.
    ''' </summary>
    Public Sub ENABLE()
        GroupNameTxt.Enabled = True
        NameTxt.Enabled = True
        ShortNameTxt.Enabled = True
        BarcodeTxt.Enabled = True
        BatchPrefixTxt.Enabled = True
        ProductType.Enabled = True
        SupplierTxt.Enabled = True
        Manufacturertxt.Enabled = True
        MinQtytxt.Enabled = True
        MaxQtytxt.Enabled = True
        LocationTxt.Enabled = True
        BenefitNametxt.Enabled = True
        PackageTxt.Enabled = True
        TaxTxt.Enabled = True
        DescriptionTxt.Enabled = True
        AutoBatchCHK.Enabled = True
        Defaultunittxt.Enabled = True
        DefaultqtyTxt.Enabled = True
        TImage.Enabled = True
        MarginTxt.Enabled = True
        DGV.Enabled = True
        BatchChk.Enabled = True
        ExpiryDateCHK.Enabled = True
        weightscalechk.Enabled = True
        Pointschk.Enabled = True
        Stopsales.Enabled = True
        inclratechk.Enabled = True
    End Sub
    ''' <summary>
    ''' Returns True when the form may be saved; on the first failure it shows one message box and
    ''' returns False. Example: a row whose UNIT is "KG" but whose Tag is 0 stops the check with
    ''' "UNIT,".
    ''' </summary>
    Public Function CHECK_ERROR_GRID() As Boolean
        Dim MESSAGE As String = ""
        Dim ERRORS As Boolean = True
        ' Spaces are stripped first, so a name made only of blanks counts as empty.
        If NameTxt.Text.ToString.Replace(" ", "") = "" Then
            MESSAGE = "NAME REQUIRED"
            ERRORS = False
        Else
            If DGV.Rows.Count = 0 Then
                MESSAGE &= "PLEASE CREATE ATLEAST ONE UNIT"
                ERRORS = False
            Else
                For R As Integer = 0 To DGV.Rows.Count - 1
                    ' Rows marked "NONE" skip the ID check; any other row needs a nonzero unit ID
                    ' in the cell's Tag, which CellUnitEdit sets.
                    If DGV.Rows(R).Cells("UNIT").Value <> "NONE" Then
                        If Val(DGV.Rows(R).Cells("UNIT").Tag) = 0 Then MESSAGE &= "UNIT," : ERRORS = False : GoTo GVEND
                    End If
                    ' MESSAGE is still empty here for a valid row, so this clears any error mark
                    ' left from an earlier check.
                    DGV.Rows(R).ErrorText = MESSAGE
                Next
                If NameTxt.Text = "" Then
                    MESSAGE = "NAME REQUIRED,"
                    ERRORS = False
                ElseIf Not ERRORS Then
                Else
                    GoTo GVEND
                End If
            End If
        End If
GVEND:
        If ERRORS = False Then MsgBox(MESSAGE) : Return False
        ' These Tag updates run only once validation has passed, just before the caller saves.
        SupplierTxt.Tag = TXT_ASSINGNULLVALUE(SupplierTxt)
        Manufacturertxt.Tag = TXT_ASSINGNULLVALUE(Manufacturertxt)
        Return ERRORS
    End Function
    ''' <summary>
    ''' The order matters: Clear and grid clearing run before the defaults are applied. The checkbox
    ''' flags are reset before the options are read, so flags from the previous product never carry
    ''' over.
    ''' </summary>
    Private Sub NEWPRODUCT_Click(sender As System.Object, e As System.EventArgs) Handles BTNNEW.Click
        NewMode()
        Clear()
        ENABLE()
        Me.DGV.Rows.Clear()
        DEFAULT_UNIT_SET(0, True)
        ' The Tag must hold the default unit ID before the two queries below use it to fetch that
        ' unit's name and quantity.
        Defaultunittxt.Tag = Val(MAINFORM.GENERAL_OPTIONS_1.Item("DEFAULT_UNIT"))
        BatchChk.Checked = False
        AutoBatchCHK.Checked = False
        ExpiryDateCHK.Checked = False
        inclratechk.Checked = False
        weightscalechk.Checked = False
        Pointschk.Checked = False
        Stopsales.Checked = False
        Pointschk.CheckState = CheckState.Unchecked
        If Val(MAINFORM.GENERAL_OPTIONS_1.Item("AUTOBATCH")) = 1 Then AutoBatchCHK.Checked = True
        If Val(MAINFORM.GENERAL_OPTIONS_1.Item("EXPIRYDATE")) = 1 Then ExpiryDateCHK.Checked = True
        If Val(MAINFORM.GENERAL_OPTIONS_1.Item("BATCH")) = 1 Then BatchChk.Checked = True
        If Val(MAINFORM.GENERAL_OPTIONS_1.Item("WEIGHTSCALES")) = 1 Then weightscalechk.Checked = True
        If Val(MAINFORM.GENERAL_OPTIONS_1.Item("PRODUCTPOINTS")) = 1 Then Pointschk.CheckState = CheckState.Checked
        If Val(MAINFORM.GENERAL_OPTIONS_1.Item("INCLUSIVERATE")) = 1 Then inclratechk.Checked = True
        Defaultunittxt.Text = SingleString("SELECT Name FROM Master_Unit WHERE ID=" & Defaultunittxt.Tag & "")
        DefaultqtyTxt.Text = (SingleInteger("SELECT Qty  FROM Master_Unit WHERE ID=" & Defaultunittxt.Tag & "", False))
        AssignBatchPrefix(0)
        NameTxt.Focus()
    End Sub
    Private Sub BTNDELETE_Click(sender As System.Object, e As System.EventArgs) Handles BTNDELETE.Click
        Dim Deleted As Boolean
        Deleted = False
        ' An ID of 0 means no saved product is loaded, so there is nothing to delete.
        If IDTxt.Text <> 0 Then
            If MsgBox(NameTxt.Text & " " & "Can I Delete IT?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The DELETE fails on a product the entries name (the stock ledger); the check asks that first.
                If Val(Sql_Scalar("Select Count(*) From StockLedger Where Product=@P0", Val(IDTxt.Text))) = 0 Then Deleted = Cmd_Execute("DELETE FROM Master_Product WHERE ID='" & IDTxt.Text & "'")
            End If
        End If
        ' Deleted stays False when the user declines, when ledger entries exist, or when the
        ' command fails, and all three show the same message.
        If Deleted = False Then
            MsgBox(NameTxt.Text & " " & "Could Not Deleted!")
        Else
            MsgBox(NameTxt.Text & " " & "Deleted!")
            Clear()
            DISABLE()
        End If
    End Sub
    ''' <summary>
    ''' WEditMode is reset on every key. The first key press after FormKeyDown was cleared only sets
    ''' the flag and is otherwise ignored.
    ''' </summary>
    Private Sub Master_Product_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        WEditMode = False
        If FormKeyDown = False Then FormKeyDown = True : Exit Sub
        If My.Computer.Keyboard.CtrlKeyDown Then
            ' When GroupNameTxt.Tag is "YES", focus moves to ShortNameTxt before the shortcut
            ' runs.
            If GroupNameTxt.Tag = "YES" Then ShortNameTxt.Focus()
            If e.KeyCode = Keys.S Then Save_Click(sender, e)
            If e.KeyCode = Keys.N Then NEWPRODUCT_Click(sender, e) : NameTxt.Focus()
            If e.KeyCode = Keys.D Then BTNDELETE_Click(sender, e)
            If e.KeyCode = Keys.E Then BTNEDIT_Click(sender, e)
        End If
        ' Setting DialogResult closes the form when it was shown with ShowDialog.
        If e.KeyCode = Keys.Escape Then DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub BTNEDIT_Click(sender As System.Object, e As System.EventArgs) Handles BTNEDIT.Click
        ' Edit mode needs a loaded product, so an ID of 0 does nothing.
        If Val(IDTxt.Text) = 0 Then Exit Sub
        EditMode()
        ENABLE()
        EditUnit()
        NameTxt.Focus()
    End Sub
    Private Sub TImage_Click(sender As System.Object, e As System.EventArgs) Handles TImage.Click
        Dim P As New OpenFileDialog
        P.Filter = "Image Files|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        If P.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Select Case CType(sender, PictureBox).Name
                Case "TImage"
                    TImage.ImageLocation = P.FileName
                    ' The chosen path is kept in Tag as well as in ImageLocation.
                    TImage.Tag = P.FileName
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Recomputes five stored movement totals for every product from the body tables. Each total is
    ''' the unit quantity plus the free quantity.
    ''' </summary>
    Private Sub BTN_Repairproduct_Click(sender As System.Object, e As System.EventArgs)
        If Val(InputBox("Enter Password", "Password", "")) <> "1234" Then MsgBox("Wrong Password") : Exit Sub
        Dim DT As New DataTable
        Dim FLAG As Boolean = False
        DT = Get_Datatable("SELECT ID FROM MASTER_PRODUCT")
        For R As Integer = 0 To DT.Rows.Count - 1
            Dim TOTAL As Double = 0
            Dim ID As Integer = DT.Rows(R).Item(0)
            TOTAL = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From Sales_Body Where Product='" & ID & "'")
            FLAG = Cmd_Execute("Update Master_Product Set Sales='" & TOTAL & "' Where ID='" & ID & "'")
            TOTAL = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From SalesReturn_Body Where Product='" & ID & "'")
            FLAG = Cmd_Execute("Update Master_Product Set SalesReturn='" & TOTAL & "' Where ID='" & ID & "'")
            TOTAL = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From Purchase_Body Where Product='" & ID & "'")
            FLAG = Cmd_Execute("Update Master_Product Set Purchase='" & TOTAL & "' Where ID='" & ID & "'")
            TOTAL = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From OpeningStock_Body Where Product='" & ID & "'")
            FLAG = Cmd_Execute("Update Master_Product Set OpeningStock='" & TOTAL & "' Where ID='" & ID & "'")
            TOTAL = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From PurchaseReturn_Body Where Product='" & ID & "'")
            FLAG = Cmd_Execute("Update Master_Product Set PurchaseReturn='" & TOTAL & "' Where ID='" & ID & "'")
        Next
        ' FLAG holds only the result of the last update, the final product's PurchaseReturn, so
        ' the message depends on that one command.
        If FLAG = True Then MsgBox("Repaired Successfully", MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Col is the upper-cased column name, either "UNIT" or "UNDERUNIT". Any exception is
    ''' swallowed, leaving the cell unchanged.
    ''' </summary>
    Sub CellUnitEdit(ByVal r As Integer, ByVal Col As String)
        Try
            Dim O As Integer
            Dim CommentText As String = DGV.Rows(r).Cells(Col).Value
            Using frm As New frmSearchdialog
            frm.Tag = "UNIT"
            ' For UNDERUNIT, the extra filter offers only units this product has in
            ' Master_Pricelist with a Type other than BASE.
            If Col = "UNDERUNIT" Then frm.AccessibleDescription = " And Id In (Select Unit from Master_Pricelist where Productname='" & IDTxt.Text & "' and Type<>'BASE')"
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Row As Integer = 0 To DGV.Rows.Count - 1
                    ' A name already present in the same column is rejected. Exit Sub still
                    ' disposes the dialog through Using, but it skips the TAB below.
                    If DGV.Rows(Row).Cells(Col).Value = frm.SEARCHTXT.Text Then
                        MsgBox("Already Used")
                        Exit Sub
                    End If
                Next
                DGV.Rows(r).Cells(Col).Value = frm.SEARCHTXT.Text
                O = SingleInteger("SELECT isnull(ID,0) FROM MASTER_UNIT WHERE NAME='" & frm.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                DGV.Rows(r).Cells(Col).Tag = O
                ' If the replaced cell held the default unit's name, the default unit moves to the
                ' new unit so it stays in the grid.
                If CommentText = Defaultunittxt.Text Then
                    Defaultunittxt.Text = frm.SEARCHTXT.Text
                    Defaultunittxt.Tag = O
                End If
                ' Each chosen unit name is added once to TaxTxt's item list.
                If TaxTxt.Properties.Items.Contains(frm.SEARCHTXT.Text) = False Then TaxTxt.Properties.Items.Add(frm.SEARCHTXT.Text)
            End If
            End Using
            ' TAB moves focus out of the cell so the grid does not stay in edit mode after the
            ' dialog closes.
            SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DGV_CellBeginEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGV.CellBeginEdit
        Try
            ' "UNIT" is matched case-sensitively here, while "UNDERUNIT" is matched after
            ' upper-casing.
            If Me.DGV.Columns(e.ColumnIndex).Name = "UNIT" Or Me.DGV.Columns(e.ColumnIndex).Name.ToUpper = "UNDERUNIT" Then
                CellUnitEdit(e.RowIndex, Me.DGV.Columns(e.ColumnIndex).Name.ToUpper)
            ElseIf Me.DGV.Columns(e.ColumnIndex).Name = "FREEPRODUCT" Then
                Dim frm As New frmSearchdialog
                frm.Tag = "PRODUCT"
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    DGV.Rows(e.RowIndex).Cells("FREEPRODUCT").Value = frm.SEARCHTXT.Text
                    ' The free product's ID is stored as a string in the Tag, looked up by exact
                    ' name.
                    DGV.Rows(e.RowIndex).Cells("FREEPRODUCT").Tag = SingleString("SELECT ID FROM MASTER_PRODUCT WHERE NAME='" & frm.SEARCHTXT.Text.Replace("'", "''") & "'")
                End If
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This is wired to CellDoubleClick, so double-clicking a unit cell opens the same dialog that
    ''' beginning an edit does.
    ''' </summary>
    Private Sub DGV_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If Me.DGV.Columns(e.ColumnIndex).Name.ToUpper = "UNIT" Or Me.DGV.Columns(e.ColumnIndex).Name.ToUpper = "UNDERUNIT" Then
            CellUnitEdit(e.RowIndex, Me.DGV.Columns(e.ColumnIndex).Name.ToUpper)
        End If
    End Sub
    ''' <summary>
    ''' The edited field drives the other one. For example, with SALESRATE 200, a DISCOUNTRATE of 5
    ''' gives DISCOUNTAMOUNT 10, and a DISCOUNTAMOUNT of 10 gives DISCOUNTRATE 5.
    ''' </summary>
    Private Sub DGV_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            If Me.DGV.Columns(e.ColumnIndex).Name = "DISCOUNTRATE" Then
                Dim SRATE As Decimal = 0
                Dim DRATE As Decimal = 0
                Dim total As Decimal = 0
                SRATE = DGV.Rows(e.RowIndex).Cells("SALESRATE").Value
                DRATE = DGV.Rows(e.RowIndex).Cells("DISCOUNTRATE").Value
                total = SRATE * (DRATE / 100)
                DGV.Rows(e.RowIndex).Cells("DISCOUNTAMOUNT").Value = total
            ElseIf Me.DGV.Columns(e.ColumnIndex).Name = "DISCOUNTAMOUNT" Then
                Dim SRATE As Decimal = 0
                Dim DRATE As Decimal = 0
                Dim total As Decimal = 0
                SRATE = DGV.Rows(e.RowIndex).Cells("SALESRATE").Value
                DRATE = DGV.Rows(e.RowIndex).Cells("DISCOUNTAMOUNT").Value
                ' A SALESRATE of 0 makes the Decimal division throw. The catch swallows it, so the
                ' rate keeps its old value and MrginList is not called.
                total = 100 * (DRATE / SRATE)
                DGV.Rows(e.RowIndex).Cells("DISCOUNTRATE").Value = total
            End If
            ' Only edits in the first row trigger MrginList.
            If e.RowIndex = 0 Then MrginList(e.RowIndex)
        Catch ex As Exception
        End Try
    End Sub

End Class
