' Product-inventory form logic for a grid of unit/price rows (DGV) plus lookup shortcuts on the
' header fields. Grid layout is persisted under the name MASTER_PRODUCT_UNIT in GridAdjustment:
' the Template menu writes it and TEMPLATE reads it back. Each row's Tag holds its
' Master_Pricelist ID, which the Delete key and Change Unit actions use to address the database
' row. Group, supplier and manufacturer fields open search dialogs and create the chosen entry in
' the database when it does not exist yet.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Partial Public Class frm_Product_Inventory
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works only on the first row (i = 0) and does nothing while BatchChk is checked. Margins are
    ''' percentages of each sales rate over the special inclusive rate; any error is swallowed.
    ''' </summary>
    Public Sub MrginList(i As Integer)
        Try
            Dim Marginp As String = 0
            Dim Marginr As String = 0
            Dim Marginw As String = 0
            Dim Margind As String = 0
            If i = 0 Then
                Try
                    Dim SPec, PUr As Decimal
                    SPec = Val(DGV.Rows(i).Cells(SPINCLRATE.Name).Value)
                    PUr = Val(DGV.Rows(i).Cells("PURCHASERATE").Value)
                    If Me.BatchChk.CheckState = CheckState.Checked Then Exit Sub
                    ' With no special rate but a purchase rate, the special rate is derived from
                    ' the margin percent held in the cell's Tag. For example, purchase 200 with
                    ' Tag 25 gives 200 + 0.25 * 200 = 250, which is written back to the cell.
                    If SPec = 0 Then
                        If Not PUr = 0 Then
                            Dim Margin01 As Decimal
                            Margin01 = Val(DGV.Rows(i).Cells(SPINCLRATE.Name).Tag)
                            SPec = PUr + ((Margin01 / 100) * PUr)
                            DGV.Rows(i).Cells(SPINCLRATE.Name).Value = SPec
                        Else
                            ' With both rates zero, no division is done and all four margins keep
                            ' their starting value of 0.
                            GoTo FormatMargins
                        End If
                    End If
                    ' Example: SALESRATE 300 against a special rate of 250 gives 100 * (50 / 250)
                    ' = 20.00.
                    Marginp = Math.Round(100 * (((Val(DGV.Rows(i).Cells("SALESRATE").Value)) - SPec) / SPec), 2)
                    Marginr = Math.Round(100 * (((Val(DGV.Rows(i).Cells("SALESRATE1").Value)) - SPec) / SPec), 2)
                    Marginw = Math.Round(100 * (((Val(DGV.Rows(i).Cells("SALESRATE2").Value)) - SPec) / SPec), 2)
                    Margind = Math.Round(100 * (((Val(DGV.Rows(i).Cells("SALESRATE3").Value)) - SPec) / SPec), 2)
