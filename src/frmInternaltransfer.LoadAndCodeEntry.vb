' Loads a saved internal transfer voucher into the product grid, and routes keyboard shortcuts and
' typed codes to the form's other handlers. LoadData works out the source location id, then runs
' one query over Rawmaterial_Body whose correlated subqueries supply stock, header and name
' fields. It fills the header controls from the first row, adds one grid row per body row, and
' then calls Calcul. The key handlers map Ctrl combinations and F5 to save, print, search, delete,
' new and add, while Enter in TCode and the Add button pass codes to ScanItems.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository


Partial Public Class frmInternaltransfer
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents Label2 As System.Windows.Forms.Label


    ''' <summary>
    ''' Rebuilds the form from the voucher number vno, replacing any rows already in the grid.
    ''' </summary>
    Public Sub LoadData(ByVal vno As String)
        Try
            ' Both the grid and PGrid_UP_Deleted are emptied first, so the Rows(i) indexing below
            ' matches the row just added.
            Pgrid.Rows.Clear()
            PGrid_UP_Deleted.Clear()

            ' The location id is taken from the name shown before loading, because the TLStock
            ' subquery uses SLocation.Tag; single quotes are doubled for the SQL literal.
            SLocation.Tag = General_Class.SingleInteger("Select id from MasteR_Location where Name='" & SLocation.Text.Replace("'", "''") & "'", False)

            ' Stock is receipts minus issues at the row's own location, and TLStock is the same at
            ' SLocation.Tag; each filters by batch when BatchNo is set and by product otherwise.
            ' For example, 10 received and 4 issued gives 6, and no ledger rows gives 0.
            Dim dt As DataTable = General_Class.Get_Datatable("Select VNo,Product,case when mp.batchno is not null then IsNull((select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger  Where Batchno=mp.Batchno AND Mp.Location=Location),0) else IsNull((select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger  Where product=mp.product  AND Mp.Location=Location),0) end as Stock ,case when mp.batchno is not null then IsNull((select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger  Where Batchno=mp.Batchno  and Location='" & Val(SLocation.Tag) & "'),0) else IsNull((select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger  Where product=mp.product  AND Location='" & Val(SLocation.Tag) & "'),0) end as TLStock ,(Select Date from Production_Header where vno=mp.vno ) as Date,(Select Location from Production_Header where vno=mp.vno ) as SLocation,(Select Name from Master_Location Where ID=(Select Location from Production_Header where vno=mp.vno )) as SLocationName,IsNull((Select Message from Production_Header where vno=mp.vno ),'') as Message, (Select Name from Master_Product where id=mp.Product ) as ProductName,(Select Barcode from Master_Product where id=mp.Product ) as Code,BatchNo as BatchID,(Select BatchNo from Master_BatchList where id=mp.BatchNo ) as BatchNo,(Select (Select Name from Master_Unit Where ID=mpl.Unit ) From Master_Pricelist mpl where ID=mp.Unit ) as UnitName,Unit,UnitQty ,SalesRate,PurchaseRate,NetAmount,Quantity,IsNull(Location,0) as Location,IsNull((Select Name from Master_Location Where Mp.Location=ID),0) as LocationName,(Select Name from Master_Company where ID=mp.Company) as RCompany,IsNull(Company,0) as RCompanyTag,isnull((Select Name from Master_Company Where ID=(Select Company from Production_Header where vno=mp.vno )),'') as SCompany,(Select Company from Production_Header where vno=mp.vno ) as SCompanytag  from Rawmaterial_Body mp where VNo ='" & vno.Replace("'", "''") & "' Order by IDv")

            For i As Integer = 0 To dt.Rows.Count - 1
                ' Mode becomes VIEW only when the voucher has at least one body row; with no rows,
                ' the grid stays empty and Mode is unchanged.
                Mode = "VIEW"
                If i = 0 Then
                    ' Header fields are set once, from the first row, because every row repeats
                    ' the same header subquery values.
                    ID_V = General_Class.SingleInteger("Select ID from Production_Header Where VNo='" & vno.Replace("'", "''") & "'", False)

                    ' The date is kept in two forms: day/month/year for display and year-month-day
                    ' in DateValue.
                    Me.TDate.Text = Format(CDate(dt.Rows(0).Item("Date")), "dd/MM/yyyy")
                    Me.DateValue = Format(CDate(dt.Rows(0).Item("Date")), "yyyy-MM-dd")

                    Me.TInvoice.Text = dt.Rows(0).Item("vno")
                    Me.SCompany.Tag = dt.Rows(i).Item("SCompanyTag")
                    Me.SCompany.Text = dt.Rows(i).Item("SCompany")
                    ' LoadSection runs after the sender company is set and before SLocation is
                    ' overwritten with the header's location.
                    Call LoadSection()
                    Me.SLocation.Tag = dt.Rows(i).Item("sLocation")
                    Me.SLocation.Text = dt.Rows(i).Item("sLocationName")

                End If
                Pgrid.Rows.Add()
                Pgrid.Rows(i).Cells(MProduct.Name).Tag = dt.Rows(i).Item("Product")
                Pgrid.Rows(i).Cells(MProduct.Name).Tag = dt.Rows(i).Item("Product")
                Pgrid.Rows(i).Cells(MProduct.Name).Value = dt.Rows(i).Item("ProductName")
                Pgrid.Rows(i).Cells(MBatchNo.Name).Tag = dt.Rows(i).Item("BatchID")
                Pgrid.Rows(i).Cells(MBatchNo.Name).Value = dt.Rows(i).Item("BatchNo")
                ' A row without a batch id shows BASE in place of a batch number.
                If IsDBNull(Pgrid.Rows(i).Cells(MBatchNo.Name).Tag) Then
                    Pgrid.Rows(i).Cells(MBatchNo.Name).Value = "BASE"
                End If

                Pgrid.Rows(i).Cells(MLocation.Name).Tag = dt.Rows(i).Item("Location")
                Pgrid.Rows(i).Cells(MLocation.Name).Value = dt.Rows(i).Item("LocationName")

                Pgrid.Rows(i).Cells(Company.Name).Value = dt.Rows(i).Item("RCompany")
                Pgrid.Rows(i).Cells(Company.Name).Tag = dt.Rows(i).Item("RCompanyTag")

                Pgrid.Rows(i).Cells(MLocation.Name).Value = dt.Rows(i).Item("LocationName")
                Pgrid.Rows(i).Cells(MUnit.Name).Value = dt.Rows(i).Item("UnitName")
                Pgrid.Rows(i).Cells(Code.Name).Value = dt.Rows(i).Item("code")
                Pgrid.Rows(i).Cells(MUnit.Name).Tag = dt.Rows(i).Item("Unit")

                ' The rounded quantity is kept in the Tag as well as the Value, so the loaded
                ' amount stays available after the cell is edited.
                Pgrid.Rows(i).Cells(MQty.Name).Tag = Math.Round(Val(dt.Rows(i).Item("Quantity")), 2)
                Pgrid.Rows(i).Cells(MQty.Name).Value = Math.Round(Val(dt.Rows(i).Item("Quantity")), 2)
                Pgrid.Rows(i).Cells(MStock.Name).Value = Math.Round(Val(dt.Rows(i).Item("Stock")), 2)
                Pgrid.Rows(i).Cells(TLStock.Name).Value = Math.Round(Val(dt.Rows(i).Item("tlStock")), 2)
                Pgrid.Rows(i).Cells(Rate.Name).Value = Math.Round(Val(dt.Rows(i).Item("Purchaserate")), 2)
                Pgrid.Rows(i).Cells(Netvalue.Name).Value = Math.Round(Val(dt.Rows(i).Item("Netamount")), 2)
            Next
            ' Totals are recalculated once, after every row has been added.
            Call Calcul()
        Catch ex As Exception
            ' Any failure clears the form before the error is shown, so no partly loaded voucher
            ' remains.
            Clear()
            MessageBox.Show(ex.Message, "Internal Transfer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Form-level shortcuts: Ctrl+T date, Ctrl+S save, Ctrl+P save and print, Ctrl+H search, Ctrl+D
    ''' delete, Ctrl+N new, Ctrl+A add code.
    ''' </summary>
    Private Sub frmInternaltransfer_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            If e.KeyCode = Keys.T Then
                Call TDate_Click(sender, e)
            End If
            If e.KeyCode = Keys.S Then
                Call Save_Header("", sender, e)
            End If
            If e.KeyCode = Keys.P Then
                Call Save_Header("Print", sender, e)
            End If
            If e.KeyCode = Keys.H Then
                Call BTNSearch_Click(sender, e)
            End If
            If e.KeyCode = Keys.D Then
                Call BTNDelete_Click(sender, e)
            End If
            If e.KeyCode = Keys.N Then
                Call BTNNew_Click(sender, e)
            End If
            If e.KeyCode = Keys.A Then
                Call TCode_ButtonClick(Nothing, Nothing)
            End If
        End If
        ' F5 works with or without Ctrl and does the same as Ctrl+A.
        If e.KeyCode = Keys.F5 Then
            Call TCode_ButtonClick(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Ldoff is held True while the Status toggle is switched on from the general option, then
    ''' reset to False; errors here are ignored.
    ''' </summary>
    Private Sub frmSTOCKTally_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call LoadDisplay()
        Try
            lstatus.Text = ""
            Ldoff = True
            If MAINFORM.GENERAL_OPTIONS_1("InternalTransfer_Toggle_Status") = 1 Then
                Status.IsOn = True
            End If
            Ldoff = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The button passes the whole TCode text as a single code, with no comma splitting.
    ''' </summary>
    Private Sub BTN_Add_Click(sender As Object, e As EventArgs) Handles BTN_Add.Click
        Call ScanItems(TCode.Text, 0)
    End Sub
    ''' <summary>
    ''' On Enter, comma-separated text is scanned as separate codes in order, and plain text is
    ''' scanned once; any exception is swallowed.
    ''' </summary>
    Private Sub TCode_KeyDown(sender As Object, e As KeyEventArgs) Handles TCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim split() As String = TCode.Text.Split(",")
                If split.Count > 1 Then
                    For i = 0 To split.Count - 1
                        Call ScanItems(split(i), 0)
                    Next
                Else
                    Call ScanItems(TCode.Text, 0)
                End If
            Catch ex As Exception

            End Try


        End If
    End Sub
End Class
