' Checks whether the stored quantity for a stock ID covers the quantity entered in a grid row, and
' shows a message and returns False when it doesn't.
Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm


    Public Function NEGATIVESTOCK(ByVal TABLE As String, ByVal STOCKID As Int32, ByVal I As Integer) As Boolean
        ' And binds tighter than Or, so the check runs only for SALES when negative stock is not
        ' allowed, or for SALESORDER when the flag is 1.
        If NEGATIVE_STOCK = "NOT ALLOW" And TABLE = "SALES" Or DELETE_SALES_ORDER_AFTER_SALES = 1 And TABLE = "SALESORDER" Then
            Dim qty As Decimal = General_Class.SingleInteger("Select Quantity From " & TABLE & " Where ID='" & STOCKID & "' ", False)
            If TABLE.ToLower = "master_product" Then qty = qty * Val(PGrid.Rows(I).Cells("UnitQty").Tag)
            ' For example, stock 3 against a row quantity of 5 is rejected.
            If qty < 0.001 Or qty < Val(PGrid.Rows(I).Cells("UnitQty").Value) Then
                MsgBox("Negative stock not allowed")
                Return False
            End If
        End If
        Return True
    End Function

End Class
