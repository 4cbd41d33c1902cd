' Maintains one product record on the form: deleting it, keyboard shortcuts, picking its image,
' rebuilding stored movement totals for every product, and editing the unit price grid DGV. IDTxt
' holds the current product ID that delete, edit and the under-unit filter all read. In the grid,
' choosing a unit goes through a search dialog and stores the unit name in the cell and its ID in
' the cell Tag. Editing a rate runs a fixed chain: basic rate and purchase discount give the
' purchase rate, tax gives the inclusive rate, and markup percentages give four sales rates.
Imports LanvaTec.General_Class
Imports DevExpress.XtraEditors
Partial Public Class frm_Product_info
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        Dim Res As Boolean = False
        If IDTxt.Text <> 0 Then
            If MsgBox(NameTxt.Text + " Can I Delete IT?", MsgBoxStyle.YesNo) = vbYes Then
                ' The DELETE fails on a product the entries name (the stock ledger); the check asks that first.
                If Val(Sql_Scalar("Select Count(*) From StockLedger Where Product=@P0", Val(IDTxt.Text))) = 0 Then Res = Cmd_Execute("DELETE FROM Master_Product WHERE ID='" & IDTxt.Text.Replace("'", "''") & "'")
            End If
        End If
        ' Res stays False when the user answers No or the ledger count is nonzero, so both cases
        ' show the failure message.
        If Res = False Then
            MsgBox(NameTxt.Text + " Could Not Deleted!")
        Else
            MsgBox(NameTxt.Text + " Deleted!")
            ' The form is cleared and locked only after a confirmed delete.
            Clear()
            DISABLE(False)
        End If
    End Sub

    Private Sub Master_Product_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Every key press resets WEditMode before anything else runs.
        WEditMode = False
        ' The first KeyDown only sets FormKeyDown and is otherwise ignored; shortcuts work from
        ' the second press on.
        If Not FormKeyDown Then
            FormKeyDown = True
        Else
            If My.Computer.Keyboard.CtrlKeyDown Then
                ' Focus moves to ShortNameTxt before the Ctrl shortcut itself is handled.
                If GroupNameTxt.Tag = "YES" Then ShortNameTxt.Focus()
                If e.KeyCode = Keys.S Then
                    Save_Click(sender, e)
                End If

                If e.KeyCode = Keys.N Then
                    NEWPRODUCT_Click(sender, e)
                    NameTxt.Focus()
                End If
                If e.KeyCode = Keys.D Then
                    BTNDELETE_Click(sender, e)
                End If
                If e.KeyCode = Keys.E Then
                    BTNEDIT_Click(sender, e)
                End If
            End If
            ' Setting DialogResult closes the form when it was opened with ShowDialog.
            If e.KeyCode = Keys.Escape Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        End If
    End Sub

    Private Sub BTNEDIT_Click(sender As Object, e As EventArgs) Handles BTNEDIT.Click
        ' Edit mode is entered only for a loaded product with a nonzero ID.
        If Val(IDTxt.Text) <> 0 Then
            EditMode()
            ENABLE()
            EditUnit()
            NameTxt.Focus()
        End If
    End Sub
    Private Sub TImage_Click(sender As Object, e As EventArgs) Handles TImage.Click
        Dim dlg As New OpenFileDialog()
        dlg.Filter = "Image Files|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the TImage box is handled; the chosen path is kept in Tag alongside the loaded
            ' image.
            Select Case CType(sender, PictureBox).Name
                Case "TImage"

                    TImage.ImageLocation = dlg.FileName
                    TImage.Tag = dlg.FileName
            End Select
        End If

    End Sub
    Private Sub BTN_Repairproduct_Click(sender As Object, e As EventArgs)
        Dim Pp As Boolean
        ' A mismatch exits before any table is touched.
        Pp = Val(InputBox("Enter Password", "Password")) <> "1234"
        If Pp = True Then
            MsgBox("Wrong Password")
            Exit Sub
        End If
        Dim dt As New DataTable
        Dim Res As Boolean = False
        Dim I As Integer
        dt = Get_Datatable("SELECT ID FROM MASTER_PRODUCT")
        Dim Pid As Integer
        Dim Bal As Double
        ' For each product, five stored totals are rebuilt from the body tables, each as the sum
        ' of UnitQty plus the sum of FreeProductQty for that product.
        For I = 0 To dt.Rows.Count - 1

            Bal = 0
            Pid = dt.Rows(I)(0)
            Bal = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From Sales_Body Where Product='" & Pid & "'")
            Res = Cmd_Execute("Update Master_Product Set Sales='" & Bal & "' Where ID='" & Pid & "'")
            Bal = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From SalesReturn_Body Where Product='" & Pid & "'")
            Res = Cmd_Execute("Update Master_Product Set SalesReturn='" & Bal & "' Where ID='" & Pid & "'")
            Bal = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From Purchase_Body Where Product='" & Pid & "'")
            Res = Cmd_Execute("Update Master_Product Set Purchase='" & Bal & "' Where ID='" & Pid & "'")
            Bal = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From OpeningStock_Body Where Product='" & Pid & "'")
            Res = Cmd_Execute("Update Master_Product Set OpeningStock='" & Bal & "' Where ID='" & Pid & "'")
            Bal = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From PurchaseReturn_Body Where Product='" & Pid & "'")
            Res = Cmd_Execute("Update Master_Product Set PurchaseReturn='" & Bal & "' Where ID='" & Pid & "'")
        Next
        ' Res holds only the result of the last update, so the message depends on the last
        ' product. With no products it stays False and nothing is shown.
        If Res = True Then
            MsgBox("Repaired Successfully", MsgBoxStyle.Information)
        End If
    End Sub
    Public Sub CellUnitEdit(r As Integer, Col As String)
        Try

            ' The cell's value before the change is kept so the default unit can follow it below.
            Dim ph As String = DGV.Rows(r).Cells(Col).Value
            Using uni As New frmSearchdialog
            uni.Tag = "UNIT"
            ' For the under-unit column, the dialog gets an extra filter clause that limits it to
            ' this product's non-BASE price-list units.
            If Col = "UNDERUNIT" Then uni.AccessibleDescription = " And Id In (Select Unit from Master_Pricelist where Productname='" & IDTxt.Text.Replace("'", "''") & "' and Type<>'BASE')"


            If uni.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim Id As Integer
                ' The scan includes row r itself, so choosing the unit a cell already holds also
                ' reports Already Used.
                For I As Integer = 0 To DGV.Rows.Count - 1

                    If DGV.Rows(I).Cells(Col).Value = uni.SEARCHTXT.Text Then
                        MsgBox("Already Used")
                        Exit Sub
                    End If

                Next


                DGV.Rows(r).Cells(Col).Value = uni.SEARCHTXT.Text
                ' The unit name goes in the cell Value and its MASTER_UNIT ID in the cell Tag.
                Id = SingleInteger("SELECT isnull(ID,0) FROM MASTER_UNIT WHERE NAME='" & uni.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                DGV.Rows(r).Cells(Col).Tag = Id

                ' If the replaced unit was the default unit, the default takes the new name and
                ' ID.
                If ph = Defaultunittxt.Text Then
                    Defaultunittxt.Text = uni.SEARCHTXT.Text
                    Defaultunittxt.Tag = Id
                End If
                If TaxTxt.Properties.Items.Contains(uni.SEARCHTXT.Text) = False Then TaxTxt.Properties.Items.Add(uni.SEARCHTXT.Text)
            End If
            End Using
            ' TAB moves focus out of the cell so the grid does not stay in edit mode. The Exit Sub
            ' above skips it.
            SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try


    End Sub
    Private Sub DGV_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGV.CellBeginEdit
        Try

            ' UNIT is matched case-sensitively here, while the UNDERUNIT test upper-cases the
            ' name.
            If DGV.Columns(e.ColumnIndex).Name = "UNIT" Or DGV.Columns(e.ColumnIndex).Name.ToUpper = "UNDERUNIT" Then
                CellUnitEdit(e.RowIndex, DGV.Columns(e.ColumnIndex).Name.ToUpper)
            ElseIf DGV.Columns(e.ColumnIndex).Name = "FREEPRODUCT" Then
                Dim Nam As New frmSearchdialog
                Nam.Tag = "PRODUCT"

                If Nam.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    DGV.Rows(e.RowIndex).Cells("FREEPRODUCT").Value = Nam.SEARCHTXT.Text
                    ' The free product's ID is kept in the cell Tag as a string.
                    DGV.Rows(e.RowIndex).Cells("FREEPRODUCT").Tag = SingleString("SELECT ID FROM MASTER_PRODUCT WHERE NAME='" & Nam.SEARCHTXT.Text.Replace("'", "''") & "'")
                End If
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        ' A double-click gives the same unit picker as starting an edit.
        If DGV.Columns(e.ColumnIndex).Name.ToUpper = "UNIT" Or DGV.Columns(e.ColumnIndex).Name.ToUpper = "UNDERUNIT" Then
            CellUnitEdit(e.RowIndex, DGV.Columns(e.ColumnIndex).Name.ToUpper)
        End If

    End Sub
    ''' <summary>
    ''' Applies the markup percentage to the tax-inclusive rate. For example, SRatePer 20 on
    ''' SPINCLRATE 50 gives 20 × 0.5 + 50 = 60, rounded to 3 decimals. Srateperf1 to Srateperf3 do
    ''' the same for the other three rate columns.
    ''' </summary>
    Public Sub Srateperf(i As Integer)
        Dim PER As Decimal = DGV.Rows(i).Cells(SRatePer.Name).Value
        Dim ORate As Decimal = DGV.Rows(i).Cells(SPINCLRATE.Name).Value
        Dim SRate As Decimal = PER * (ORate / 100) + ORate
        DGV.Rows(i).Cells(SALESRATE.Name).Value = Math.Round(SRate, 3)
    End Sub
    Public Sub Srateperf1(i As Integer)
        Dim PER As Decimal = DGV.Rows(i).Cells(SRate1Per.Name).Value
        Dim ORate As Decimal = DGV.Rows(i).Cells(SPINCLRATE.Name).Value
        Dim SRate As Decimal = PER * (ORate / 100) + ORate
        DGV.Rows(i).Cells(SALESRATE1.Name).Value = Math.Round(SRate, 3)
    End Sub
    Public Sub Srateperf2(i As Integer)
        Dim PER As Decimal = DGV.Rows(i).Cells(SRate2Per.Name).Value
        Dim ORate As Decimal = DGV.Rows(i).Cells(SPINCLRATE.Name).Value
        Dim SRate As Decimal = PER * (ORate / 100) + ORate
        DGV.Rows(i).Cells(SALESRATE2.Name).Value = Math.Round(SRate, 3)
    End Sub
    Public Sub Srateperf3(i As Integer)
        Dim PER As Decimal = DGV.Rows(i).Cells(SRate3Per.Name).Value
        Dim ORate As Decimal = DGV.Rows(i).Cells(SPINCLRATE.Name).Value
        Dim SRate As Decimal = PER * (ORate / 100) + ORate
        DGV.Rows(i).Cells(SALESRATE3.Name).Value = Math.Round(SRate, 3)
    End Sub

    Private Sub DGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            ' Editing a markup percentage recomputes only its own sales rate.
            If DGV.Columns(e.ColumnIndex).Name = SRatePer.Name Then
                Srateperf(e.RowIndex)
            ElseIf DGV.Columns(e.ColumnIndex).Name = SRate1Per.Name Then
                Srateperf1(e.RowIndex)
            ElseIf DGV.Columns(e.ColumnIndex).Name = SRate2Per.Name Then
                Srateperf2(e.RowIndex)
            ElseIf DGV.Columns(e.ColumnIndex).Name = SRate3Per.Name Then
                Srateperf3(e.RowIndex)
            ElseIf DGV.Columns(e.ColumnIndex).Name = BasicRate.Name Or DGV.Columns(e.ColumnIndex).Name = PurDiscount.Name Then

                Dim BRate As Decimal = DGV.Rows(e.RowIndex).Cells(BasicRate.Name).Value
                Dim Pdisc As Decimal = DGV.Rows(e.RowIndex).Cells(PurDiscount.Name).Value
                ' For example, basic rate 100 with discount 10 gives purchase rate 100 − 10 = 90.
                Dim PRate As Decimal = Val(BRate - (BRate * Pdisc * 0.01))


                DGV.Rows(e.RowIndex).Cells(PURCHASERATE.Name).Value = PRate

                ' TaxTxt.Text is looked up as an account name to get its tax rate. With rate 5,
                ' the inclusive rate is 90 + 4.5 = 94.5.
                Dim Tax As Decimal = SingleDecimal("select taxrate from master_account where name='" & TaxTxt.Text.Replace("'", "''") & "'")
                DGV.Rows(e.RowIndex).Cells(SPINCLRATE.Name).Value = PRate + (PRate * Tax) * 0.01

                ' All four sales rates are refreshed because each is based on the new inclusive
                ' rate.
                Srateperf(e.RowIndex)
                Srateperf1(e.RowIndex)
                Srateperf2(e.RowIndex)
                Srateperf3(e.RowIndex)
            ElseIf DGV.Columns(e.ColumnIndex).Name = "DISCOUNTRATE" Then
                Dim WRate As Decimal = DGV.Rows(e.RowIndex).Cells("SALESRATE").Value
                Dim Disc As Decimal = DGV.Rows(e.RowIndex).Cells("DISCOUNTRATE").Value
                ' For example, SALESRATE 200 with 5 percent gives DISCOUNTAMOUNT 10.
                Dim DiscAmt As Decimal = WRate * (Disc / 100)
                DGV.Rows(e.RowIndex).Cells("DISCOUNTAMOUNT").Value = DiscAmt
            ElseIf DGV.Columns(e.ColumnIndex).Name = "DISCOUNTAMOUNT" Then
                Dim WRate As Decimal = DGV.Rows(e.RowIndex).Cells("SALESRATE").Value
                Dim DiscAmt As Decimal = DGV.Rows(e.RowIndex).Cells("DISCOUNTAMOUNT").Value
                ' This is the reverse of the step above: amount 10 on rate 200 gives 5 percent. A
                ' zero SALESRATE raises a division error that the empty Catch swallows, so
                ' DISCOUNTRATE stays unchanged.
                Dim Disc As Decimal = 100 * (DiscAmt / WRate)
                DGV.Rows(e.RowIndex).Cells("DISCOUNTRATE").Value = Disc

            Else
                ' Edits to any other column go to MrginList for that row.
                MrginList(e.RowIndex)
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
