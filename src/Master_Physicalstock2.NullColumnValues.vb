' Prepares one PGrid row before use. A TAX, FreeProduct or BatchNo cell whose Tag is missing,
' DBNull or numerically zero gets the marker "Null". TAX instead takes the ID of a type-50 account
' with zero tax rate, if one exists. A DBNull free-product quantity becomes 0.
Imports ACCOUNTSLibrary.General_Class
Partial Public Class Master_Physicalstock2

    Public Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim chek As Boolean = False
        If PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing Then
            chek = True
        End If
        If chek = False Then
            If IsDBNull(PGrid.Rows(I).Cells(COLNAME).Tag) Then
                chek = True
            End If
        End If
        If chek = False Then
            ' Val returns 0 for text that does not start with a number, so a Tag like "abc" or an
            ' earlier "Null" marker also counts as empty.
            If Val(PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then
                chek = True
            End If
        End If

        If chek = True Then
            PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
            Dim taxId As Integer
            If (COLNAME = "TAX") Then
                taxId = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
                If (taxId = 0) Then
                    PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
                Else
                    PGrid.Rows(I).Cells(COLNAME).Tag = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
                End If
            End If
        End If
    End Sub

    Public Sub AssignInfo(ByVal I As Integer)
        ASSINGNULLVALUE(I, "TAX")
        ASSINGNULLVALUE(I, "FreeProduct")
        ASSINGNULLVALUE(I, "BatchNo")
        If IsDBNull(PGrid.Rows(I).Cells("FreeProductQty").Value) Then PGrid.Rows(I).Cells("FreeProductQty").Value = 0

    End Sub
End Class
