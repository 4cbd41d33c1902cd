Partial Public Class frmHOTEL_KOT_Qty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the orders held (KOT saved, not billed) with their table, waiter and amount, as
    ''' frmHOTEL_KOT does. The row Tag is the hold number.
    ''' </summary>
    Sub Load_KOT_Grid()
        DGV.Rows.Clear()
        Dim Dt As DataTable = Sql_Table("Select VNo,IsNull((Select Name from Master_Account Where ID=H.Doctor),'') as TableName,IsNull((Select Name from Master_Account Where ID=H.Salesman),'') as Waiter,IsNull(NetAmount,0) as NetAmount from Hold_Header H Where VNo Like @p0 Order By ID", "KH-%")
        For Each R As DataRow In Dt.Rows
            Dim i As Integer = DGV.Rows.Add()
            DGV.Rows(i).Tag = R("VNo").ToString
            DGV.Rows(i).Cells(KTable.Name).Value = R("TableName")
            DGV.Rows(i).Cells(KWaiter.Name).Value = R("Waiter")
            DGV.Rows(i).Cells(KAmount.Name).Value = Format(Val(R("NetAmount").ToString), "0.00")
        Next
    End Sub

    ''' <summary>Cycles the price list STANDARD, PARCEL, LINE SALE (the lists Product_Add_Rows reads).</summary>
    Sub PRICELIST_CHANGE()
        Try
            If PGrid.RowCount = 0 Or Pricelist_Change_Each_Sales_Row = 1 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "PARCEL"
                ElseIf TPricelist.Text = "PARCEL" And (PRICELIST_COUNT >= 3 Or PRICELIST_COUNT = 0) Then
                    TPricelist.Text = "LINE SALE"
                Else
                    TPricelist.Text = "STANDARD"
                End If
            End If
        Catch ds As Exception
        End Try
    End Sub

    ''' <summary>The card panel shows the card type and bank only while the term is CARD.</summary>
    Sub ShowHide()
        PCard.Visible = (LTerm.Text = "CARD")
        LCardtype.Visible = (LCardtype.Text <> "")
        LBankName.Visible = (LBankName.Text <> "")
    End Sub

End Class
