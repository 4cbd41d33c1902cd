''' <summary>
''' Records the move of one product's quantity from a source location to the other locations, as a
''' voucher numbered "LT-n". Each voucher is one Production_Header row, one Rawmaterial_Body row for
''' the source, and one Production_Body row per destination. The user picks a product and then a
''' source location through SEARCHDIALOG. LoadData fills the grid with every other location,
''' Calculation keeps the last grid row as a totals row, and SaveHeader validates through
''' eRRORcHECK, deletes the voucher's old rows, writes new ones and clears the form. The shared Mode
''' field ("NEW" or "VIEW") is set by VNo_Load and LoadData and read by SaveHeader and DeleteData,
''' so it decides whether the header is inserted or updated.
''' </summary>
Public Class LocationTransfered
    ''' <summary>
    ''' Set back to "NEW" by VNo_Load, and switched to "VIEW" by LoadData when a saved voucher has
    ''' any nonzero destination quantity.
    ''' </summary>
    Dim Mode As String = "NEW"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Picking a product at once opens the location search when a product ID came back; the grid is
    ''' loaded only if a source location is set afterwards.
    ''' </summary>
    Private Sub PR_Search_Click(sender As Object, e As EventArgs) Handles PR_Search.Click
        Dim SEARCHDIALOG = New SEARCHDIALOG
        SEARCHDIALOG.Tag = "PRODUCT"
        If SEARCHDIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
            ProductTxt.Text = SEARCHDIALOG.SEARCHTXT.Text
            ProductTxt.Tag = SEARCHDIALOG.SEARCHTXT.Tag
            ' Master_Product.Quantity is shown as the product's overall stock, and DefaultUnit is
            ' kept in ProductStock.Tag; SaveHeader writes it as the Unit of every body row.
            ProductStock.Text = SingleInteger("Select Quantity from Master_Product Where ID='" & Val(ProductTxt.Tag) & "'", False)
            ProductStock.Tag = SingleInteger("Select DefaultUnit from Master_Product Where ID='" & Val(ProductTxt.Tag) & "'", False)
            If Val(ProductTxt.Tag) <> 0 Then
                LT_Search_Click()
            End If
            If Val(FromLocation.Tag) <> 0 Then
                LoadData()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Used after opening a saved voucher, once ProductTxt.Tag and FromLocation.Tag have been read
    ''' from Rawmaterial_Body. It refills the stock fields and the source location name but not the
    ''' product name.
    ''' </summary>
    Public Sub LoadsearchPro()
        ProductStock.Text = SingleInteger("Select Quantity from Master_Product Where ID='" & Val(ProductTxt.Tag) & "'", False)
        ProductStock.Tag = SingleInteger("Select DefaultUnit from Master_Product Where ID='" & Val(ProductTxt.Tag) & "'", False)
        FromLocation.Text = SingleString("Select Name from Master_Location Where ID='" & Val(FromLocation.Tag) & "'")
        LocationStock.Text = SingleInteger("select Sum(Qty) from Stock_Location Where Product=" & Val(ProductTxt.Tag) & " And Location='" & Val(FromLocation.Tag) & "'", False)
    End Sub
    Private Sub LT_Search_Click()
        Dim SEARCHDIALOG = New SEARCHDIALOG
        SEARCHDIALOG.Tag = "LOCATION"
        If SEARCHDIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
            FromLocation.Text = SEARCHDIALOG.SEARCHTXT.Text
            FromLocation.Tag = SEARCHDIALOG.SEARCHTXT.Tag
            ' LocationStock is the product's stock at the source location; eRRORcHECK and
            ' Calculation both depend on it.
            LocationStock.Text = SingleInteger("select Sum(Qty) from Stock_Location Where Product=" & Val(ProductTxt.Tag) & " And Location='" & Val(FromLocation.Tag) & "'", False)
        End If
    End Sub
    Public Sub LoadData()
        Try
            PGrid.Rows.Clear()
            Dim DT As New DataTable()
            ' Returns one row per location except the source, with columns in this order: ID,
            ' Name, the product's summed stock there (0 when it has none), and the quantity
            ' already saved for this voucher at that location (0 for a new voucher).
            DT = Get_Datatable("select ID,Name,IsNull((Select Convert(Decimal(15,2),Sum(Qty)) from Stock_Location Where M.ID=Location And Product='" & Val(ProductTxt.Tag) & "' ),0) as Stock,IsNull((Select Convert(Decimal(15,2),Sum(Quantity)) from Production_Body Where Vno='" & LVNo.Text & "' And Location=M.ID),0) AS Qty  from Master_Location M Where ID<>'" & Val(FromLocation.Tag) & "'")
            For i As Integer = 0 To DT.Rows.Count - 1
                PGrid.Rows.Add()
                ' Puts the focus on the first row's Quantity cell, ready for entry.
                If i = 0 Then
                    PGrid.CurrentCell = PGrid.Rows(0).Cells(Quantity.Name)
                End If
                PGrid.Rows(i).Cells(LocationTo.Name).Tag = DT.Rows(i).Item(0)
                PGrid.Rows(i).Cells(LocationTo.Name).Value = DT.Rows(i).Item(1)
                PGrid.Rows(i).Cells(Stock.Name).Value = DT.Rows(i).Item(2)
                PGrid.Rows(i).Cells(Quantity.Name).Value = DT.Rows(i).Item(3)
                ' A saved quantity shows the voucher already exists, so SaveHeader will update its
                ' header instead of inserting a new one.
                If Val(PGrid.Rows(i).Cells(Quantity.Name).Value) <> 0 Then
                    Mode = "VIEW"
                End If
            Next
            ' This extra read-only row is the totals row; Calculation writes into it and
            ' SaveHeader's loop stops before it.
            PGrid.Rows.Add()
            PGrid.Rows(PGrid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
            PGrid.Rows(PGrid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Black
            PGrid.Rows(PGrid.Rows.Count - 1).ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs even when the query fails; Calculation's own Try absorbs the error if the grid is
        ' empty.
        Calculation()
    End Sub

    Public Function VNo_Load() As Integer


        Mode = "NEW"
        ' The next number is the Max of dbo.RemoveChar(VNo) over existing LT vouchers plus one, so
        ' a highest value of 7 gives "LT-8".
        LVNo.Text = "LT-" & SingleInteger("select Max(dbo.RemoveChar(VNo)) from production_Header Where VNo Like 'LT%'", False) + 1

    End Function
    Private Sub LocationTransfered_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call CLEAR()

    End Sub

    Private Sub LocationTransfered_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        RoundShape(CPanel, 48)
    End Sub
    ''' <summary>
    ''' Resets every input and empties the grid, then calls VNo_Load, which also puts Mode back to
    ''' "NEW" and assigns a fresh voucher number.
    ''' </summary>
    Public Sub CLEAR()

        ' Tag keeps MM/dd/yyyy for the SQL statements while Text shows dd/MM/yyyy; TDate_Click
        ' updates both together.
        TDate.Tag = Format(Date.Today, "MM/dd/yyyy")
        TDate.Text = Format(Date.Today, "dd/MM/yyyy")
        ProductTxt.Tag = "0"
        ProductTxt.Text = ""

        FromLocation.Tag = 0
        FromLocation.Text = ""

        LocationStock.Text = "0.00"
        ProductStock.Text = ""
        TQuantity.Text = ""
        PGrid.Rows.Clear()
        VNo_Load()

    End Sub
    Private Sub SaveBTN_Click(sender As Object, e As EventArgs) Handles SaveBTN.Click
        SaveHeader()
    End Sub
    ''' <summary>
    ''' Returns "" when the form is valid. A missing product or location stops the checks with one
    ''' message. The other three checks add up, each starting with a space, so a zero quantity with
    ''' a nonzero difference gives " Stock Differ,Adjust It Enter Quantity".
    ''' </summary>
    Public Function eRRORcHECK() As String
        Try
            Dim MSG As String = ""
            Dim str As String = ""
            If Val(ProductTxt.Tag) = 0 Then
                eRRORcHECK = "Invalid Product" : Exit Function
            End If
            If Val(FromLocation.Tag) = 0 Then
                eRRORcHECK = "Invalid Location" : Exit Function
            End If
            ' TQuantity is the grid total set by Calculation, so the sum sent to all destinations
            ' is compared with the source's stock.
            If Val(LocationStock.Text) < Val(TQuantity.Text) Then
                MSG += " In Sufficiant Stock In " & FromLocation.Text
            End If
            ' StockDifferent is nonzero when the location stocks do not add up to the product's
            ' overall stock; see Calculation.
            If Val(StockDifferent.Text) <> 0 Then
                MSG += " Stock Differ,Adjust It"
            End If
            If Val(TQuantity.Text) = 0 Then
                MSG += " Enter Quantity"
            End If
            eRRORcHECK = MSG
            Exit Function
        Catch ex As Exception
            eRRORcHECK = ex.Message : Exit Function
        End Try
    End Function

    Public Function SaveHeader() As Boolean
        Dim ErrorMsg As String = eRRORcHECK()
        If ErrorMsg <> "" Then
            MsgBox(ErrorMsg)
            Exit Function
        End If
        Dim str As String = ""
        Dim strRaw As String = ""
        Dim Resultbol As Boolean = False
        Dim Cmptime As String = Format(Now, "hh:mm tt")
        ' Deleting first lets a saved voucher be rewritten. In "VIEW" mode DeleteData keeps the
        ' header row, so the UPDATE below still has a row to change.
        DeleteData(Mode)
        If Mode = "NEW" Then
            ' The number is worked out again just before the insert, after the delete.
            Call VNo_Load()
            Resultbol = Cmd_Execute("INSERT INTO PRODUCTION_Header(VNo,Date,BillTime,Message)Values('" & LVNo.Text & "' ,'" & TDate.Tag & "' ,'" & Cmptime & "','LocationTransfer')")
        Else
            Resultbol = Cmd_Execute("UPDATE PRODUCTION_Header SET BillTime='" & Cmptime & "' Where VNo='" & LVNo.Text & "'")
        End If
        If Resultbol = True Then
            ' The source row stores TQuantity as both Quantity and UnitQty, the product's
            ' DefaultUnit as Unit, a fixed ID of 1 and the source location.
            strRaw = "INSERT INTO Rawmaterial_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location) VALUES ('" & LVNo.Text & "','" & Val(ProductTxt.Tag) & "','',NULL,'0','0' ,'0','0','" & Val(TQuantity.Text) & "','" & Val(TQuantity.Text) & "','" & Val(ProductStock.Tag) & "','0',Null," & 1 & ",'" & Val(FromLocation.Tag) & "')"
            If Cmd_Execute(strRaw) = False Then
                ' On failure, the rows already written under this number are removed; the header
                ' goes too unless Mode is "VIEW".
                DeleteData()
                MsgBox(LVNo.Text & " failed, please check the error")
                SaveHeader = False : Exit Function
            End If
            ' Runs to RowCount - 2 to skip the totals row. Every destination is inserted, even one
            ' with zero quantity, with IDs numbered 1, 2, 3 in grid order.
            For i As Integer = 0 To PGrid.RowCount - 2
                str = "INSERT INTO Production_Body  (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location) VALUES ('" & LVNo.Text & "','" & Val(ProductTxt.Tag) & "','',NULL,'0','0' ,'0','0','" & Val(PGrid.Rows(i).Cells(Quantity.Name).Value) & "','" & Val(PGrid.Rows(i).Cells(Quantity.Name).Value) & "','" & Val(ProductStock.Tag) & "','0',Null," & i + 1 & ",'" & Val(PGrid.Rows(i).Cells(LocationTo.Name).Tag) & "')"
                If Cmd_Execute(str) = False Then
                    DeleteData()
                    MsgBox(LVNo.Text & " failed, please check the error")
                    SaveHeader = False : Exit Function
                End If
            Next
            CLEAR()
        Else
            MsgBox(LVNo.Text & " failed, please check the error")
            SaveHeader = False : Exit Function
        End If
    End Function
    ''' <summary>
    ''' Deletes the header only when Mode is not "VIEW"; the two body tables are always cleared. The
    ''' result reflects only the last delete.
    ''' </summary>
    Public Function DeleteData(Optional VMODE As String = "") As Boolean
        DeleteData = False
        If Mode <> "VIEW" Then
            DeleteData = Cmd_Execute("Delete from PRODUCTION_Header where vno='" & LVNo.Text & "'")
        End If
        DeleteData = Cmd_Execute("Delete from PRODUCTION_body where vno='" & LVNo.Text & "'")
        DeleteData = Cmd_Execute("Delete from rawmaterial_body where vno='" & LVNo.Text & "'")
    End Function

    Private Sub TDate_Click(sender As Object, e As EventArgs) Handles TDate.Click
        ' Non-admin users cannot change the date when the general option
        ' SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER equals 1.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then
                Exit Sub
            End If
        End If
        Dim FRM = New frmOneDatesearch()
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
            TDate.Text = Format(FRM.MCalender.Value, "dd/MM/yyyy")
            TDate.Tag = Format(FRM.MCalender.Value, "MM/dd/yyyy")
        End If
    End Sub

    Private Sub PGrid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        Calculation()
    End Sub
    ''' <summary>
    ''' The last row gets the sums of Quantity and Stock over all other rows, and TQuantity takes
    ''' the Quantity total. For example, a product stock of 100, destination stocks summing to 60
    ''' and a source stock of 40 give StockDifferent 100 - 60 - 40 = 0. Any error, such as an empty
    ''' grid, is ignored.
    ''' </summary>
    Public Sub Calculation()
        Try
            PGrid.Rows(PGrid.Rows.Count - 1).Cells(Quantity.Name).Value = 0
            PGrid.Rows(PGrid.Rows.Count - 1).Cells(Stock.Name).Value = 0
            For i As Integer = 0 To PGrid.Rows.Count - 2
                PGrid.Rows(PGrid.Rows.Count - 1).Cells(Quantity.Name).Value += Val(PGrid.Rows(i).Cells(Quantity.Name).Value)
                PGrid.Rows(PGrid.Rows.Count - 1).Cells(Stock.Name).Value += Val(PGrid.Rows(i).Cells(Stock.Name).Value)
            Next
            TQuantity.Text = PGrid.Rows(PGrid.Rows.Count - 1).Cells(Quantity.Name).Value
            StockDifferent.Text = Val(ProductStock.Text) - Val(PGrid.Rows(PGrid.Rows.Count - 1).Cells(Stock.Name).Value) - Val(LocationStock.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens a saved voucher: the search lists PRODUCTION_HEADER rows with TDate's date and an LT
    ''' number.
    ''' </summary>
    Private Sub LVNo_Click(sender As Object, e As EventArgs) Handles LVNo.Click
        Try
            Using SEARCHDIALOG = New SEARCHDIALOG
                SEARCHDIALOG.Table_Name = "PRODUCTION_HEADER"
                SEARCHDIALOG.Tag = "INVOICE"
                Dim STR As String = ""
                If Text = "Location Transfer" Then
                    STR = " and vno like 'LT%'"
                End If
                SEARCHDIALOG.AccessibleDescription = " AND DATE='" & TDate.Tag & "' and vno like 'LT%'"
                If SEARCHDIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' CLEAR assigns a new number first. The chosen number replaces it only when
                    ' its Rawmaterial_Body row gives a product, then LoadsearchPro and LoadData
                    ' refill the form and LoadData sets Mode.
                    CLEAR()
                    ' Single quotes in the chosen number are doubled so the SQL literal stays
                    ' intact.
                    ProductTxt.Tag = SingleInteger("Select Product from Rawmaterial_Body Where VNo='" & Replace(SEARCHDIALOG.SEARCHTXT.Text, "'", "''") & "'", False)
                    If Val(ProductTxt.Tag) <> 0 Then
                        LVNo.Text = SEARCHDIALOG.SEARCHTXT.Text
                    End If
                    FromLocation.Tag = SingleInteger("Select Location from Rawmaterial_Body Where VNo='" & Replace(SEARCHDIALOG.SEARCHTXT.Text, "'", "''") & "'", False)
                    LoadsearchPro()
                    LoadData()
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DeleteBTN_Click(sender As Object, e As EventArgs) Handles DeleteBTN.Click
        Dim result As Boolean = False
        Using frm = New PASSWORDFORM
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Deletion goes ahead only when the entered password matches an ADMIN or MANAGER
                ' user; otherwise it exits without a message.
                If 0 = General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & Replace(frm.TextBox1.Text, "'", "''") & "'", False) Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            If MsgBox("Confirm To Delete This " & LVNo.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' result holds only the header delete's outcome, and the form is cleared only when
                ' that returns True.
                result = General_Class.Cmd_Execute("Delete From Rawmaterial_Body Where VNo='" & LVNo.Text & "'")
                result = General_Class.Cmd_Execute("Delete From Production_Body Where VNo='" & LVNo.Text & "'")
                result = General_Class.Cmd_Execute("Delete From Production_Header Where VNo='" & LVNo.Text & "'")
                If result = True Then
                    BTNNew_Click(sender, e)
                End If
            End If
        End Using
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        CLEAR()
    End Sub
End Class