FormatMargins:
                    ' Zero or negative margins become the text "00.00".
                    If Marginp <= 0 Then Marginp = "00.00" Else If Len(Val(Marginp)) = 1 Then Marginp = "0" & Marginp
                    If Marginr <= 0 Then Marginr = "00.00" Else If Len(Val(Marginr)) = 1 Then Marginr = "0" & Marginr
                    If Marginw <= 0 Then Marginw = "00.00" Else If Len(Val(Marginw)) = 1 Then Marginw = "0" & Marginw
                    If Margind <= 0 Then Margind = "00.00" Else If Len(Val(Margind)) = 1 Then Margind = "0" & Margind
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub DEFAULT_UNIT_SET(PL_ELEMENT As Integer, Optional NEWITEM As Boolean = False)
        ' CNT is the target row count for the loop below, and is set to 1 on the next line.
        Dim CNT As Integer = SingleInteger("Select Count(*) From Master_Unit", False)
        CNT = 1
        If CNT = 0 And PL_ELEMENT = 0 Then MsgBox("PLEASE CREATE ATLEAST ONE UNIT") : Exit Sub
        Dim CNT1 As Integer = 0
        CNT1 = DGV.Rows.Count()
        ' Rows are added only from the current row count up to CNT - 1. With CNT at 1, an empty
        ' grid gets one BASE row and a grid that already has rows gets none.
        For i = CNT1 To CNT - 1
            DGV.Rows.Add()
            If i = 0 Then
                DGV.Rows(i).Cells(0).Value = "BASE"
                ' The base row takes its unit ID from the DEFAULT_UNIT general option, then looks
                ' up that unit's name.
                DGV.Rows(i).Cells("UNIT").Tag = Val(MAINFORM.GENERAL_OPTIONS_1("DEFAULT_UNIT"))
                DGV.Rows(i).Cells("UNIT").Value = SingleString("SELECT Name FROM Master_Unit WHERE ID=" & DGV.Rows(i).Cells("UNIT").Tag & "")
                DGV.Rows(i).Cells("qty").Value = 1
            Else
                DGV.Rows(i).Cells(0).Value = "UNIT" & i
                DGV.Rows(i).Cells("UNIT").Tag = 0
                DGV.Rows(i).Cells("UNIT").Value = "NONE"
                DGV.Rows(i).Cells("qty").Value = 1
            End If
        Next
    End Sub

    Private Sub DGV_KeyDown(sender As Object, e As KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' A row whose Tag is zero or empty has no Master_Pricelist ID, so Delete ignores it.
            ' Otherwise the database row is deleted before the grid row is removed.
            If Not Val(DGV.CurrentRow.Tag) = 0 Then
                Dim result = MsgBox("Confirm To Delete IT?", MsgBoxStyle.YesNo)
                If result = MsgBoxResult.Yes Then
                    Cmd_Execute("DELETE FROM Master_Pricelist WHERE ID='" & DGV.CurrentRow.Tag & "'")
                    DGV.Rows.RemoveAt(DGV.CurrentRow.Index)
                End If
            End If
        End If
    End Sub
    Private Sub Grid_Save_Template_Click(sender As Object, e As EventArgs) Handles TemplateToolStripMenuItem.Click
        Dim ON_flg As Boolean = False
        For i = 0 To DGV.ColumnCount - 1
            ' A column with no saved record gets a full insert of width, header, visibility and
            ' display index. A column that already has one only has its width updated.
            If SingleInteger("Select Count(*) From GridAdjustment Where GridName='MASTER_PRODUCT_UNIT' And Field='" & DGV.Columns(i).Name & "'", False) = 0 Then
                ' The non-short-circuit And runs Cmd_Execute for every column even after a
                ' failure. Example: with three columns where the second fails, ON_flg ends up
                ' False.
                ON_flg = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('MASTER_PRODUCT_UNIT','" & DGV.Columns(i).Name & "','" & DGV.Columns(i).Width & "','" & DGV.Columns(i).HeaderText & "','" & DGV.Columns(i).Visible & "','" & DGV.Columns(i).DisplayIndex & "')") And (i = 0 OrElse ON_flg)
            Else
                ON_flg = Cmd_Execute("Update GridAdjustment Set Width='" & DGV.Columns(i).Width & "' Where Field='" & DGV.Columns(i).Name & "' And GridName='MASTER_PRODUCT_UNIT'") And (i = 0 OrElse ON_flg)
            End If
        Next
        ' ON_flg is true only when every column's command succeeded.
        If DGV.ColumnCount > 0 Then
            If ON_flg Then
                MsgBox("Template Saved")
            Else
                MsgBox("Try Again! Failed")

            End If
        End If
    End Sub
    ''' <summary>
    ''' Every column is hidden first, so only columns with a saved GridAdjustment row become visible
    ''' again.
    ''' </summary>
    Public Sub TEMPLATE()
        For i = 0 To DGV.ColumnCount - 1
            DGV.Columns(i).Visible = False
        Next
        Dim Template_DT As New DataTable
        Dim ColumnList As New DataTable
        ' A null Visiblity counts as 'True', and rows come back ordered by Display_At so display
        ' indexes are assigned in ascending order.
        Template_DT = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='MASTER_PRODUCT_UNIT' Order By Display_At")
        For i = 0 To Template_DT.Rows.Count - 1
            ' Each column is set inside its own Try, so a saved field name that matches no grid
            ' column skips only that record.
            Try
                DGV.Columns.Item(Template_DT.Rows(i)(0)).Width = Val(Template_DT.Rows(i)(1))
                DGV.Columns.Item(Template_DT.Rows(i)(0)).Visible = Template_DT.Rows(i)(2)
                DGV.Columns.Item(Template_DT.Rows(i)(0)).HeaderText = Template_DT.Rows(i)(3)
                DGV.Columns.Item(Template_DT.Rows(i)(0)).DisplayIndex = Val(Template_DT.Rows(i)(4))
                DGV.Columns.Item(Template_DT.Rows(i)(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception
            End Try
        Next
    End Sub
    Private Sub PRODUCT_INFO_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NameTxt.Focus()
    End Sub
    Private Sub GroupNameTxt_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles GroupNameTxt.ButtonClick
        SearchGroup()
    End Sub
    Public Sub SearchGroup()
        Try
            Using OBJ As New frmSearchdialog
                OBJ.Tag = "SearchproductGroup"
                If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' An empty search result falls back to the group name GENERAL, and single
                    ' quotes are doubled before the name goes into SQL.
                    If OBJ.SEARCHTXT.Text = "" Then OBJ.SEARCHTXT.Text = "GENERAL"
                    Dim GroupSql As String = Replace(OBJ.SEARCHTXT.Text, "'", "''")
                    ' When no Master_Product row has this name, a group row is inserted with
                    ' IsGroup 1 and PRODUCT as root and parent. The text box is filled only if the
                    ' insert succeeds.
                    If SingleString("Select Count(*) from master_product where name='" & GroupSql & "'") = 0 Then
                        Dim Inserted As Boolean = Cmd_Execute("INSERT INTO Master_Product(Name,Root,Parent,Child,SubGroup,MainGroup,IsGroup) VALUES(N'" & GroupSql & "',N'PRODUCT',N'PRODUCT',N'" & GroupSql & "','','',N'1')")
                        If Inserted = True Then Me.GroupNameTxt.Text = OBJ.SEARCHTXT.Text
                    Else
                        Me.GroupNameTxt.Text = OBJ.SEARCHTXT.Text
                    End If

                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GroupNameTxt_Leave(sender As Object, e As EventArgs) Handles GroupNameTxt.Leave
        ' The Tag is "YES" only while the group box has focus and is cleared when focus leaves.
        GroupNameTxt.Tag = ""
    End Sub

    Private Sub GroupNameTxt_GotFocus(sender As Object, e As EventArgs) Handles GroupNameTxt.GotFocus
        GroupNameTxt.Tag = "YES"
    End Sub

    Private Sub ChangeUnitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeUnitToolStripMenuItem.Click
        Try
            Using OBJ As New frmSEARCH
                ' The search form fills #values# with the typed text, giving a prefix match on
                ' unit names.
                OBJ.Query = "Select ID,Name from Master_Unit Where Name Like '#values#%'"
                If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Points the price-list row named by the current grid row's Tag at the chosen
                    ' unit ID. Setting DialogResult then closes this form when it was opened with
                    ' ShowDialog.
                    Cmd_Execute("Update  Master_Pricelist SET Unit='" & OBJ.QuotaID & "' where ID='" & Me.DGV.CurrentRow.Tag & "'")
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End Using
        Catch ex As Exception
        End Try

    End Sub

    Private Sub NameTxt_EditValueChanged(sender As Object, e As EventArgs) Handles NameTxt.EditValueChanged
    End Sub
    Private Sub NameTxt_KeyDown(sender As Object, e As KeyEventArgs) Handles NameTxt.KeyDown, GroupNameTxt.KeyDown, BarcodeTxt.KeyDown, ShortNameTxt.KeyDown, BatchPrefixTxt.KeyDown, SupplierTxt.KeyDown, DescriptionTxt.KeyDown, DefaultqtyTxt.KeyDown, Defaultunittxt.KeyDown, MinQtytxt.KeyDown, MaxQtytxt.KeyDown, PackageTxt.KeyDown, MarginTxt.KeyDown, LocationTxt.KeyDown, TaxTxt.KeyDown, BenefitNametxt.KeyDown, Manufacturertxt.KeyDown
        Dim CtrlName As String = sender.Name
        ' Enter or Tab on the name box jumps to the group box; on any other handled box it sends a
        ' Tab keystroke to move to the next control.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If CtrlName = NameTxt.Name Then
                GroupNameTxt.Focus()
            ElseIf CtrlName = BatchPrefixTxt.Name Then
                SendKeys.Send("{Tab}")
            Else
                SendKeys.Send("{Tab}")
            End If
        End If

        ' For controls named IsGroupChk or BatchChk, the S key toggles the check state.
        If CtrlName = "IsGroupChk" Or CtrlName = "BatchChk" Then
            If e.KeyCode = Keys.S Then
                If sender.CheckState = CheckState.Checked Then
                    sender.CheckState = CheckState.Unchecked
                Else
                    sender.CheckState = CheckState.Checked
                End If
            End If
        End If

        If CtrlName = "SupplierTxt" Then
            ' FormKeyDown is cleared while the supplier lookup runs and set again afterward.
            FormKeyDown = False
            If e.KeyCode = Keys.F5 Then
                Using OBJ As New frmSearchdialog
                    OBJ.Tag = "ACCOUNT"
                    OBJ.AccessibleDescription = " and isgroup=0 and accounttype=4 "
                    OBJ.NameDATA = "SUPPLIER"
                    If OBJ.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' If no account has the chosen name, EDIT_ACCOUNT creates one of type 4
                        ' with that name. Otherwise the dialog's Tag and text are copied into the
                        ' supplier box.
                        If SingleInteger("Select ID From Master_Account Where Name='" & Replace(OBJ.SEARCHTXT.Text, "'", "''") & "'", False) = 0 Then
                            EDIT_ACCOUNT(SupplierTxt, 0, "SUPPLIER", 4, OBJ.SEARCHTXT.Text, "")
                        Else
                            SupplierTxt.Tag = OBJ.SEARCHTXT.Tag
                            SupplierTxt.Text = OBJ.SEARCHTXT.Text
                        End If
                    End If
                End Using
            End If
            FormKeyDown = True
        End If

        ' F5 on the group box runs the same search-and-create path as its button.
        If CtrlName = GroupNameTxt.Name Then
            FormKeyDown = False
            If e.KeyCode = Keys.F5 Then
                SearchGroup()
            End If
        End If
        If CtrlName = Manufacturertxt.Name Then
            FormKeyDown = False
            If e.KeyCode = Keys.F5 Then
                Using OBJ As New frmSearchdialog
                    OBJ.Tag = "ACCOUNT"
                    ' The search is filtered to non-group accounts of type 19, the same type
                    ' passed to EDIT_ACCOUNT when the name has no account yet.
                    OBJ.AccessibleDescription = " and isgroup=0 and accounttype=19 "
                    OBJ.NameDATA = "MANUFACTURER"
                    If OBJ.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        If SingleInteger("Select ID From Master_Account Where Name='" & Replace(OBJ.SEARCHTXT.Text, "'", "''") & "'", False) = 0 Then
                            EDIT_ACCOUNT(Manufacturertxt, 0, "MANUFACTURER", 19, OBJ.SEARCHTXT.Text, "")
                        Else
                            Manufacturertxt.Tag = OBJ.SEARCHTXT.Tag
                            Manufacturertxt.Text = OBJ.SEARCHTXT.Text
                        End If
                    End If
                End Using
            End If
            FormKeyDown = True
        End If
    End Sub
    Private Sub GridAdjustToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GridAdjustToolStripMenuItem.Click
        ' Opens the grid-adjust dialog for the same grid name TEMPLATE reads, loading its rights
        ' and data before it is shown.
        Dim OBJ As New Rep_Gridadjust
        OBJ.GridName.Text = "MASTER_PRODUCT_UNIT"
        OBJ.Rep_Type = "Rep_Grid."
        OBJ.Tag = "grid"
        OBJ.USER_RIGHTS_Load(sender, e)
        OBJ.BTN_SHOW_Click(sender, e)
        If OBJ.ShowDialog = DialogResult.OK Then
        End If
        OBJ.Dispose()
    End Sub
    Private Sub LabelControl1_Click(sender As Object, e As EventArgs) Handles LabelControl1.Click
        Dim OBJ As New MASTER_SUBPRODUCT
        OBJ.PRODUCTLBL.Text = NameTxt.Text
        ' The product ID comes from IDTxt through Val, so an empty ID is passed as 0.
        OBJ.PRODUCTLBL.Tag = Val(IDTxt.Text)
        If OBJ.ShowDialog = DialogResult.OK Then
        End If
        OBJ.Dispose()
    End Sub

    Private Sub LabelControl2_Click(sender As Object, e As EventArgs) Handles LabelControl2.Click
        Dim OBJ As New MASTER_COMMISSION
        OBJ.PRODUCTLBL.Text = NameTxt.Text
        ' Passes the product name and numeric ID just as the sub-product dialog does, with an
        ' empty ID becoming 0.
        OBJ.PRODUCTLBL.Tag = Val(IDTxt.Text)
        If OBJ.ShowDialog = DialogResult.OK Then

        End If
        OBJ.Dispose()
    End Sub
End Class
