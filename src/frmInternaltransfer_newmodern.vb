''' <summary>
''' Records an internal stock transfer voucher. Batches with stock are scanned into the grid, and
''' each row keeps its own source location. On save, the voucher is written as one Production_Header
''' row of Type 'InternalTransfer', plus Rawmaterial_Body rows for the source side and
''' Production_Body rows that all use the destination chosen in SLocation. Shared form state is held
''' in a few fields: ID_V (0 means the voucher is not stored yet), Mode ('NEW' or 'VIEW'), DateValue
''' (the yyyy-MM-dd date used in SQL) and UserLocation. Clear resets this state and draws the next
''' IT- number through Gen_Query, while LoadData refills it from a voucher picked in search. A save
''' runs Save_Header, then ErrorCheck, then SaveHeader, and a successful save ends in Clear via
''' BTNNew_Click.
''' </summary>
Public Class frmInternaltransfer_newmodern
    ''' <summary>
    ''' Production_Header ID of the voucher that was loaded or just inserted; 0 makes SaveHeader
    ''' insert a new header instead of updating.
    ''' </summary>
    Dim ID_V As Integer = 0
    ''' <summary>
    ''' Location of the logged-in user, read in LoadDisplay. When nonzero, ScanItems only finds
    ''' stock at this location and LoadSection leaves it out of the destination list.
    ''' </summary>
    Dim UserLocation As Integer = 0
    ''' <summary>
    ''' Rebuilds the grid from the stored Rawmaterial_Body rows of voucher vno, taking the header
    ''' fields from the first row. If the voucher has no body rows, neither the grid nor the header
    ''' is filled. Any exception clears the form and shows the message.
    ''' </summary>
    Public Sub LoadData(ByVal vno As String)
        Try
            Pgrid.Rows.Clear()
            ' Doubling single quotes keeps vno inside its quoted SQL literal, e.g. O'1 becomes
            ' O''1.
            vno = vno.Replace("'", "''")

            Dim dt As DataTable
            ' Stock is the batch's current balance, receipts minus issues in Stockledger, with no
            ' location filter. The source company and location come from Production_Header, and
            ' each row's own Location comes from the body. Ordering by ID restores the grid order,
            ' because SaveHeader stores ID as row position plus one.
            dt = Get_Datatable("Select VNo,Product,IsNull((select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger  Where Batchno=mp.Batchno),0) as Stock ,(Select Date from Production_Header where vno=mp.vno ) as Date,(Select Location from Production_Header where vno=mp.vno ) as SLocation,(Select Name from Master_Location Where ID=(Select Location from Production_Header where vno=mp.vno )) as SLocationName,IsNull((Select Message from Production_Header where vno=mp.vno ),'') as Message, (Select Name from Master_Product where id=mp.Product ) as ProductName,BatchNo as BatchID,(Select BatchNo from Master_BatchList where id=mp.BatchNo ) as BatchNo,(Select (Select Name from Master_Unit Where ID=mpl.Unit ) From Master_Pricelist mpl where ID=mp.Unit ) as UnitName,Unit,UnitQty ,SalesRate,PurchaseRate,NetAmount,Quantity,IsNull(Location,0) as Location,IsNull((Select Name from Master_Location Where Mp.Location=ID),0) as LocationName,(Select Name from Master_Company where ID=mp.Company) as RCompany,IsNull(Company,0) as RCompanyTag,isnull((Select Name from Master_Company Where ID=(Select Company from Production_Header where vno=mp.vno )),'') as SCompany,(Select Company from Production_Header where vno=mp.vno ) as SCompanytag  from Rawmaterial_Body mp where VNo ='" & vno & "' Order by ID ")
            For i As Integer = 0 To dt.Rows.Count - 1
                ' VIEW is set only when at least one body row exists.
                Mode = "VIEW"
                If i = 0 Then
                    ' A nonzero ID_V makes the next save update this voucher in place.
                    ID_V = SingleInteger("Select ID from Production_Header Where VNo='" & vno & "'", False)
                    ' The date is kept twice: dd/MM/yyyy for display and yyyy-MM-dd in DateValue
                    ' for SQL.
                    TDate.Text = Format(CDate(dt.Rows(0)("Date")), "dd/MM/yyyy")
                    DateValue = Format(CDate(dt.Rows(0)("Date")), "yyyy-MM-dd")
                    TInvoice.Text = dt.Rows(0)("vno")

                    SCompany.Tag = dt.Rows(i)("SCompanyTag")
                    SCompany.Text = dt.Rows(i)("SCompany")
                    ' LoadSection must run after SCompany.Text is set, because it lists that
                    ' company's locations and blanks SLocation.Text. SLocation is filled
                    ' afterwards so that blanking does not wipe it.
                    LoadSection()
                    SLocation.Tag = dt.Rows(i)("sLocation")
                    SLocation.Text = dt.Rows(i)("sLocationName")
                End If

                ' The grid was cleared at the start, so the row just added has index i.
                Pgrid.Rows.Add()

                Pgrid.Rows(i).Cells(MProduct.Name).Tag = dt.Rows(i)("Product")
                Pgrid.Rows(i).Cells(MProduct.Name).Value = dt.Rows(i)("ProductName")

                Pgrid.Rows(i).Cells(MBatchNo.Name).Tag = dt.Rows(i)("BatchID")
                Pgrid.Rows(i).Cells(MBatchNo.Name).Value = dt.Rows(i)("BatchNo")

                ' A row saved without a batch shows as BASE; SaveHeader turns BASE back into a SQL
                ' Null.
                If IsDBNull(Pgrid.Rows(i).Cells(MBatchNo.Name).Tag) Then

                    Pgrid.Rows(i).Cells(MBatchNo.Name).Value = "BASE"
                End If

                Pgrid.Rows(i).Cells(MLocation.Name).Tag = dt.Rows(i)("Location")
                Pgrid.Rows(i).Cells(MLocation.Name).Value = dt.Rows(i)("LocationName")
                Pgrid.Rows(i).Cells(Company.Name).Value = dt.Rows(i)("RCompany")
                Pgrid.Rows(i).Cells(Company.Name).Tag = dt.Rows(i)("RCompanyTag")

                Pgrid.Rows(i).Cells(MLocation.Name).Value = dt.Rows(i)("LocationName")
                Pgrid.Rows(i).Cells(MUnit.Name).Value = dt.Rows(i)("UnitName")
                Pgrid.Rows(i).Cells(MUnit.Name).Tag = dt.Rows(i)("Unit")
                ' Val turns the database value into a number, and rounding keeps two decimals,
                ' e.g. 12.3456 shows as 12.35.
                Pgrid.Rows(i).Cells(MQty.Name).Value = Math.Round(Val(dt.Rows(i)("Quantity")), 2)
                Pgrid.Rows(i).Cells(MStock.Name).Value = Math.Round(Val(dt.Rows(i)("Stock")), 2)
            Next

        Catch ex As Exception
            Clear()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With Ctrl held: T changes the date, S saves, P saves and prints, H opens search, D deletes
    ''' and N starts a new voucher. CtrlKeyDown reads the live keyboard state rather than e.Control.
    ''' </summary>
    Private Sub frmInternaltransfer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.T Then
                TDate_Click(sender, e)
            End If
            If e.KeyCode = Keys.S Then
                Save_Header("", sender, e)
            End If
            If e.KeyCode = Keys.P Then
                Save_Header("Print", sender, e)
            End If
            If e.KeyCode = Keys.H Then
                BTNSearch_Click(sender, e)
            End If
            If e.KeyCode = Keys.D Then
                BTNDelete_Click(sender, e)
            End If

            If e.KeyCode = Keys.N Then
                BTNNew_Click(sender, e)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Fills the company list, reads the user's location and resets the form.
    ''' </summary>
    Private Sub frmSTOCKTally_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadDisplay()
    End Sub
    ''' <summary>
    ''' Sums the MQty column into A_Qty; Val makes empty or non-numeric cells count as 0, e.g. rows
    ''' of 2.5 and 4 give 6.5.
    ''' </summary>
    Public Sub Cal()
        Try
            A_Qty.Text = 0

            For i As Integer = 0 To Pgrid.Rows.Count - 1

                A_Qty.Text = Val(A_Qty.Text) + Val(Pgrid.Rows(i).Cells(MQty.Name).Value)

            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BTN_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Add.Click

        ScanItems()
    End Sub

    Private Sub TCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ScanItems()
        End If
    End Sub
    ''' <summary>
    ''' Looks up positive stock for the typed batch number or numbers and appends one grid row per
    ''' batch, product and location found.
    ''' </summary>
    Sub ScanItems()
        ' Invalid only shows a message when no destination is chosen; the scan continues
        ' regardless.
        Invalid()
        Dim Autho As String = ""
        Dim DT As New DataTable
        If TCode.Text = "" Then
            Exit Sub
        End If
        Dim code As String
        ' Codes wrapped in $ are cut down to one part: "$B123$" keeps the text after the first $
        ' ("B123"), while "B123$X" keeps the text before it ("B123").
        If TCode.Text.ToString().Contains("$") Then
            Try
                Dim s As String
                s = TCode.Text.ToString()
                If s.StartsWith("$") Then
                    TCode.Text = TCode.Text.ToString().Split("$")(1)
                Else
                    TCode.Text = TCode.Text.ToString().Split("$")(0)
                End If
            Catch ex As Exception

            End Try

        End If
        ' Replacing each comma with ',' turns "B1,B2" into B1','B2, so the IN('...') below matches
        ' each listed batch.
        code = TCode.Text.Replace("'", "''").Replace(",", "','")
        Dim Cond As String = ""

        ' Limits the stock search to the user's own location.
        If UserLocation <> 0 Then
            Cond = " And Location='" & UserLocation & "'"
        End If

        ' Groups the current company's Stockledger by batch, product and location and keeps only
        ' groups with a positive balance. A batch held at two locations yields two rows, e.g. 5 at
        ' one and 3 at another.
        DT = Get_Datatable("Select Location as ID,(Select Name from Master_Company where ID=(Select Company from Master_Location Where M.Location=ID)) as Company,(Select Name from Master_Location Where M.Location=ID) as Location,(Select Batchno from Master_batchlist where M.Batchno=ID) as Batchno,Batchno as batch,(Select Name from Master_Unit where ID= (Select Unit from Master_Pricelist where ID=(Select Defaultunit from Master_Product  where M.Product =ID))) as Unit,(Select Defaultunit from Master_Product  where M.Product =ID) as UnitID,(Select Name from Master_Product  where M.Product =ID) as Productname,Product,IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger M Where Company  ='" & Val(MAINFORM.CompanyName.Tag) & "' " & Cond & " And (Select Batchno from Master_batchlist where M.Batchno=ID) in('" & code & "') Group By Batchno,Product,Location  Having (IsNull(sum(receipt),0)-IsNull(sum(Issued ),0))>0")
        If DT.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Only the first result's batch number is checked against the grid. If it is already
        ' there, the whole scan is dropped and TCode keeps its text.
        For i = 0 To Pgrid.RowCount - 1
            If Pgrid.Rows(i).Cells(MBatchNo.Name).Value = DT.Rows(0)("batchno") Then

                Exit Sub
            End If
        Next
        Dim k As Integer
        ' k starts at the current row count so that the new rows are written after the existing
        ' ones.
        k = Pgrid.Rows.Count()
        For j = 0 To DT.Rows.Count - 1
            Pgrid.Rows.Add()
            Pgrid.Rows(k).Cells(MLocation.Name).Value = DT.Rows(j)("Location")
            Pgrid.Rows(k).Cells(MLocation.Name).Tag = DT.Rows(j)("ID")
            Pgrid.Rows(k).Cells(MProduct.Name).Tag = DT.Rows(j)("Product")
            Pgrid.Rows(k).Cells(MProduct.Name).Value = DT.Rows(j)("Productname")
            Pgrid.Rows(k).Cells(MBatchNo.Name).Tag = DT.Rows(j)("batch")
            Pgrid.Rows(k).Cells(MBatchNo.Name).Value = DT.Rows(j)("batchno")
            Pgrid.Rows(k).Cells(MStock.Name).Value = DT.Rows(j)("Stock")
            Pgrid.Rows(k).Cells(Company.Name).Value = DT.Rows(j)("Company")
            Pgrid.Rows(k).Cells(MUnit.Name).Value = DT.Rows(j)("Unit")
            Pgrid.Rows(k).Cells(MUnit.Name).Tag = DT.Rows(j)("UnitID")
            k = k + 1
        Next
        ' Reached only when rows were added; clears the code box for the next scan.
        TCode.Text = ""
        TCode.Focus()
    End Sub
    Private Sub BTNSECTION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Loads every Master_Company name into SCompany and reads the user's location. Lookup errors
    ''' are swallowed, but Clear still runs.
    ''' </summary>
    Public Sub LoadDisplay()
        Try
            SCompany.Properties.Items.Clear()
            Dim DT As New DataTable
            DT = Get_Datatable("Select Name From Master_Company")
            For i = 0 To DT.Rows.Count - 1
                Dim TNod1 As New TreeNode
                SCompany.Properties.Items.Add(DT.Rows(i).Item(0))
            Next

            ' A user with location 0 gets no location filtering in ScanItems or LoadSection.
            UserLocation = SingleInteger("Select Location from Master_User Where Id='" & Val(MAINFORM.Username.Tag) & "'", False)
        Catch ex As Exception

        End Try

        Clear()
    End Sub
    ''' <summary>
    ''' Lists the locations of the company named in SCompany as destinations. Because the user's own
    ''' location is left out, it is never offered as a destination.
    ''' </summary>
    Public Sub LoadSection()
        Try

            ' Blanking the text forces a fresh destination choice whenever the company changes.
            SLocation.Text = ""

            SLocation.Properties.Items.Clear()
            Dim DT As New DataTable
            Dim Cond As String = ""
            If UserLocation <> 0 Then
                Cond = " and Id<>'" & UserLocation & "'"
            End If
            DT = Get_Datatable("Select Name From Master_Location Where Company in (Select ID From Master_Company where name='" & SCompany.Text.Replace("'", "''") & "') " & Cond)
            For i = 0 To DT.Rows.Count - 1
                Dim TNod1 As New TreeNode
                SLocation.Properties.Items.Add(DT.Rows(i).Item(0))
            Next
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Changing the company rebuilds the destination list.
    ''' </summary>
    Private Sub SSection_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SCompany.SelectedIndexChanged
        LoadSection()
        LoadDisData()
    End Sub
    Public Sub LoadDisData()

    End Sub
    Private Sub SLocation_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SLocation.SelectedIndexChanged

    End Sub
    Private Sub BTNCOUNTER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New MASTER_LOCATION
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    ''' <summary>
    ''' Writes the header and then both body sets, returning True only when every statement
    ''' succeeded. ID_V decides between insert and update.
    ''' </summary>
    Function SaveHeader() As Boolean
        Dim query As String = ""
        Dim action As String = ""
        Dim Save As Boolean = False
        Dim Time As String = Format(Now, "hh:mm tt")
        If ID_V = 0 Then ' NEW SAVE
            ' The number is drawn again right before the insert, so a number taken by another save
            ' since the form was cleared is replaced.
            Gen_Query()
            ' The header's Location is the destination id that ErrorCheck put in SLocation.Tag;
            ' Company is the main form's company.
            Save = Cmd_Execute("INSERT INTO PRODUCTION_Header(VNo,Date,BillTime,Message,Location,Type,Company) Select '" & TInvoice.Text & "' ,'" & DateValue & "' ,'" & Time & "','' as Message,'" & SLocation.Tag & "','InternalTransfer','" & Val(MAINFORM.CompanyName.Tag) & "' ")
            ' Storing ID_V right away means a later save from the same form updates this header
            ' instead of inserting a second one.
            ID_V = SingleInteger("Select ID from Production_Header where vno= '" & TInvoice.Text & "'", False)

            If Save = False Then
                MsgBox(TInvoice.Text & " storing failed, please check the error")
                Return False
            End If
            action = "insert"
        Else
            Dim a As String = ""
            ' An update rewrites the header and then deletes both body sets, so the loops below
            ' replace the stored rows rather than merging with them.
            Save = Cmd_Execute("UPDATE PRODUCTION_Header SET Date='" & DateValue & "',Message='',Location='" & SLocation.Tag & "' Where VNo='" & TInvoice.Text & "'")
            If Save = True Then
                Cmd_Execute("delete from Rawmaterial_body where vno='" & TInvoice.Text & "'")
                Cmd_Execute("delete from Production_body where vno='" & TInvoice.Text & "'")
            End If
            action = "update"
        End If
        If Save = True Then
            For i As Integer = 0 To Pgrid.RowCount - 1

                ' BASE rows have no batch id. Setting the Tag to the text Null puts an unquoted
                ' SQL Null into the insert, because BatchNo is concatenated without quotes.
                If Pgrid.Rows(i).Cells(MBatchNo.Name).Value.ToString.ToLower = "base" Then
                    Pgrid.Rows(i).Cells(MBatchNo.Name).Tag = "Null"
                End If
                ' Source-side row: Location is the row's own location tag, and the company is
                ' looked up from it. Quantity is stored as a number via Val and UnitQty as the raw
                ' text. ID is the position, e.g. the third row gets ID 3.
                query = "INSERT INTO rawmaterial_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location,company) Select '" & TInvoice.Text & "','" & Pgrid.Rows(i).Cells(MProduct.Name).Tag & "',''," & Pgrid.Rows(i).Cells(MBatchNo.Name).Tag & ",0 as Salesvalue,'0' ,0 as Purchase,'0','" & Val(Pgrid.Rows(i).Cells(MQty.Name).Value) & "','" & Convert.ToString(Pgrid.Rows(i).Cells(MQty.Name).Value).Replace("'", "''") & "','" & Pgrid.Rows(i).Cells(MUnit.Name).Tag & "',0 as Netamount,Null," & i + 1 & "," & Pgrid.Rows(i).Cells(MLocation.Name).Tag & ",(Select Company from Master_Location Where ID=" & Val(Pgrid.Rows(i).Cells(MLocation.Name).Tag) & ")  "
                If Cmd_Execute(query) = False Then
                    ' If any row fails, the voucher's body rows are deleted, along with the header
                    ' only when this call inserted it, and False is returned.
                    If action = "insert" Then Save = Cmd_Execute("Delete from PRODUCTION_Header where vno='" & TInvoice.Text & "'")
                    Save = Cmd_Execute("Delete from PRODUCTION_body where vno='" & TInvoice.Text & "'")
                    Save = Cmd_Execute("Delete from rawmaterial_body where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text & " failed, please check the error")
                    Return False
                End If
            Next

            ' Destination-side rows repeat the same items, but every row uses SLocation.Tag and
            ' that location's company.
            For i As Integer = 0 To Pgrid.Rows.Count - 1
                If Pgrid.Rows(i).Cells(MBatchNo.Name).Value.ToString.ToLower = "base" Then
                    Pgrid.Rows(i).Cells(MBatchNo.Name).Tag = "Null"
                End If
                query = "INSERT INTO PRODUCTION_body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location,Company) Select '" & TInvoice.Text & "','" & Pgrid.Rows(i).Cells(MProduct.Name).Tag & "',''," & Pgrid.Rows(i).Cells(MBatchNo.Name).Tag & ",0 as Salesvalue,'0' ,0 as Purchase,'0','" & Val(Pgrid.Rows(i).Cells(MQty.Name).Value) & "','" & Convert.ToString(Pgrid.Rows(i).Cells(MQty.Name).Value).Replace("'", "''") & "','" & Pgrid.Rows(i).Cells(MUnit.Name).Tag & "',0 as Netamount,Null," & i + 1 & "," & Val(SLocation.Tag) & ",(Select Company from Master_Location Where ID=" & Val(SLocation.Tag) & ") "
                If Cmd_Execute(query) = False Then
                    If action = "insert" Then Save = Cmd_Execute("Delete from PRODUCTION_Header where vno='" & TInvoice.Text & "'")
                    Save = Cmd_Execute("Delete from PRODUCTION_body where vno='" & TInvoice.Text & "'")
                    Save = Cmd_Execute("Delete from rawmaterial_body where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text & " failed, please check the error")
                    Return False
                End If
            Next


            If Save = True Then
                Return True
            Else
                MsgBox(TInvoice.Text & " failed, please check the error")
                Return False
            End If
        Else
            MsgBox(TInvoice.Text & " failed, please check the error")
            Return False
        End If
    End Function
    ''' <summary>
    ''' Builds the next voucher number by stripping IT- from existing IT- numbers, taking the
    ''' numeric maximum and adding one, e.g. IT-41 as the highest gives IT-42. Errors leave TInvoice
    ''' unchanged.
    ''' </summary>
    Sub Gen_Query()
        Try
            TInvoice.Text = "IT-" & SingleInteger("Select max(Convert(Decimal(15,0),replace(Vno,'IT-',''))) from Production_Header" & " " & " Where VNo Like 'IT-%'", False) + 1
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Validates before saving and writes the first failure reason to lstatus. Returns False at the
    ''' first failing check.
    ''' </summary>
    Function ErrorCheck() As Boolean
        Try
            ' The destination id is resolved from the typed or selected name on every save, and a
            ' name with no matching id is rejected by the 0 check below.
            SLocation.Tag = SingleInteger("Select id from MasteR_Location where Name='" & SLocation.Text.Replace("'", "''") & "'", False)
            lstatus.Text = ""

            If Val(SLocation.Tag) = 0 Then
                lstatus.Text = " Select Location"

                Return False
            End If
            For i As Integer = 0 To Pgrid.RowCount - 1

                If Val(Pgrid.Rows(i).Cells(MLocation.Name).Tag) = 0 Then
                    lstatus.Text = "error location"

                    Return False
                End If
                ' Compares the entered quantity with the stock captured when the row was added,
                ' e.g. 12 against 10 fails.
                If Pgrid.Rows(i).Cells(MQty.Name).Value > Pgrid.Rows(i).Cells(MStock.Name).Value Then
                    lstatus.Text = " Transfer qty greater than stock"
                    Return False
                End If

                ' Zero or negative quantities are rejected.
                If Pgrid.Rows(i).Cells(MQty.Name).Value <= 0 Then
                    lstatus.Text = " Transfer qty IS ZERO"
                    Return False
                End If
            Next

            Return True
        Catch ex As Exception
            lstatus.Text = ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Validates and saves the voucher. PrintStr "Print" also queues the voucher for printing after
    ''' a successful save. sender must expose Name, which both the buttons and the form do.
    ''' </summary>
    Sub Save_Header(ByVal PrintStr As String, ByVal sender As Object, ByVal e As Object)
        If Mode = "NEW" Then
            ' In NEW mode a fresh number is drawn before validation and save.
            Gen_Query()
        End If
        If ErrorCheck() = False Then
            Exit Sub
        End If
        Dim sender_str1 As String = sender.Name.ToString.ToUpper.Replace("BTN", "")
        If SaveHeader() = True Then
            MsgBox("Production" & vbNewLine & "Job " & TInvoice.Text & " Created")
            If PrintStr = "Print" Then
                Set_PrintInfo("Internaltransfer", TInvoice.Text, False, "", 0, "")
            End If
            ' A successful save resets the form for the next voucher.
            BTNNew_Click(sender, e)
        End If
    End Sub

    Private Sub BTNSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        Save_Header("", sender, e)
    End Sub
    Private Sub BTNPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNPrint.Click
        Save_Header("Print", sender, e)
    End Sub
    ''' <summary>
    ''' Needs an ADMIN password. The search is limited to InternalTransfer vouchers on the current
    ''' DateValue, and the chosen voucher is loaded through LoadData.
    ''' </summary>
    Private Sub BTNSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSearch.Click
        Dim Ok As Boolean = False
        Using passform As New PASSWORDFORM()
            If passform.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & passform.TextBox1.Text.Replace("'", "''") & "'", False) Then
                    Using f As New frmSearchdialog
                        f.Table_Name = "PRODUCTION_HEADER"
                        f.Tag = "PRODUCTION_HEADER"
                        ' Passes an extra condition string to the search dialog, built from the
                        ' voucher type and the form's date.
                        f.AccessibleDescription = " And Type='InternalTransfer' AND DATE='" & DateValue & "'"
                        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            LoadData(f.SEARCHTXT.Text)
                        End If
                    End Using
                End If
            End If
        End Using

    End Sub
    ''' <summary>
    ''' Puts the form in NEW mode with a fresh number, an empty grid, today's date and ID_V 0, so
    ''' the next save inserts. SCompany and SLocation are left as they are.
    ''' </summary>
    Sub Clear()
        Mode = "NEW"
        Gen_Query()
        Pgrid.Rows.Clear()

        TDate.Text = Format(Now.Date, "dd/MM/yyyy")
        DateValue = Format(Now.Date, "yyyy-MM-dd")

        A_Qty.Text = "0.00"

        ID_V = 0

    End Sub
    Dim DateValue As String = ""
    Dim Mode As String = ""
    Private Sub BTNNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNNew.Click
        Clear()
    End Sub
    ''' <summary>
    ''' Needs an ADMIN or MANAGER password and a confirmation. Both body sets are deleted before the
    ''' header, and only the header delete's result decides whether the form is reset.
    ''' </summary>
    Private Sub BTNDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDelete.Click
        Dim ok As Boolean = False
        Using passform As New PASSWORDFORM()
            If passform.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & passform.TextBox1.Text.Replace("'", "''") & "'", False) Then
                    If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ok = Cmd_Execute("Delete From Rawmaterial_Body Where VNo='" & TInvoice.Text & "'")
                        ok = Cmd_Execute("Delete From Production_Body Where VNo='" & TInvoice.Text & "'")
                        ok = Cmd_Execute("Delete From Production_Header Where VNo='" & TInvoice.Text & "'")
                        If ok = True Then
                            BTNNew_Click(sender, e)
                        End If
                    End If
                End If
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Warns when no destination location is chosen, without blocking the caller.
    ''' </summary>
    Public Sub Invalid()
        Try

            If SLocation.Text = "" Then
                Cus_Msg_Box("Location", "Please Select Location", False, "", "OK")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Picks a batch from the search dialog and scans it straight into the grid.
    ''' </summary>
    Private Sub TCode_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TCode.ButtonClick
        Invalid()
        Using f As New frmSearchdialog
            f.Tag = "BATCHINFO"
            f.Text = "Batch"
            f.Searchfrom = "SALES"
            f.TABLENAME = "BATCHINFO"
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TCode.Text = f.SEARCHTXT.Text
                TCode.Tag = f.SEARCHTXT.Tag
                ScanItems()
            End If
        End Using

    End Sub
    ''' <summary>
    ''' Removes the current grid row; with no current row, the exception is swallowed.
    ''' </summary>
    Private Sub BTN_Show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Show.Click
        Try
            Pgrid.Rows.RemoveAt(Pgrid.CurrentRow.Index)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Non-admin users cannot change the date when that general option equals 1. The box shows
    ''' dd-MM-yyyy here, while DateValue holds the form that gets saved.
    ''' </summary>
    Private Sub TDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDate.Click, Label2.Click
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then
                Exit Sub
            End If
        End If
        Using F As New DATESEARCH
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                TDate.Text = Format(F.MCalender.SelectionStart.Date, "dd-MM-yyyy")
                DateValue = Format(F.MCalender.SelectionStart.Date, "yyyy-MM-dd")
            End If

        End Using
    End Sub
    ''' <summary>
    ''' Numbers the row headers from 1 and also labels the placeholder new row.
    ''' </summary>
    Private Sub Pgrid_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles Pgrid.RowsAdded

        Pgrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString()

        If Pgrid.Rows.Count > 1 Then
            Try
                Pgrid.Rows(Pgrid.NewRowIndex).HeaderCell.Value = (Pgrid.NewRowIndex + 1).ToString()
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' After a removal, all headers are renumbered so they stay 1 to n.
    ''' </summary>
    Private Sub Pgrid_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles Pgrid.RowsRemoved
        Try
            For i As Integer = 0 To Pgrid.Rows.Count - 1
                Pgrid.Rows(i).HeaderCell.Value = (i + 1).ToString()
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
