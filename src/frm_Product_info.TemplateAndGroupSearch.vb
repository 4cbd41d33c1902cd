' Manages the product form's unit grid, group and account lookups, unit changes and commission
' amounts. TEMPLATE loads the rate options from MAINFORM and lays out DGV from the GridAdjustment
' rows stored under MASTER_PRODUCT_UNIT. The grid-adjust menu opens an editor on that same grid
' name. SearchGroup and the F5 lookups in the shared KeyDown handler fill the group, supplier and
' manufacturer editors. The rate TextChanged handler turns the three percentages into amounts
' using the first grid row.
Imports System.Xml.XPath
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet

Partial Public Class frm_Product_info
    Inherits DevExpress.XtraEditors.XtraForm

    Sub TEMPLATE()
        Try
            ' Each option has its own Try, so a failed calculation lookup still lets the
            ' validation options load.
            Try
                PRODUCT_RATE_CALCULATION = MAINFORM.GENERAL_OPTIONS_1("PRODUCT_RATE_CALCULATION")
            Catch ex As Exception
            End Try
            Try
                PRODUCT_RATE_VALIDATION = MAINFORM.GENERAL_OPTIONS_1("PRODUCT_RATE_VALIDATION")
                ' If the line above throws, this value is not read either.
                PRODUCT_RATE_VALIDATION_V = MAINFORM.GENERAL_OPTIONS_2("PRODUCT_RATE_VALIDATION")
            Catch ex As Exception

            End Try
        Catch ex As Exception
        End Try
        ' Every column is hidden first, so only columns listed in GridAdjustment with a true
        ' visibility end up shown.
        For i As Integer = 0 To DGV.ColumnCount - 1
            DGV.Columns(i).Visible = False
        Next
        Dim CGTBL As New DataTable, CTBL As New DataTable
        Dim J As Integer
        ' A null Visiblity counts as 'True'. Rows come in Display_At order, so display indexes are
        ' assigned ascending.
        CGTBL = General_Class.Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='MASTER_PRODUCT_UNIT' Order By Display_At")
        For J = 0 To CGTBL.Rows.Count - 1
            ' A Field naming no DGV column throws and skips only that row. Val turns a non-numeric
            ' width or index into 0.
            Try
                DGV.Columns(CGTBL.Rows(J).Item(0)).Width = Val(CGTBL.Rows(J).Item(1))
                ' The Visiblity text is converted implicitly to a Boolean.
                DGV.Columns(CGTBL.Rows(J).Item(0)).Visible = CGTBL.Rows(J).Item(2)
                DGV.Columns(CGTBL.Rows(J).Item(0)).HeaderText = CGTBL.Rows(J).Item(3)
                DGV.Columns(CGTBL.Rows(J).Item(0)).DisplayIndex = Val(CGTBL.Rows(J).Item(4))
                DGV.Columns(CGTBL.Rows(J).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception
            End Try
        Next
    End Sub
    Private Sub PRODUCT_INFO_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.NameTxt.Focus()
    End Sub

    Private Sub GroupNameTxt_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles GroupNameTxt.ButtonClick
        SearchGroup()
    End Sub
    Sub SearchGroup()
        Try
            Using SHR As New frmSearchdialog
                SHR.Tag = "SearchproductGroup"
                If SHR.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' An empty selection is treated as the group "GENERAL".
                    If SHR.SEARCHTXT.Text = "" Then SHR.SEARCHTXT.Text = "GENERAL"
                    ' Quotes are doubled so the name embeds as a literal. A count of 0 means no
                    ' Master_Product row has this name yet.
                    If General_Class.SingleString("Select Count(*) from master_product where name='" & Replace(SHR.SEARCHTXT.Text, "'", "''") & "'") = 0 Then
                        ' The new row is a group (IsGroup 1) under PRODUCT, with Child equal to
                        ' its own name. The editor is filled only if the insert reports success.
                        If General_Class.Cmd_Execute("INSERT INTO Master_Product(Name,Root,Parent,Child,SubGroup,MainGroup,IsGroup) VALUES(N'" & Replace(SHR.SEARCHTXT.Text, "'", "''") & "',N'PRODUCT',N'PRODUCT',N'" & Replace(SHR.SEARCHTXT.Text, "'", "''") & "','','',N'1')") Then
                            GroupNameTxt.Text = SHR.SEARCHTXT.Text
                        End If
                    Else
                        ' An existing name is used without inserting.
                        GroupNameTxt.Text = SHR.SEARCHTXT.Text
                    End If
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GroupNameTxt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Leave
        GroupNameTxt.Tag = ""
    End Sub

    Private Sub GroupNameTxt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.GotFocus
        ' Tag is "YES" while the group editor has focus and is cleared on Leave.
        GroupNameTxt.Tag = "YES"
    End Sub

    Private Sub ChangeUnitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeUnitToolStripMenuItem.Click
        Try
            Using DIAG = New frmSEARCH
                ' The dialog searches Master_Unit names starting with the typed text, which fills
                ' the #values# placeholder.
                DIAG.Query = "Select ID,Name from Master_Unit Where Name Like '#values#%'"
                If DIAG.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' The chosen unit ID goes into the price-list row whose ID is the current grid
                    ' row's Tag. With no current row this throws, and nothing is updated.
                    General_Class.Cmd_Execute("Update  Master_Pricelist SET Unit='" & Replace(Convert.ToString(DIAG.QuotaID), "'", "''") & "' where ID='" & Replace(Convert.ToString(DGV.CurrentRow.Tag), "'", "''") & "'")
                    ' Setting DialogResult to OK closes this form after the update.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Private Sub NameTxt_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameTxt.EditValueChanged
    End Sub
    ''' <summary>
    ''' This one handler serves every listed editor, and the branches below pick by control name.
    ''' Enter or Tab jumps from the name to the group and sends Tab everywhere else.
    ''' </summary>
    Private Sub NameTxt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NameTxt.KeyDown, SMRateTxt.KeyDown, POSRateTxt.KeyDown, SRepRateTxt.KeyDown, GroupNameTxt.KeyDown, BarcodeTxt.KeyDown, ShortNameTxt.KeyDown, BatchPrefixTxt.KeyDown, SupplierTxt.KeyDown, DescriptionTxt.KeyDown, DefaultqtyTxt.KeyDown, Defaultunittxt.KeyDown, MinQtytxt.KeyDown, MaxQtytxt.KeyDown, PackageTxt.KeyDown, MarginTxt.KeyDown, LocationTxt.KeyDown, TaxTxt.KeyDown, BenefitNametxt.KeyDown, Manufacturertxt.KeyDown
        ' The sender is read late-bound, so any control with a Name works here.
        Dim _KTxtName As String = sender.Name
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If _KTxtName = NameTxt.Name Then
                GroupNameTxt.Focus()
            ElseIf _KTxtName = BatchPrefixTxt.Name Then
                SendKeys.Send("{Tab}")
            Else
                SendKeys.Send("{Tab}")
            End If
        End If
        ' Pressing S flips the check state of a sender named IsGroupChk or BatchChk.
        If _KTxtName = "IsGroupChk" Or _KTxtName = "BatchChk" Then
            If e.KeyCode = Keys.S Then
                If sender.CheckState = CheckState.Checked Then
                    sender.CheckState = CheckState.Unchecked
                Else
                    sender.CheckState = CheckState.Checked
                End If
            End If
        End If
        If _KTxtName = "SupplierTxt" Then
            ' FormKeyDown is cleared while the supplier lookup runs and set back afterwards.
            FormKeyDown = False
            If e.KeyCode = Keys.F5 Then
                Using Dia As New frmSearchdialog
                    ' Extra WHERE text limits the dialog to non-group accounts of type 4.
                    Dia.Tag = "ACCOUNT" : Dia.AccessibleDescription = " and isgroup=0 and accounttype=4 " : Dia.NameDATA = "SUPPLIER"
                    If Dia.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' SingleInteger returning 0 means no account has the typed name, so
                        ' EDIT_ACCOUNT is opened with that name and type 4. Otherwise the dialog's
                        ' Tag and name are copied.
                        If General_Class.SingleInteger("Select ID From Master_Account Where Name='" & Replace(Dia.SEARCHTXT.Text, "'", "''") & "'", False) = 0 Then
                            General_Class.EDIT_ACCOUNT(SupplierTxt, 0, "SUPPLIER", 4, Dia.SEARCHTXT.Text, "")
                        Else
                            SupplierTxt.Tag = Dia.SEARCHTXT.Tag
                            SupplierTxt.Text = Dia.SEARCHTXT.Text
                        End If
                    End If
                End Using
            End If
            FormKeyDown = True
        End If
        If _KTxtName = GroupNameTxt.Name Then
            ' Only F5 opens the group search. FormKeyDown is cleared here with no reset in this
            ' branch.
            FormKeyDown = False
            If e.KeyCode = Keys.F5 Then SearchGroup()
        End If
        If _KTxtName = Manufacturertxt.Name Then
            FormKeyDown = False
            If e.KeyCode = Keys.F5 Then
                Using Dia As New frmSearchdialog
                    ' Same lookup as the supplier, but for account type 19.
                    Dia.Tag = "ACCOUNT" : Dia.AccessibleDescription = " and isgroup=0 and accounttype=19 " : Dia.NameDATA = "MANUFACTURER"
                    If Dia.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        If General_Class.SingleInteger("Select ID From Master_Account Where Name='" & Replace(Dia.SEARCHTXT.Text, "'", "''") & "'", False) = 0 Then
                            General_Class.EDIT_ACCOUNT(Manufacturertxt, 0, "MANUFACTURER", 19, Dia.SEARCHTXT.Text, "")
                        Else
                            Manufacturertxt.Tag = Dia.SEARCHTXT.Tag
                            Manufacturertxt.Text = Dia.SEARCHTXT.Text
                        End If
                    End If
                End Using
            End If
            FormKeyDown = True
        End If
    End Sub
    Private Sub GridAdjustToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridAdjustToolStripMenuItem.Click
        Dim SHW As New Rep_Gridadjust
        ' The same grid name that TEMPLATE reads, so layouts saved in this editor are what
        ' TEMPLATE applies.
        SHW.GridName.Text = "MASTER_PRODUCT_UNIT"
        SHW.Rep_Type = "Rep_Grid."
        SHW.Tag = "grid"
        ' Rights are loaded and the list is filled before the dialog is shown. The result is
        ' ignored, and TEMPLATE is not rerun here.
        SHW.USER_RIGHTS_Load(sender, e)
        SHW.BTN_SHOW_Click(sender, e)
        If SHW.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
        SHW.Dispose()
    End Sub

    Private Sub LabelControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl1.Click
        Dim SHW As New MASTER_SUBPRODUCT
        SHW.PRODUCTLBL.Text = NameTxt.Text
        ' Val gives 0 when IDTxt is empty or not numeric.
        SHW.PRODUCTLBL.Tag = Val(IDTxt.Text)
        If SHW.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
        SHW.Dispose()
    End Sub

    Private Sub LabelControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl2.Click
        Dim SHW As New MASTER_COMMISSION
        SHW.PRODUCTLBL.Text = NameTxt.Text
        ' The product ID is passed as a number in the label's Tag, the same way as for the
        ' sub-product form.
        SHW.PRODUCTLBL.Tag = Val(IDTxt.Text)
        If SHW.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
        SHW.Dispose()
    End Sub

    Private Sub POSRateTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles POSRateTxt.TextChanged, SMRateTxt.TextChanged, SRepRateTxt.TextChanged
        Try
            ' Each amount is percentage × (SALESRATE − SPINCLRATE) of grid row 0 ÷ 100, rounded to
            ' 2 places. For example, 5 with 200 and 150 gives 2.5. A zero percentage leaves its
            ' amount unchanged.
            If Val(POSRateTxt.Text) <> 0 Then
                ' An empty grid makes Rows(0) throw, and the catch then leaves all three amounts
                ' as they were.
                LPOSRateTxt.Text = Math.Round(Val(POSRateTxt.Text) * (Val(DGV.Rows(0).Cells(SALESRATE.Name).Value) - Val(DGV.Rows(0).Cells(SPINCLRATE.Name).Value)) * 0.01, 2)
            End If
            If Val(SMRateTxt.Text) <> 0 Then
                LSMRateTxt.Text = Math.Round(Val(SMRateTxt.Text) * (Val(DGV.Rows(0).Cells(SALESRATE.Name).Value) - Val(DGV.Rows(0).Cells(SPINCLRATE.Name).Value)) * 0.01, 2)
            End If
            If Val(SRepRateTxt.Text) <> 0 Then
                LSRepRateTxt.Text = Math.Round(Val(SRepRateTxt.Text) * (Val(DGV.Rows(0).Cells(SALESRATE.Name).Value) - Val(DGV.Rows(0).Cells(SPINCLRATE.Name).Value)) * 0.01, 2)
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
