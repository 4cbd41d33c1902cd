' Resets every listed cell of one PGrid row, and the tags of some of them, to blank defaults: text
' cells become empty strings, amount and rate cells become zero, and the batch cell depends on the
' row's tag.
Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' RN must be a valid index into PGrid.Rows. The method only writes cell values and tags and
    ''' computes nothing.
    ''' </summary>
    Sub Grid_Row_Clear(ByVal RN As Integer)
        PGrid.Rows(RN).Cells("CID").Value = ""
        PGrid.Rows(RN).Cells("Company").Value = ""
        PGrid.Rows(RN).Cells("Product").Value = ""
        PGrid.Rows(RN).Cells("Package").Value = ""
        PGrid.Rows(RN).Cells("BatchNO").Value = ""
        ' A row whose Tag equals 0 gets the batch value "BASE", replacing the blank set just
        ' above. Any other tag, such as 1, leaves it empty.
        If PGrid.Rows(RN).Tag = 0 Then PGrid.Rows(RN).Cells("BatchNO").Value = "BASE"
        PGrid.Rows(RN).Cells("UnitQty").Value = 0
        ' Tags are cleared along with values so that extra data stored in a tag is not carried
        ' into the row's next entry.
        PGrid.Rows(RN).Cells("UnitQty").Tag = 0
        PGrid.Rows(RN).Cells("Unit").Value = ""
        PGrid.Rows(RN).Cells("Unit").Tag = ""
        ' This column is looked up by the Name of the UnderUnit column object rather than by a
        ' fixed string.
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
