' Adds one stock batch as a sales-grid row on the supermarket sales form and resets the form for a
' new bill. Grid_Row_BatchAdd_Only loads the batch and its product in one query. It lets the user
' cancel when the rates look unprofitable. It then asks BATCHEXIST whether the batch already has a
' row, or appends a new one. Next it fills the row's cells and tags, choosing the selling rate
' from the price list. It finishes with the row and bill summations and checks. New_Click sets
' MODE to "NEW" and calls Clear, asking first only when the New button triggers it on a non-empty
' grid.
Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.SqlServer.Management.Smo
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraBars
Imports Microsoft.VisualBasic.ApplicationServices
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraPrinting
Imports System.Data.OleDb
Imports DevExpress.XtraRichEdit.Model
Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    Sub Grid_Row_BatchAdd_Only(ByVal BatchValue As String, ByVal Indexfrom As String)
        Dim RowNo As Integer, UnitQty As Integer, Unit As Integer, UnitName As String, DefaultUnitID As Integer
        Try
            ' An empty batch ID adds nothing.
            If BatchValue = "" Then Exit Sub
            ' One row per batch ID. STax falls back to account 34 when the batch's tax is not an
            ' AccountType 50 account. SP_Rate is the special inclusive rate when non-zero, else
            ' the purchase rate plus its tax: purchase 100 at 12% gives 100 + 100*0.12 = 112.
            ' Single quotes in the ID are doubled so it stays inside the SQL string literal.
            DT = Get_Datatable("Select B.ID as BatchID,IsNull(P.Points,0) as Points,IsNull(WSQty,0) as WSQty,IsNull(Freedescriptions,'') as Freedescriptions,IsNull(P.MinQty,0) as MinQty,B.Product,B.Quantity,IsNull(P.Weightscale,0) as Weightscale,P.Batch,P.Name,IsNull(P.InclRate,0) as InclRate,ISNull(B.SPlInclrate,0) as SPlInclrate,P.Parent,B.Package,B.BatchNO,B.Discount,B.MRP,B.SalesRate,B.SalesRate1,B.SalesRate2,B.SalesRate3,IsNull((Select ID from Master_Account Where ID=B.PTax And Accounttype=50),34) as STax,B.PurchaseRate,B.Code,B.FreeProduct,(Select Name From Master_Product Where ID=B.FreeProduct) AS FreeProductName,IsNull((Select Name From Master_Size Where ID=B.Size),'') AS BSize,IsNull((Select Name From Master_Style Where ID=B.Style),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=B.Color),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=B.Pattern),'') AS BPattern,B.FreeProductQty,IsNull(B.BDescription,'') as BDescription,IsNull(B.BWeight,'') as BWeight,IsNull((Select Name from Master_Location Where p.location=id),'') as Location ,IsNull(P.Points,'') as Points,IsNull(UnitQty,0) as PL_Qty,B.Unit as PL_Unit,IsNull((Select Name from Master_UNIT Where ID=B.Unit),'') as PL_UName,IsNull(B.Unit,0) as PL_DefaultID,(case when isnull(b.splinclrate,0)<>0 then  b.splinclrate else b.purchaserate+b.purchaserate*isnull((select Taxrate*0.01 from master_account where id=IsNull(b.PTAX,34) And Accounttype=50),0) end) as SP_Rate,IsNull((Select TaxRate From Master_Account Where ID=IsNull(B.pTax,34) And Accounttype=50),0.00) as TaxRate,IsNull((Select Name From Master_Account Where ID= IsNull(B.PTax,34) And Accounttype=50),'0%') as Tax ,IsNull(P.Description,'') as Description,IsNull(B.BWeight,'') as BWeight,(Select name from Master_Company Where ID=IsNull(B.Companyname,1)) as Companyname, IsNull(Companyname,1) as Company  From Master_BatchList B Left Join Master_Product P On B.Product=P.ID Where B.ID = '" & BatchValue.Replace("'", "''") & "' ")
            ' An unknown batch ID adds nothing.
            If DT.Rows.Count = 0 Then Exit Sub
            Try
                Dim SS As Decimal, PP As Decimal
                ' Only the first of the three checks that matches is asked. Answering Yes abandons
                ' the add before any grid change. If the rates fail to convert, the checks are
                ' skipped and the add goes on.
                SS = Val(DT.Rows(0).Item("SalesRate")) : PP = Val(DT.Rows(0).Item("PurchaseRate"))
                If 0 = SS Then
                    If MsgBox("Sales Rate Zero? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Exit Sub
                ElseIf PP = SS Then
                    If MsgBox("Purchase Rate Are Equal To Sales Rate? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Exit Sub
                ElseIf PP > SS Then
                    If MsgBox("Purchase Rate Are Greater Than Sales Rate? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Exit Sub
                End If
            Catch ex As Exception
            End Try
            RowNo = 0
            ' BATCHEXIST's result is used as a grid row index. The value 10001 means "append a new
            ' row", as the check before PGrid.Rows.Add shows.
            RowNo = BATCHEXIST(DT.Rows(0).Item("BatchID"), 0, "ExistQty")
            Dim BTCN As String = DT.Rows(0).Item("BatchNO")
            Dim OWNPRD As String = ""
            Dim PRICEE As Decimal = 0
            ' A batch number of "*" always gets its own new row, with a product name and rate
            ' typed by the user.
            If BTCN = "*" Then
                RowNo = 10001

NEW_DUMMY:
                ' When the option equals 1, a dialog form supplies the name, which is taken only
                ' on OK. Otherwise a plain input box is shown.
                If Val(Manual_Tamil_Dummy_Product) = 1 Then
                    Dim FFT As New frmTamilproduct
                    If FFT.ShowDialog = System.Windows.Forms.DialogResult.OK Then OWNPRD = FFT.Nametxt.Text
                    FFT.Close()
                    FFT.Dispose()
                Else
                    OWNPRD = InputBox("Enter Productname?", "Own Description", "")
                End If
                ' Spaces are stripped before the test, so a blank or all-space name asks again.
                If OWNPRD.Replace(" ", "") = "" Then GoTo NEW_DUMMY
NEW_SALES_RATE:
                ' The prompt repeats while the rate reads as zero, as an empty or non-numeric reply
                ' does.
                PRICEE = Val(InputBox("Enter " & OWNPRD & " Rate?", "Own Salesrate", ""))
                If Val(PRICEE) = 0 Then GoTo NEW_SALES_RATE
            End If
            ' Both statements sit on the single-line If. RowNo becomes the index of the appended
            ' last row.
            If RowNo = 10001 Then PGrid.Rows.Add() : RowNo = PGrid.Rows.Count - 1
            TBatchNo.Text = ""
            Dim Qty As Double = 0
            ' A visible quantity box or a zero or non-numeric entry means a quantity of 1. Only a
            ' hidden box with a value passes that value on.
            If Val(TQuantity.Text) = 0 Or TQuantity.Visible = True Then Qty = 1 Else Qty = Val(TQuantity.Text)
            ' For ordinary batches, BATCHEXIST's result for the wanted quantity becomes the cell
            ' value. Own-name rows always start at 1.
            If Not BTCN = "*" Then PGrid.Rows(RowNo).Cells("Quantity").Value = BATCHEXIST(DT.Rows(0).Item("BatchID"), Qty, "Qty") Else PGrid.Rows(RowNo).Cells("Quantity").Value = 1
            ' The free quantity is passed through BATCHEXIST as well, and the result replaces the
            ' value in the loaded row before it reaches the grid.
            DT.Rows(0).Item("FreeProductQty") = BATCHEXIST(DT.Rows(0).Item("BatchID"), Val(DT.Rows(0).Item("FreeProductQty")), "FQty")
            PGrid.Rows(RowNo).Cells("Product").Tag = DT.Rows(0).Item("Product") : PGrid.CurrentCell = PGrid.Rows(RowNo).Cells("Product")
            Dim BAL As Decimal = Val(DT.Rows(0).Item("Quantity"))
            ' The weight-scale flag is stored as an absolute value, so only zero versus non-zero
            ' matters further on.
            Dim WS As Integer = Math.Abs(Val(DT.Rows(0).Item("Weightscale")))
            Dim BAT As Integer = Val(DT.Rows(0).Item("Batch"))
            PGrid.Rows(RowNo).Cells("BALANCEQTY").Value = BAL
            Try
                PGrid.Rows(RowNo).Cells("BALANCEQTY").Tag = Val(DT.Rows(0).Item("MinQty"))
            Catch ex As Exception

            End Try
            Try
                PGrid.Rows(RowNo).Cells(Package.Name).Tag = DT.Rows(0).Item("Points")
            Catch ex As Exception
            End Try
            PGrid.Rows(RowNo).Cells("Weightscale").Tag = WS
            ' This value is replaced by the company name further down when that block succeeds.
            PGrid.Rows(RowNo).Cells("Company").Value = DT.Rows(0).Item("Parent")
            PGrid.Rows(RowNo).Cells("Product").Value = DT.Rows(0).Item("Name")
            PGrid.Rows(RowNo).Cells("Package").Value = DT.Rows(0).Item("Package")
            PGrid.Rows(RowNo).Cells("BatchNO").Value = DT.Rows(0).Item("BatchNO")
            PGrid.Rows(RowNo).Cells("BatchNO").Tag = DT.Rows(0).Item("BatchID")
            PGrid.Rows(RowNo).Cells("inclrate").Tag = Math.Abs(Val(DT.Rows(0).Item("Inclrate")))
            Try
                PGrid.Rows(RowNo).Cells(SPLInclrate.Name).Value = Val(DT.Rows(0).Item("SPlInclrate"))
            Catch ex As Exception
            End Try
            Try
                PGrid.Rows(RowNo).Cells(LOCATION.Name).Value = DT.Rows(0).Item(LOCATION.Name)
            Catch ex As Exception

            End Try
            PGrid.Rows(RowNo).Cells("Package").Tag = DT.Rows(0).Item("Points")
            ' The row's Tag carries the product's Batch flag.
            PGrid.Rows(RowNo).Tag = BAT
            UnitQty = DT.Rows(0).Item("Pl_Qty")
            If IsDBNull(DT.Rows(0).Item("Pl_Unit")) Then Unit = 0 Else Unit = DT.Rows(0).Item("Pl_Unit")
            UnitName = DT.Rows(0).Item("Pl_UName")
            DefaultUnitID = DT.Rows(0).Item("Pl_DefaultID")
            ' The unit ID goes in the tag and the unit name in the value. UnitQty keeps its
            ' original in the tag while the value may be edited.
            PGrid.Rows(RowNo).Cells("Unit").Tag = DefaultUnitID : PGrid.Rows(RowNo).Cells("Unit").Value = UnitName
            PGrid.Rows(RowNo).Cells("UnitQty").Value = UnitQty : PGrid.Rows(RowNo).Cells("UnitQty").Tag = UnitQty
            ' This cell is written again after the price list is settled. The later write may hold
            ' the reset name.
            PGrid.Rows(RowNo).Cells("Pricelist").Value = TPricelist.Text.ToUpper
            PGrid.Rows(RowNo).Cells(S.Name).Value = Decimal.Round(CDec(DT.Rows(0).Item("SalesRate")), 2)
            PGrid.Rows(RowNo).Cells(S1.Name).Value = Decimal.Round(CDec(DT.Rows(0).Item("SalesRate1")), 2)
            PGrid.Rows(RowNo).Cells(S2.Name).Value = Decimal.Round(CDec(DT.Rows(0).Item("SalesRate2")), 2)
            PGrid.Rows(RowNo).Cells(S3.Name).Value = Decimal.Round(CDec(DT.Rows(0).Item("SalesRate3")), 2)

            ' Each price list name picks one of the four stored rates. "STANDARD"/"RETAIL SALE"
            ' picks S, "PRICE1"/"WHOLE SALE" picks S1, "PRICE2"/"SPECIAL SALE" picks S2, and
            ' "PRICE3" picks S3.
            If TPricelist.Text = "STANDARD" Or TPricelist.Text = "RETAIL SALE" Then
                PGrid.Rows(RowNo).Cells(SalesRate.Name).Value = Val(PGrid.Rows(RowNo).Cells(S.Name).Value)
            ElseIf TPricelist.Text = "PRICE1" Or TPricelist.Text = "WHOLE SALE" Then
                PGrid.Rows(RowNo).Cells(SalesRate.Name).Value = Val(PGrid.Rows(RowNo).Cells(S1.Name).Value)
            ElseIf TPricelist.Text = "PRICE2" Or TPricelist.Text = "SPECIAL SALE" Then
                PGrid.Rows(RowNo).Cells(SalesRate.Name).Value = Val(PGrid.Rows(RowNo).Cells(S2.Name).Value)
            ElseIf TPricelist.Text = "PRICE3" Then
                PGrid.Rows(RowNo).Cells(SalesRate.Name).Value = Val(PGrid.Rows(RowNo).Cells(S3.Name).Value)
            Else
                ' Any other price list text is reset on the form to the retail or standard name,
                ' depending on WRSFORMAT, and the rate falls back to S.
                If WRSFORMAT = 1 Then TPricelist.Text = "RETAIL SALE" Else TPricelist.Text = "STANDARD"
                PGrid.Rows(RowNo).Cells(SalesRate.Name).Value = Val(PGrid.Rows(RowNo).Cells(S.Name).Value)
            End If
            Try

                ' Products without a weight scale get a read-only Weight cell. Scale products
                ' become editable and, when VEGITABLEREAD is 1, take the value in W_S_Value.
                If PGrid.Rows(RowNo).Cells("Weightscale").Tag = 0 Then
                    PGrid.Rows(RowNo).Cells("Weight").ReadOnly = True
                Else
                    PGrid.Rows(RowNo).Cells("Weight").ReadOnly = False
                    If VEGITABLEREAD = 1 Then PGrid.Rows(RowNo).Cells("Weight").Value = Val(W_S_Value)
                End If
            Catch ex As Exception
            End Try

            Try
                PGrid.Rows(RowNo).Cells("BWeight").Value = DT.Rows(0).Item("BWeight")
                PGrid.Rows(RowNo).Cells("BDescription").Value = DT.Rows(0).Item("BDescription")
            Catch ex As Exception
            End Try
            PGrid.Rows(RowNo).Cells("PRICELIST").Value = TPricelist.Text

            PGrid.Rows(RowNo).Cells("MRPRate").Value = Decimal.Round(CDec(Val(DT.Rows(0).Item("MRP"))), 2)
            PGrid.Rows(RowNo).Cells("Code").Value = DT.Rows(0).Item("Code")
            PGrid.Rows(RowNo).Cells("PurchaseRate").Value = DT.Rows(0).Item("PurchaseRate")
            ' The chosen rate is rounded to 2 places and shown later as the inclrate tooltip.
            Dim RRRate As Decimal = Decimal.Round(CDec(PGrid.Rows(RowNo).Cells("SalesRate").Value), 2)
            Dim Discount As New Decimal
            Try
                Discount = Val(DT.Rows(0).Item("Discount"))
            Catch ex As Exception
            End Try
            PGrid.Rows(RowNo).Cells("DiscountRate").Value = Discount
            Dim Noqty As Decimal = PGrid.Rows(RowNo).Cells("UnitQty").Value
            Try
                If IsDBNull(DT.Rows(0).Item("STAX")) Then
                    PGrid.Rows(RowNo).Cells("TAX").Tag = 0
                Else
                    PGrid.Rows(RowNo).Cells("TAX").Tag = DT.Rows(0).Item("STAX")
                End If
            Catch ex As Exception
            End Try
            ' A missing or zero tax account is replaced by the lowest-ID AccountType 50 account
            ' with a zero tax rate.
            If PGrid.Rows(RowNo).Cells("TAX").Tag Is Nothing Then
                PGrid.Rows(RowNo).Cells("TAX").Tag = SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
            ElseIf Val(PGrid.Rows(RowNo).Cells("TAX").Tag) = 0 Then
                PGrid.Rows(RowNo).Cells("TAX").Tag = SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
            End If

            PGrid.Rows(RowNo).Cells("inclrate").ToolTipText = RRRate
            PGrid.Rows(RowNo).Cells(SP_Rate.Name).Tag = Val(DT.Rows(0).Item("SP_Rate"))
            PGrid.Rows(RowNo).Cells("TAXAmount").Tag = Val(DT.Rows(0).Item("TaxRate"))
            ' The tax rate is applied to the rate after discount: at 5%, rate 100 and discount 10
            ' give 0.05 * 90 = 4.5. This uses the price-list rate, because own-name rows get their
            ' typed rate only further down.
            PGrid.Rows(RowNo).Cells("TAXAmount").Value = (Val(PGrid.Rows(RowNo).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(RowNo).Cells("SalesRate").Value - Val(PGrid.Rows(RowNo).Cells("DiscountRate").Value))
            PGrid.Rows(RowNo).Cells("TAX").Value = Val(DT.Rows(0).Item("Tax"))
            PGrid.Rows(RowNo).Cells("FreeProduct").Tag = DT.Rows(0).Item("FreeProduct")
            PGrid.Rows(RowNo).Cells("FreeProduct").Value = DT.Rows(0).Item("FreeProductName")
            PGrid.Rows(RowNo).Cells("FreeProductQty").Value = DT.Rows(0).Item("FreeProductQty")
            PGrid.Rows(RowNo).Cells("FreeProductQty").Tag = DT.Rows(0).Item("FreeProductQty")
            ' This code, derived from the purchase rate by Get_Code, replaces the batch Code
            ' written above.
            PGrid.Rows(RowNo).Cells("CODE").Value = Get_Code(PGrid.Rows(RowNo).Cells("PurchaseRate").Value)
            Try
                PGrid.Rows(RowNo).Cells("BSize").Value = DT.Rows(0).Item("BSize")
                ' The Company tag holds the batch's company ID, defaulting to 1, and the value its
                ' name.
                PGrid.Rows(RowNo).Cells("Company").Tag = DT.Rows(0).Item("Company")
                PGrid.Rows(RowNo).Cells("Company").Value = DT.Rows(0).Item("CompanyName")
                PGrid.Rows(RowNo).Cells("BPattern").Value = DT.Rows(0).Item("BPattern")
                PGrid.Rows(RowNo).Cells("BColor").Value = DT.Rows(0).Item("BColor")
                PGrid.Rows(RowNo).Cells("BStyle").Value = DT.Rows(0).Item("BStyle")
            Catch ex As Exception
            End Try
            Dim BAATCHHdescription As String = ""
            Try
                BAATCHHdescription = DT.Rows(0).Item("BWeight")
                PGrid.Rows(RowNo).Cells("Description").Value = DT.Rows(0).Item("Description")
            Catch ex As Exception
            End Try
            Try
                PGrid.Rows(RowNo).Cells(Quantity.Name).Tag = DT.Rows(0).Item("WSQty")
            Catch ex As Exception
            End Try
            ' Own-name rows replace the product description and the selling rate with the user's
            ' entries.
            If BTCN = "*" Then
                PGrid.Rows(RowNo).Cells("Description").Value = OWNPRD
                PGrid.Rows(RowNo).Cells(OwnDescription.Name).Value = OWNPRD
                PGrid.Rows(RowNo).Cells(SalesRate.Name).Value = Val(PRICEE)
            End If
            Try
                PGrid.Rows(RowNo).Cells(FreeProductQty.Name).ToolTipText = DT.Rows(0).Item("Freedescriptions")
            Catch ex As Exception
            End Try
            LStatus.Text = ""
            ' With the alert option on, only one warning is shown. A rate at or below the purchase
            ' rate marks "LOSS OF SALE" in red strikeout. Otherwise stock at or below zero marks
            ' "NEGATIVE STOCK" in red underline.
            If MAINFORM.GENERAL_OPTIONS_1("SALESALERT") = 1 Then
                If PGrid.Rows(RowNo).Cells("SalesRate").Value <= PGrid.Rows(RowNo).Cells("PurchaseRate").Value Then
                    PGrid.Rows(RowNo).DefaultCellStyle.ForeColor = Color.Red
                    PGrid.Rows(RowNo).DefaultCellStyle.Font = New Font(PGrid.DefaultCellStyle.Font, FontStyle.Strikeout)
                    LStatus.Text = "LOSS OF SALE"
                Else
                    If PGrid.Rows(RowNo).Cells("BALANCEQTY").Value <= 0 Then
                        PGrid.Rows(RowNo).DefaultCellStyle.ForeColor = Color.Red
                        PGrid.Rows(RowNo).DefaultCellStyle.Font = New Font(PGrid.DefaultCellStyle.Font, FontStyle.Underline)
                        LStatus.Text = "NEGATIVE STOCK"
                    End If
                End If
            End If
            Try
                If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
                    ' In textile mode the row's salesman defaults to the lowest-ID AccountType 6
                    ' account, and its name is looked up by that ID.
                    PGrid.Rows(RowNo).Cells("Salesman").Tag = SingleInteger("Select Min(ID) from Master_Account Where AccountType=6", False)
                    PGrid.Rows(RowNo).Cells("Salesman").Value = SingleString("Select Name from Master_Account Where ID=" & Val(PGrid.Rows(RowNo).Cells("Salesman").Tag) & "")
                End If
            Catch ex As Exception
            End Try
            Try
                ' The tag keeps the rate the row started with, while the tooltip shows SalesRate1.
                PGrid.Rows(RowNo).Cells("SalesRate").Tag = Val(PGrid.Rows(RowNo).Cells("SalesRate").Value)
                PGrid.Rows(RowNo).Cells("SalesRate").ToolTipText = Val(DT.Rows(0).Item("Salesrate1"))
            Catch ex As Exception
            End Try
            ' Once every cell is filled, the row totals, bill totals, error checks and warning
            ' colours are refreshed in that order.
            RowSummations(RowNo, "") : Summations("") : Check_Error_Grid(RowNo) : Warningcolors(RowNo)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub New_Click(ByVal str As String)
        ' The confirmation is asked only when the call comes from the New button and the grid has
        ' rows. An empty grid in that case changes nothing.
        If str = C_N_New.Name Then
            If PGrid.RowCount = 0 Then
            Else
                If MSG_BOX("YESNO", "NEW", "Confirm To Clear Data?", Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.Yes Then
                    MODE = "NEW"
                    Clear()
                End If
            End If
        Else
            ' Any other caller resets the form without asking.
            MODE = "NEW"
            Clear()
        End If
    End Sub
End Class
