Partial Public Class frm_Product_Inventory
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each grid row becomes a Master_Pricelist row for ProductID. A row Tag of 0 inserts a new
    ''' row, and any other Tag updates the row with that ID. Rows whose unit is "NONE" are skipped.
    ''' The grid is cleared at the end, so LoadUnit must run again to show the saved rows.
    ''' </summary>
    Public Sub Saveunit(ByVal ProductID As Integer)
        Dim ReturnValue As Boolean
        Dim sql As String
        Dim i As Integer = 0
        Dim j As Integer = 0
        ' j is 0, so the loop covers every row from the first.
        For i = j To Me.DGV.Rows.Count - 1
            ' Rows with the unit "NONE" are not written.
            If DGV.Rows(i).Cells("UNIT").Value <> "NONE" Then
                ' An empty or zero free-product Tag becomes the word Null. Because it is
                ' concatenated without quotes, the column gets SQL NULL; a Tag of 17 stays 17.
                GRID_ASSINGNULLVALUE(i, "FREEPRODUCT")
                ' A missing or DBNull free quantity becomes 0 before it is written without quotes.
                If DGV.Rows(i).Cells("Freeproductqty").Value Is Nothing Then Me.DGV.Rows(i).Cells("Freeproductqty").Value = 0
                If IsDBNull(DGV.Rows(i).Cells("Freeproductqty").Value) Then DGV.Rows(i).Cells("Freeproductqty").Value = 0
                ' The row Tag is the price list ID that LoadUnit set. Rows added in the grid have
                ' no Tag, so Val gives 0 and the row is inserted.
                If Val(DGV.Rows(i).Tag) = 0 Then
                    ' Text cells are quoted with their quotes doubled. Numeric cells pass through
                    ' Val, so "12abc" is stored as 12 and non-numeric text as 0.
                    ReturnValue = General_Class.Cmd_Execute("INSERT INTO Master_Pricelist(Type,ProductName,Unit,UnderUnit,Qty,PurchaseRate,MarginRate,MarginAmount,DiscountRate,DiscountAmount,Salesrate,MRPRate,Salesrate1,Salesrate2,Salesrate3,Freeproduct,Freeproductqty,Comments,SPLINCLRATE)Values('" & Replace(Convert.ToString(DGV.Rows(i).Cells("UNITTYPE").Value), "'", "''") & "','" & ProductID & "','" & Me.DGV.Rows(i).Cells("Unit").Tag & "','" & Me.DGV.Rows(i).Cells("UnderUnit").Tag & "','" & Val(DGV.Rows(i).Cells("Qty").Value) & "','" & Val(DGV.Rows(i).Cells("PurchaseRate").Value) & "','" & Val(DGV.Rows(i).Cells("MarginRate").Value) & "','" & Val(DGV.Rows(i).Cells("MarginAmount").Value) & "','" & Val(DGV.Rows(i).Cells("DiscountRate").Value) & "','" & Val(DGV.Rows(i).Cells("DiscountAmount").Value) & "','" & Val(DGV.Rows(i).Cells("Salesrate").Value) & "','" & Val(DGV.Rows(i).Cells("MRPRate").Value) & "','" & Val(DGV.Rows(i).Cells("Salesrate1").Value) & "','" & Val(DGV.Rows(i).Cells("Salesrate2").Value) & "','" & Val(DGV.Rows(i).Cells("Salesrate3").Value) & "'," & DGV.Rows(i).Cells("Freeproduct").Tag & "," & Val(DGV.Rows(i).Cells("Freeproductqty").Value) & ",'" & Replace(Convert.ToString(DGV.Rows(i).Cells("COMMENTS").Value), "'", "''") & "','" & Val(DGV.Rows(i).Cells(SPINCLRATE.Name).Value) & "')")
                Else
                    ' The update is keyed by the row Tag and also points ProductName at ProductID,
                    ' so a row is reassigned to the product being saved.
                    sql = "UPDATE Master_Pricelist SET ProductName='" & ProductID & "',Type='" & Replace(Convert.ToString(DGV.Rows(i).Cells("UnitType").Value), "'", "''") & "',Unit='" & Me.DGV.Rows(i).Cells("Unit").Tag & "',UnderUnit='" & Me.DGV.Rows(i).Cells("UnderUnit").Tag & "',Qty='" & Val(DGV.Rows(i).Cells("Qty").Value) & "',PurchaseRate='" & Val(DGV.Rows(i).Cells("PurchaseRate").Value) & "',MarginRate='" & Val(DGV.Rows(i).Cells("MarginRate").Value) & "',MarginAmount='" & Val(DGV.Rows(i).Cells("MarginAmount").Value) & "',DiscountRate='" & Val(DGV.Rows(i).Cells("DiscountRate").Value) & "',DiscountAmount='" & Val(DGV.Rows(i).Cells("DiscountAmount").Value) & "',Salesrate='" & Val(DGV.Rows(i).Cells("Salesrate").Value) & "',Salesrate1='" & Val(DGV.Rows(i).Cells("Salesrate1").Value) & "',Salesrate2='" & Val(DGV.Rows(i).Cells("Salesrate2").Value) & "',Salesrate3='" & Val(DGV.Rows(i).Cells("Salesrate3").Value) & "',MRPRate='" & Val(DGV.Rows(i).Cells("MRPRate").Value) & "',Freeproduct=" & DGV.Rows(i).Cells("Freeproduct").Tag & ",Freeproductqty=" & Val(DGV.Rows(i).Cells("Freeproductqty").Value) & ",Comments='" & Replace(Convert.ToString(DGV.Rows(i).Cells("COMMENTS").Value), "'", "''") & "',SPLINCLRATE='" & Val(DGV.Rows(i).Cells(SPINCLRATE.Name).Value) & "' WHERE ID='" & Me.DGV.Rows(i).Tag & "'"
                    ReturnValue = General_Class.Cmd_Execute(sql)
                End If
            End If
        Next
        ' The grid is cleared whatever each statement returned.
        Me.DGV.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Sets the named cell's Tag to the word Null when it is Nothing, DBNull or numerically 0. A
    ''' Tag of "abc" also becomes Null, because its Val is 0.
    ''' </summary>
    Public Sub GRID_ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim New_Flag As Boolean = False
        If Me.DGV.Rows(I).Cells(COLNAME).Tag Is Nothing Then New_Flag = True
        If New_Flag = False AndAlso IsDBNull(Me.DGV.Rows(I).Cells(COLNAME).Tag) Then New_Flag = True
        If New_Flag = False AndAlso Val(Me.DGV.Rows(I).Cells(COLNAME).Tag) = 0 Then New_Flag = True
        If New_Flag = True Then Me.DGV.Rows(I).Cells(COLNAME).Tag = "Null"
    End Sub
    ''' <summary>
    ''' Applies the same test to a control's Tag and returns "Null" or the Tag's numeric value as
    ''' text. For example, "12" gives "12" and "0" gives "Null". The parameter is typed Object, so
    ''' .Tag is resolved at run time.
    ''' </summary>
    Public Function TXT_ASSINGNULLVALUE(ByVal COLNAME As Object) As String
        Dim New_Flag As Boolean = False
        If COLNAME.Tag Is Nothing Then New_Flag = True
        If New_Flag = False AndAlso IsDBNull(COLNAME.Tag) Then New_Flag = True
        If New_Flag = False AndAlso Val(COLNAME.Tag) = 0 Then New_Flag = True
        If New_Flag = True Then
            TXT_ASSINGNULLVALUE = "Null"
        Else
            TXT_ASSINGNULLVALUE = Val(COLNAME.TAG)
        End If
    End Function
    ''' <summary>
    ''' Locks the unit cell of each row whose price list ID appears as UNIT in StockLedger, and
    ''' greys its background. Any exception ends the loop silently, and rows already locked stay
    ''' locked.
    ''' </summary>
    Public Sub EditUnit()
        Try
            For i As Integer = 0 To Me.DGV.Rows.Count - 1
                ' Rows without a unit are skipped.
                If Val(Me.DGV.Rows(i).Cells("UNIT").Tag) = 0 Then Continue For
                ' The row Tag, which is the price list ID, is matched against StockLedger.UNIT.
                If General_Class.SingleInteger("Select Count(*) From StockLedger Where UNIT='" & Me.DGV.Rows(i).Tag & "'", False) <> 0 Then
                    Me.DGV.Rows(i).Cells("UNIT").Style.BackColor = Color.LightGray
                    Me.DGV.Rows(i).Cells("UNIT").ReadOnly = True
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    Public Sub LoadUnit(ByVal ProductName As Integer)
        Dim Dt As New DataTable
        ' top(1) with Order By TYPE loads at most one price row: the first by type. ISNULL gives
        ' the rates 0, while FreeProduct, FreeProductQty and Comments can still arrive as DBNull.
        ' TaxRate comes from the Master_Account row named by the product's Tax.
        Dt = General_Class.Get_Datatable("Select top(1) Id,type,(Select Name From Master_Unit Where ID=UP.Unit ) As UnitName,Unit,isnull((Select Name From Master_Unit Where ID=UP.UnderUnit ),0) As UnderUnitName,isnull(UnderUnit,0) as UnderUnit,iSnULL(Qty,0) AS Qty,iSnULL(PurchaseRate,0) AS PurchaseRate,iSnULL(MarginRate,0) as MarginRate,iSnULL(MarginAmount,0) aS MarginAmount ,iSnULL(DiscountRate,0) AS DiscountRate,iSnULL(DiscountAmount,0) AS DiscountAmount,iSnULL(Salesrate,0) as Salesrate,iSnULL(SalesRate1,0) AS SalesRate1,iSnULL(SalesRate2,0) AS SalesRate2,iSnULL(SalesRate3,0) as SalesRate3,iSnULL(MRPRate,0) aS MRPRate,FreeProduct,(Select Name From Master_Product Where ID=UP.FreeProduct ) As FreeProductName,FreeProductQty,Comments,ISNULL(SPLINCLRATE,0) AS SPLINCLRATE,(Select TaxRate from Master_Account Where ID=(Select Tax from Master_Product Where ID=UP.Productname)) as TaxRate From Master_Pricelist UP Where  ProductName='" & ProductName & "'  Order By TYPE ")
        ' The grid is emptied first, so grid row i lines up with table row i.
        Me.DGV.Rows.Clear()
        For i As Integer = 0 To Dt.Rows.Count - 1
            Me.DGV.Rows.Add()
            ' Saveunit uses this Tag to choose between update and insert, and EditUnit uses it for
            ' the StockLedger check.
            Me.DGV.Rows(i).Tag = Dt.Rows(i).Item("ID")
            Me.DGV.Rows(i).Cells("UNITTYPE").Value = Dt.Rows(i).Item("TYPE")
            ' Unit and under-unit cells keep the ID in Tag and the name in Value. Saveunit writes
            ' the Tag back.
            Me.DGV.Rows(i).Cells("UNIT").Tag = Dt.Rows(i).Item("UNIT")
            Me.DGV.Rows(i).Cells("UNIT").Value = Dt.Rows(i).Item("UNITNAME")
            Me.DGV.Rows(i).Cells("UNDERUNIT").Tag = Dt.Rows(i).Item("UNDERUNIT")
            Me.DGV.Rows(i).Cells("UNDERUNIT").Value = Dt.Rows(i).Item("UNDERUNITNAME")
            Me.DGV.Rows(i).Cells("QTY").Value = Dt.Rows(i).Item("QTY")
            Me.DGV.Rows(i).Cells("PURCHASERATE").Value = Val(Dt.Rows(i).Item("PURCHASERATE"))
            Me.DGV.Rows(i).Cells("MARGINRATE").Value = Val(Dt.Rows(i).Item("MARGINRATE"))
            Me.DGV.Rows(i).Cells("MARGINAMOUNT").Value = Val(Dt.Rows(i).Item("MARGINAMOUNT"))
            Me.DGV.Rows(i).Cells("DISCOUNTRATE").Value = Val(Dt.Rows(i).Item("DISCOUNTRATE"))
            Me.DGV.Rows(i).Cells("DISCOUNTAMOUNT").Value = Val(Dt.Rows(i).Item("DISCOUNTAMOUNT"))
            Me.DGV.Rows(i).Cells("SALESRATE").Value = Val(Dt.Rows(i).Item("SALESRATE"))
            Me.DGV.Rows(i).Cells("SALESRATE1").Value = Val(Dt.Rows(i).Item("SALESRATE1"))
            Me.DGV.Rows(i).Cells("SALESRATE2").Value = Val(Dt.Rows(i).Item("SALESRATE2"))
            Me.DGV.Rows(i).Cells("SALESRATE3").Value = Val(Dt.Rows(i).Item("SALESRATE3"))
            Me.DGV.Rows(i).Cells("MRPRATE").Value = Val(Dt.Rows(i).Item("MRPRATE"))
            Me.DGV.Rows(i).Cells("COMMENTS").Value = (Dt.Rows(i).Item("COMMENTS"))
            Me.DGV.Rows(i).Cells("FREEPRODUCT").Value = Dt.Rows(i).Item("FREEPRODUCTNAME")
            Me.DGV.Rows(i).Cells("FREEPRODUCT").Tag = (Dt.Rows(i).Item("FREEPRODUCT"))
            Me.DGV.Rows(i).Cells("FREEPRODUCTQTY").Value = Dt.Rows(i).Item("FREEPRODUCTQTY")
            Me.DGV.Rows(i).Cells(SPINCLRATE.Name).Value = Val(Dt.Rows(i).Item("SPLINCLRATE"))
            ' The tax rate is stored in the Tag. Converting to a string first makes a NULL rate
            ' give 0.
            Me.DGV.Rows(i).Cells(SPINCLRATE.Name).Tag = Val(Convert.ToString(Dt.Rows(i).Item("TaxRate")))
            ' MrginList runs only for the first row.
            If i = 0 Then MrginList(i)
        Next
        ' Runs after the grid is filled, with row 0.
        DEFAULT_UNIT_SET(0, False)
    End Sub
End Class
