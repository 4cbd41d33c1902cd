' Saves the unit rows of the product form's grid DGV into Master_Pricelist and locks units that
' are already used in stock. Saveunit walks every row and sets the free-product columns through
' GRID_ASSINGNULLVALUE. It then inserts rows whose Tag is zero, updates rows whose Tag holds a
' price-list ID, and clears the grid at the end. EditUnit checks the same row Tags against
' StockLedger, so it only has an effect while the grid still holds loaded rows. SqlText escapes
' text that is placed inside quoted SQL literals.
Imports DevExpress.Utils
Imports System.Data.SqlClient

Partial Public Class frm_Product_info
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Unit Setup"

    ''' <summary>
    ''' ProductID is written into the ProductName column of each row. Because the grid is cleared
    ''' afterwards, the rows must be reloaded before the form can show or save them again.
    ''' </summary>
    Public Sub Saveunit(ByVal ProductID As Integer)

        Dim RVAL As Boolean = False
        Dim QTYUPDATE As Integer = 0

        For I = QTYUPDATE To DGV.Rows.Count - 1

            Dim QUERY As String
            Dim QUERY1 As String
            ' Rows whose Unit cell shows NONE are skipped entirely: they are neither inserted nor
            ' updated, but the final Clear still removes them.
            If Not DGV.Rows(I).Cells("UNIT").Value = "NONE" Then

                ' Freeproduct is concatenated without quotes, so its Tag must become the literal
                ' Null when no free product is chosen; otherwise the statement would contain an
                ' empty value in that position.
                GRID_ASSINGNULLVALUE(I, "FREEPRODUCT")

                ' Nothing and DBNull quantities both become 0, so the unquoted Freeproductqty
                ' value is a number.
                If DGV.Rows(I).Cells("Freeproductqty").Value Is Nothing Then DGV.Rows(I).Cells("Freeproductqty").Value = 0
                If IsDBNull(DGV.Rows(I).Cells("Freeproductqty").Value) Then DGV.Rows(I).Cells("Freeproductqty").Value = 0

                ' A zero row Tag marks a row that is not yet in Master_Pricelist; any other Tag is
                ' its ID. Numeric cells pass through Val, so text such as 12.5kg is stored as 12.5
                ' and non-numeric text as 0. Unit and UnderUnit take the cells' Tags, which hold
                ' IDs rather than the displayed names.
                If Val(DGV.Rows(I).Tag) = 0 Then
                    'Insert
                    RVAL = Cmd_Execute("INSERT INTO Master_Pricelist(Type,ProductName,Unit,UnderUnit,Qty,PurchaseRate,MarginRate,MarginAmount,DiscountRate,DiscountAmount,Salesrate,MRPRate,Salesrate1,Salesrate2,Salesrate3,Freeproduct,Freeproductqty,Comments,SPLINCLRATE,S,S1,S2,S3,BasicRate,PurDiscount)" + _
                                 "Values('" & SqlText(DGV.Rows(I).Cells("UNITTYPE").Value) & "','" & ProductID & "','" & DGV.Rows(I).Cells("Unit").Tag & "','" & DGV.Rows(I).Cells("UnderUnit").Tag & "','" & Val(DGV.Rows(I).Cells("Qty").Value) & "','" & Val(DGV.Rows(I).Cells("PurchaseRate").Value) & "','" & Val(DGV.Rows(I).Cells("MarginRate").Value) & "','" & Val(DGV.Rows(I).Cells("MarginAmount").Value) & "','" & Val(DGV.Rows(I).Cells("DiscountRate").Value) & "','" & Val(DGV.Rows(I).Cells("DiscountAmount").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate").Value) & "','" & Val(DGV.Rows(I).Cells("MRPRate").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate1").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate2").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate3").Value) & "'," & DGV.Rows(I).Cells("Freeproduct").Tag & "," & Val(DGV.Rows(I).Cells("Freeproductqty").Value) & ",'" & Val(DGV.Rows(I).Cells("COMMENTS").Value) & "','" & Val(DGV.Rows(I).Cells(SPINCLRATE.Name).Value) & "','" & Val(DGV.Rows(I).Cells(SRatePer.Name).Value) & "','" & Val(DGV.Rows(I).Cells(SRate1Per.Name).Value) & "','" & Val(DGV.Rows(I).Cells(SRate2Per.Name).Value) & "','" & Val(DGV.Rows(I).Cells(SRate3Per.Name).Value) & "','" & Val(DGV.Rows(I).Cells(BasicRate.Name).Value) & "','" & Val(DGV.Rows(I).Cells(PurDiscount.Name).Value) & "')")

                Else

                    QUERY1 = "Freeproductqty=" & Val(DGV.Rows(I).Cells("Freeproductqty").Value) & ",Comments='" & SqlText(DGV.Rows(I).Cells("COMMENTS").Value) & "' WHERE ID='" & DGV.Rows(I).Tag & "'"

                    'Update
                    QUERY = "UPDATE Master_Pricelist SET ProductName='" & ProductID & "',Type='" & SqlText(DGV.Rows(I).Cells("UnitType").Value) & "',Unit='" & DGV.Rows(I).Cells("Unit").Tag & _
                            "',UnderUnit='" & DGV.Rows(I).Cells("UnderUnit").Tag & _
                            "',Qty='" & Val(DGV.Rows(I).Cells("Qty").Value) & _
                            "',PurchaseRate='" & Val(DGV.Rows(I).Cells("PurchaseRate").Value) & _
                            "',MarginRate='" & Val(DGV.Rows(I).Cells("MarginRate").Value) & _
                            "',MarginAmount='" & Val(DGV.Rows(I).Cells("MarginAmount").Value) & _
                            "',DiscountRate='" & Val(DGV.Rows(I).Cells("DiscountRate").Value) & _
                            "',DiscountAmount='" & Val(DGV.Rows(I).Cells("DiscountAmount").Value) & _
                            "',Salesrate='" & Val(DGV.Rows(I).Cells("Salesrate").Value) & _
                            "',Salesrate1='" & Val(DGV.Rows(I).Cells("Salesrate1").Value) & _
                            "',Salesrate2='" & Val(DGV.Rows(I).Cells("Salesrate2").Value) & _
                            "',Salesrate3='" & Val(DGV.Rows(I).Cells("Salesrate3").Value) & _
                            "',S='" & Val(DGV.Rows(I).Cells(SRatePer.Name).Value) & _
                            "',S1='" & Val(DGV.Rows(I).Cells(SRate1Per.Name).Value) & _
                            "',S2='" & Val(DGV.Rows(I).Cells(SRate2Per.Name).Value) & _
                            "',S3='" & Val(DGV.Rows(I).Cells(SRate3Per.Name).Value) & _
                             "',MRPRate='" & Val(DGV.Rows(I).Cells("MRPRate").Value) & _
                              "',Freeproduct=" & DGV.Rows(I).Cells("Freeproduct").Tag & _
                              ",Freeproductqty=" & Val(DGV.Rows(I).Cells("Freeproductqty").Value) & _
                              ",Comments='" & Val(DGV.Rows(I).Cells("COMMENTS").Value) & _
                              "',SPLINCLRATE='" & Val(DGV.Rows(I).Cells(SPINCLRATE.Name).Value) & _
                              "',BasicRate='" & Val(DGV.Rows(I).Cells(BasicRate.Name).Value) & _
                              "',PurDiscount='" & Val(DGV.Rows(I).Cells(PurDiscount.Name).Value) & _
                              "' WHERE ID='" & DGV.Rows(I).Tag & "'"
                    RVAL = Cmd_Execute(QUERY)
                End If
            End If
        Next
        ' Because the grid is cleared after the rows are written, a second call without reloading
        ' writes nothing.
        DGV.Rows.Clear()

    End Sub

    ''' <summary>
    ''' Doubles each single quote, so O'Brien becomes O''Brien inside a quoted SQL literal; Nothing
    ''' and DBNull give an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function

#End Region

#Region "ASSIGN NULL TO GRID"
    ''' <summary>
    ''' Replaces a cell Tag that is Nothing, DBNull or numerically zero with the text Null, which is
    ''' used as an unquoted SQL literal. The checks run in order, so Val is never applied to Nothing
    ''' or DBNull. For example, Tag 0 becomes Null while Tag 15 is kept.
    ''' </summary>
    Public Sub GRID_ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)

        Dim NULLVAL As Boolean = False
        If DGV.Rows(I).Cells(COLNAME).Tag Is Nothing Then NULLVAL = True
        If Not NULLVAL Then If IsDBNull(DGV.Rows(I).Cells(COLNAME).Tag) Then NULLVAL = True
        If Not NULLVAL Then If Val(DGV.Rows(I).Cells(COLNAME).Tag) = 0 Then NULLVAL = True
        If NULLVAL Then DGV.Rows(I).Cells(COLNAME).Tag = "Null"

    End Sub
    ''' <summary>
    ''' Applies the same test as GRID_ASSINGNULLVALUE to any control passed as Object, reading Tag
    ''' through late binding. It returns Null or the Tag's numeric value as text (Tag 7 gives 7) and
    ''' leaves the Tag itself unchanged.
    ''' </summary>
    Public Function TXT_ASSINGNULLVALUE(ByVal COLNAME As Object) As String

        Dim NULLVAL As Boolean = False
        If COLNAME.Tag Is Nothing Then NULLVAL = True
        If Not NULLVAL Then If IsDBNull(COLNAME.Tag) Then NULLVAL = True
        If Not NULLVAL Then If Val(COLNAME.Tag) = 0 Then NULLVAL = True
        If NULLVAL Then
            Return "Null"
        Else
            Return Val(COLNAME.TAG)
        End If
    End Function
#End Region

#Region "Edit Unit"
    ''' <summary>
    ''' Locks the Unit cell of each loaded row whose unit ID is set and whose price-list ID appears
    ''' in StockLedger, and paints that cell light gray. A non-zero count converts to True. Any
    ''' exception ends the loop silently, so the rows after it stay editable.
    ''' </summary>
    Public Sub EditUnit()
        Try
            For I = 0 To DGV.Rows.Count - 1
                If Not Val(DGV.Rows(I).Cells("UNIT").Tag) = 0 Then
                    If SingleInteger("Select Count(*) From StockLedger Where UNIT='" & DGV.Rows(I).Tag & "'", False) Then
                        DGV.Rows(I).Cells("UNIT").Style.BackColor = Color.LightGray
                        DGV.Rows(I).Cells("UNIT").ReadOnly = True
                    End If
                End If
            Next
        Catch ex As Exception

        End Try


    End Sub

#End Region

End Class
