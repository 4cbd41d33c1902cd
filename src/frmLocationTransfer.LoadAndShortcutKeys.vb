' Loads a saved location-transfer voucher into the form and maps keyboard shortcuts to the form's
' actions. LoadData runs one query over Rawmaterial_Body that also pulls header fields from
' Production_Header through subqueries. It fills the header controls from the first row and adds
' one grid row per body row, then calls Calcul. The KeyDown handler sends Ctrl combinations and F5
' to the save, print, search, delete, new and code handlers.
Imports System.Data.SqlClient
Imports System.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports DevExpress.XtraBars
Imports DevExpress.Data
Imports DevExpress.XtraSpreadsheet.Model.History
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraPrinting.BarCode
Imports System.Drawing.Imaging
Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmLocationTransfer
    Inherits DevExpress.XtraEditors.XtraForm

    Sub LoadData(ByVal vno As String)
        Try

            ' Both the grid and PGrid_UP_Deleted are emptied first, so nothing from an earlier
            ' voucher is carried into this one.
            Pgrid.Rows.Clear()
            PGrid_UP_Deleted.Clear()
            ' Single quotes are doubled so a name containing an apostrophe stays inside the SQL
            ' literal. If the voucher returns rows, this tag is overwritten with the saved
            ' location further down.
            SLocation.Tag = SingleInteger("Select id from MasteR_Location where Name='" + Replace(SLocation.Text, "'", "''") + "'", False)
            ' Stock is receipts minus issues in Stockledger at the row's own location. TLStock is
            ' the same sum at the voucher's saved location. Both are counted by batch when the row has one, else
            ' by product across all its batches. Example: receipts 50 and issued 20 gives 30.
            Dim dt As DataTable = Get_Datatable("Select VNo,Product,case when mp.batchno is not null then IsNull((select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger  Where Batchno=mp.Batchno AND Mp.Location=Location),0) else IsNull((select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger  Where product=mp.product  AND Mp.Location=Location),0) end as Stock ,case when mp.batchno is not null then IsNull((select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger  Where Batchno=mp.Batchno  and Location=(Select Location from Production_Header where vno=mp.vno)),0) else IsNull((select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger  Where product=mp.product  AND Location=(Select Location from Production_Header where vno=mp.vno)),0) end as TLStock ,(Select Date from Production_Header where vno=mp.vno ) as Date,(Select Location from Production_Header where vno=mp.vno ) as SLocation,(Select Name from Master_Location Where ID=(Select Location from Production_Header where vno=mp.vno )) as SLocationName,IsNull((Select Message from Production_Header where vno=mp.vno ),'') as Message, (Select Name from Master_Product where id=mp.Product ) as ProductName,(Select Barcode from Master_Product where id=mp.Product ) as Code,BatchNo as BatchID,(Select BatchNo from Master_BatchList where id=mp.BatchNo ) as BatchNo,(Select (Select Name from Master_Unit Where ID=mpl.Unit ) From Master_Pricelist mpl where ID=mp.Unit ) as UnitName,Unit,UnitQty ,SalesRate,PurchaseRate,NetAmount,Quantity,IsNull(Location,0) as Location,IsNull((Select Name from Master_Location Where Mp.Location=ID),0) as LocationName,(Select Name from Master_Company where ID=mp.Company) as RCompany,IsNull(Company,0) as RCompanyTag,isnull((Select Name from Master_Company Where ID=(Select Company from Production_Header where vno=mp.vno )),'') as SCompany,(Select Company from Production_Header where vno=mp.vno ) as SCompanytag ,(Select IsNull(FromLocation,0) from Production_Header where vno=Mp.vno) as FromLocation,(Select IsNull(FromCompany,0) from Production_Header where vno=Mp.vno) as FromCompany,IsNull((Select Name from Master_Company where (Select IsNull(FromCompany,0) from Production_Header where vno=Mp.vno)=id),'') as FromCompanyName,IsNull((Select Name from Master_Location where (Select IsNull(FromLocation,0) from Production_Header where vno=Mp.vno)=id),'') as FromLocationName from Rawmaterial_Body mp where VNo ='" & Replace(vno, "'", "''") & "' Order by IDv")
            ' With zero rows the loop is skipped, so the header controls keep their old values and
            ' Calcul still runs on the empty grid.
            For i As Integer = 0 To dt.Rows.Count - 1
                Mode = "VIEW"
                If i = 0 Then
                    ' ID_V is looked up separately because the body query returns no header ID.
                    ID_V = SingleInteger("Select ID from Production_Header Where VNo='" + Replace(vno, "'", "''") + "'", False)
                    ' The date is kept in two formats: dd/MM/yyyy for the text box and yyyy-MM-dd
                    ' in DateValue.
                    TDate.Text = Format(CDate(dt.Rows(0)("Date")), "dd/MM/yyyy")
                    DateValue = Format(CDate(dt.Rows(0)("Date")), "yyyy-MM-dd")
                    TInvoice.Text = dt.Rows(0)("vno")

                    ' Company tags and names are set before LoadSection and LoadToSection run.
                    SCompany.Tag = dt.Rows(i)("SCompanyTag")
                    SCompany.Text = dt.Rows(i)("SCompany")
                    FCompany.Tag = dt.Rows(i)("FromCompany")
                    FCompany.Text = dt.Rows(i)("FromCompanyName")
                    LoadSection()
                    LoadToSection()

                    ' The same values are assigned again after those two calls, so the company
                    ' controls end up holding the voucher's values whatever those calls left in
                    ' them.
                    SCompany.Tag = dt.Rows(i)("SCompanyTag")
                    SCompany.Text = dt.Rows(i)("SCompany")
                    FCompany.Tag = dt.Rows(i)("FromCompany")
                    FCompany.Text = dt.Rows(i)("FromCompanyName")

                    ' Location controls are filled only after the section loaders have run.
                    SLocation.Tag = dt.Rows(i)("sLocation")
                    SLocation.Text = dt.Rows(i)("sLocationName")
                    FLocation.Tag = dt.Rows(i)("FromLocation")
                    FLocation.Text = dt.Rows(i)("FromLocationName")

                End If

                Pgrid.Rows.Add()
                ' Each cell keeps the database ID in Tag and the display name in Value. Batch,
                ' location, company and unit follow the same pattern.
                Pgrid.Rows(i).Cells(MProduct.Name).Tag = dt.Rows(i)("Product")
                Pgrid.Rows(i).Cells(MProduct.Name).Tag = dt.Rows(i)("Product")

                Pgrid.Rows(i).Cells(MProduct.Name).Value = dt.Rows(i)("ProductName")
                Pgrid.Rows(i).Cells(MBatchNo.Name).Tag = dt.Rows(i)("BatchID")
                Pgrid.Rows(i).Cells(MBatchNo.Name).Value = dt.Rows(i)("BatchNo")
                ' A row with no batch ID shows BASE. Its stock then comes from product totals
                ' across all batches.
                If IsDBNull(Pgrid.Rows(i).Cells(MBatchNo.Name).Tag) Then Pgrid.Rows(i).Cells(MBatchNo.Name).Value = "BASE"

                Pgrid.Rows(i).Cells(MLocation.Name).Tag = dt.Rows(i)("Location")
                Pgrid.Rows(i).Cells(MLocation.Name).Value = dt.Rows(i)("LocationName")
                Pgrid.Rows(i).Cells(Company.Name).Value = dt.Rows(i)("RCompany")
                Pgrid.Rows(i).Cells(Company.Name).Tag = dt.Rows(i)("RCompanyTag")

                Pgrid.Rows(i).Cells(MLocation.Name).Value = dt.Rows(i)("LocationName")
                Pgrid.Rows(i).Cells(MUnit.Name).Value = dt.Rows(i)("UnitName")
                Pgrid.Rows(i).Cells(Code.Name).Value = dt.Rows(i)("code")
                Pgrid.Rows(i).Cells(MUnit.Name).Tag = dt.Rows(i)("Unit")
                ' Quantity is written to both Tag and Value, rounded to two places, so 7.126
                ' becomes 7.13.
                Pgrid.Rows(i).Cells(MQty.Name).Tag = Math.Round(Val(dt.Rows(i)("Quantity")), 2)
                Pgrid.Rows(i).Cells(MQty.Name).Value = Math.Round(Val(dt.Rows(i)("Quantity")), 2)
                ' MStock is the stock at the row's own location. TLStock is the stock at the
                ' voucher's saved location.
                Pgrid.Rows(i).Cells(MStock.Name).Value = Math.Round(Val(dt.Rows(i)("Stock")), 2)
                Pgrid.Rows(i).Cells(TLStock.Name).Value = Math.Round(Val(dt.Rows(i)("tlStock")), 2)
                Pgrid.Rows(i).Cells(Rate.Name).Value = Math.Round(Val(dt.Rows(i)("Purchaserate")), 2)
                Pgrid.Rows(i).Cells(Netvalue.Name).Value = Math.Round(Val(dt.Rows(i)("Netamount")), 2)
            Next
            ' Calcul runs once, after every row has been added.
            Calcul()

        Catch ex As Exception
            ' On any failure the form is cleared before the message is shown, so a half-loaded
            ' voucher is not left on screen.
            Clear()
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmInternaltransfer_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl is read from the keyboard state, not from the event arguments. Each key check is
        ' independent.
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.T Then
                TDate_Click(sender, e)
            End If
            If e.KeyCode = Keys.S Then
                ' Ctrl+S saves with an empty action. Ctrl+P passes Print to the same save routine.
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
            If e.KeyCode = Keys.A Then
                ' Ctrl+A calls the code button handler with Nothing for both sender and arguments.
                TCode_ButtonClick(Nothing, Nothing)
            End If
        End If


        ' F5 is checked outside the Ctrl block, so it triggers the same code handler with or
        ' without Ctrl held.
        If e.KeyCode = Keys.F5 Then
            TCode_ButtonClick(Nothing, Nothing)
        End If
    End Sub

End Class
