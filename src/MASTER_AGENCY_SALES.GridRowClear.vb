' Resets one row of the grid PGrid to an empty state: text cells get blank strings, amount and
' quantity cells get 0, several cell tags are cleared, and the batch becomes BASE when the row's
' tag is 0.
Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents PGrid As LanvaTec.MyDataGridView

    ''' <summary>
    ''' RN must be an existing row index in PGrid, since every line indexes PGrid.Rows(RN) directly.
    ''' </summary>
    Public Sub Grid_Row_Clear(ByVal RN As Integer)
        PGrid.Rows(RN).Cells("CID").Value = ""
        PGrid.Rows(RN).Cells("Company").Value = ""
        PGrid.Rows(RN).Cells("Product").Value = ""
        PGrid.Rows(RN).Cells("Package").Value = ""
        PGrid.Rows(RN).Cells("BatchNO").Value = ""

        ' BatchNO is blanked first, so only rows whose tag is 0 end up with BASE and all other
        ' rows stay empty.
        If PGrid.Rows(RN).Tag = 0 Then PGrid.Rows(RN).Cells("BatchNO").Value = "BASE"
        PGrid.Rows(RN).Cells("UnitQty").Value = 0
        ' Tags are cleared alongside values here and for Unit, UnderUnit, Tax and FreeProduct, so
        ' no data stored on those cells survives the reset.
        PGrid.Rows(RN).Cells("UnitQty").Tag = 0

        PGrid.Rows(RN).Cells("Unit").Value = ""
        PGrid.Rows(RN).Cells("Unit").Tag = ""

        ' This column is addressed through the UnderUnit column's Name rather than a literal name.
        PGrid.Rows(RN).Cells(UnderUnit.Name).Value = ""
        PGrid.Rows(RN).Cells(UnderUnit.Name).Tag = ""

        PGrid.Rows(RN).Cells("SalesRate").Value = ""
        PGrid.Rows(RN).Cells("MRPRate").Value = ""
        PGrid.Rows(RN).Cells("Code").Value = ""
        PGrid.Rows(RN).Cells("PurchaseRate").Value = 0

        PGrid.Rows(RN).Cells("DiscountAmount").Value = 0
        PGrid.Rows(RN).Cells("DiscountRate").Value = 0
        PGrid.Rows(RN).Cells("Deductionamount1").Value = 0
        PGrid.Rows(RN).Cells("Deductionrate1").Value = 0
        PGrid.Rows(RN).Cells("Deductionamount2").Value = 0
        PGrid.Rows(RN).Cells("Deductionrate2").Value = 0
        PGrid.Rows(RN).Cells("TaxAmount").Value = 0

        PGrid.Rows(RN).Cells("Tax").Value = ""
        PGrid.Rows(RN).Cells("Tax").Tag = ""
        PGrid.Rows(RN).Cells("FreeProduct").Value = ""
        PGrid.Rows(RN).Cells("FreeProduct").Tag = ""
        PGrid.Rows(RN).Cells("FreeProductQty").Value = 0
        PGrid.Rows(RN).Cells("Gross").Value = 0
        PGrid.Rows(RN).Cells("NetAmount").Value = 0
        PGrid.Rows(RN).Cells("OrderDeliveryVNo").Value = ""
        PGrid.Rows(RN).Cells("Variance").Value = 0
        PGrid.Rows(RN).Cells("Remarks1").Value = 0
        PGrid.Rows(RN).Cells("BDescription").Value = ""
    End Sub
End Class
