Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataGridView
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills one purchase grid row from a product's master record, its default price-list unit and
    ''' its tax account, then recomputes the row and form totals. It also has a helper that turns
    ''' each digit of a string into a letter, and an entry point that either opens a saved voucher
    ''' for viewing or starts a new entry. The row filler and the totals routines share the grid
    ''' PGrid. The view path relies on Mode, EditMode and EditVNo being set before it runs.
    ''' </summary>
    Private WithEvents TInvoice As DevExpress.XtraEditors.LabelControl

    Public Sub Grid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "")
        ' Any exception is swallowed, so a failure partway leaves the row partly filled and the
        ' totals not refreshed.
        Try
            DT = General_Class.Get_Datatable("Select ID as Product,Name,Parent,Package ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            Dim UNITID As Integer
            Dim PRATE, DRATE, UQTY, DisAmount As Decimal
            Dim I1 As Integer
            ' An ID with no product record leaves the grid untouched.
            If DT.Rows.Count = 0 Then Exit Sub


            If Indexfrom = "Grid" And ProductID = "" Then
                ProductID = PGrid.Rows(I).Cells("Product").Tag
                If NEGATIVESTOCK("MASTER_PRODUCT", ProductID) = False Then Exit Sub
            ElseIf Indexfrom = "Grid" And I = 0 And (Not ProductID = "") Then
                I = PGrid.CurrentRow.Index
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("MASTER_PRODUCT", ProductID) = False Then Exit Sub
                End If
            End If

            PGrid.CurrentCell = PGrid.Rows(I).Cells("Product")
            PGrid.Rows(I).Cells("Product").Tag = DT.Rows(0)("Product")
            PGrid.Rows(I).Cells("BALANCEQTY").Value = General_Class.SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(0)("Product") & "'")
            PGrid.Rows(I).Cells("Company").Value = DT.Rows(0)("Parent")
            PGrid.Rows(I).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(I).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(I).Cells("Code").Value = DT.Rows(0)("Code")
            PGrid.Rows(I).Tag = General_Class.SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("Weightscale").Tag = General_Class.SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("inclrate").Tag = General_Class.SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)

            ' A Batch value of 0 marks a product without batches, so its batch is fixed to "BASE".
            ' Otherwise it is left blank for entry.
            If PGrid.Rows(I).Tag = 0 Then PGrid.Rows(I).Cells("BatchNO").Value = "BASE" Else PGrid.Rows(I).Cells("BatchNO").Value = ""
            ' Products not sold by weight get a locked Weight cell forced to 0.
            If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then PGrid.Rows(I).Cells("Weight").ReadOnly = True : PGrid.Rows(I).Cells("Weight").Value = 0 Else PGrid.Rows(I).Cells("Weight").ReadOnly = False

            ' The tag holds how many base units the default unit contains. It scales the quantity
            ' below.
            PGrid.Rows(I).Cells("UnitQty").Tag = General_Class.SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "')")
            ' A quantity already entered is kept. Otherwise the product's DefaultQty is used, or 1
            ' when that is zero.
            If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then
                PGrid.Rows(I).Cells("Quantity").Value = General_Class.SingleDouble("Select DefaultQty from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'")
                If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            End If

            ' Example: a quantity of 2 with a unit of 12 gives a UnitQty of 24.
            PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
            UNITID = General_Class.SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'", False)

            Dim DT1 As New DataTable

            PGrid.Rows(I).Cells("Unit").Value = General_Class.SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & UNITID)
            PGrid.Rows(I).Cells("Unit").Tag = UNITID

            DT1 = General_Class.Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct  From Master_PriceList Where ID='" & UNITID & "'")
            ' Each pass reads the first row only. If the unit has no price-list row, the rate
            ' cells keep their old values.
            For I1 = 0 To DT1.Rows.Count - 1
                PricelistS = "STANDARD"
                PGrid.Rows(I).Cells("PurchaseRate").Value = Decimal.Round(DT1.Rows(0)("PurchaseRate"), 4)
                PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DT1.Rows(0)("SalesRate"), 4)
                PGrid.Rows(I).Cells("MRPRate").Value = Decimal.Round(DT1.Rows(0)("MRPRate"), 4)
                PGrid.Rows(I).Cells("DiscountRate").Value = Decimal.Round(DT1.Rows(0)("DiscountRate"), 4)
            Next

            PRATE = PGrid.Rows(I).Cells("Purchaserate").Value()
            DRATE = PGrid.Rows(I).Cells("DiscountRate").Value()
            UQTY = PGrid.Rows(I).Cells("UnitQty").Value()
            PGrid.Rows(I).Cells("inclrate").ToolTipText = PRATE
            ' The discount is a percentage of the purchase rate, taken over the total base units.
            ' Example: 50 × 10/100 × 24 gives 120.
            DisAmount = PRATE * (DRATE / 100) * UQTY
            PGrid.Rows(I).Cells("DiscountAmount").Value = Decimal.Round(DisAmount, 2)

            PGrid.Rows(I).Cells("TAX").Tag = DT.Rows(0)("TAX")
            PGrid.Rows(I).Cells("TAXAmount").Tag = General_Class.SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(0)("TAX") & "'")
            ' The tax percent is applied to the sales rate minus the discount-rate value. Example:
            ' with a 5% tax, a sales rate of 60 and a discount rate of 10, this gives 0.05 × 50 =
            ' 2.5.
            PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.Rows(I).Cells("DiscountRate").Value))
            PGrid.Rows(I).Cells("TAX").Value = General_Class.SingleString("Select Name From Master_Account Where ID='" & PGrid.Rows(I).Cells("TAX").Tag & "'")
            ' The row's own totals are recomputed before the form-wide summation runs.
            RowSummations(PGrid.Rows(I).Index, "")
            Call Summations("")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps the digits 0–9 to o, a, b … i and leaves other characters unchanged. For example, "305"
    ''' becomes "coe". If D is Nothing, the exception path returns "o".
    ''' </summary>
    Function SECRETCODE(ByVal D As String) As String

        Try

            Dim NewCODE As String = D.ToString().Replace("0", "o").Replace("1", "a").Replace("2", "b").Replace("3", "c").Replace("4", "d").Replace("5", "e").Replace("6", "f").Replace("7", "g").Replace("8", "h").Replace("9", "i")
            Return NewCODE

        Catch ex As Exception
            Return "o"
        End Try

    End Function

    ''' <summary>
    ''' There are three paths. A form opened for viewing shows the voucher number from
    ''' AccessibleDescription. A pending edit request shows EditVNo. Anything else starts a new
    ''' entry.
    ''' </summary>
    Public Sub Goto_Edit(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.AccessibleName = "VIEW" Then
            TInvoice.Text = Me.AccessibleDescription
            Mode = "VIEW"
            ViewDataInfo()
        ElseIf EditMode = "VIEW" Then
            TInvoice.Text = EditVNo
            Mode = "VIEW"
            ViewDataInfo()
            EditMode = ""
            EditVNo = ""
        Else
            NewSales_Click(sender, e, True, False)
        End If

    End Sub

End Class
