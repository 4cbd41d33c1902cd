' Resets the purchase entry form for a new voucher and checks the entry before it is used further.
' NewSales_Click decides whether to reset, then Clear empties the grid and totals and fetches a
' new invoice number, and Account_Default_Values restores a default account. Accountinfor loads
' the account's name, address and city labels from the id held in TAccount.Tag. Check_Relationship
' validates the account and the grid rows. AssignInfo turns empty tax, free-product and batch cell
' tags into "Null" or a fallback tax account id.
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub NewSales_Click(sender As System.Object, e As System.EventArgs, Optional End_Of_Sales As Boolean = True, Optional ManualVNo As Boolean = False)
        Dim Cancel As Integer = 0
        ' From BTNNew, a grid holding a single row counts as empty, so nothing is reset and Cancel
        ' stays 0. Otherwise the user must confirm. Any other sender resets without asking.
        If sender.Name = "BTNNew" Then
            If PGrid.RowCount = 1 Then
            Else
                If MsgBox("Confirm To Clear Data?", vbYesNo, "NEW") = vbYes Then
                    Mode = "NEW"
                    Cancel = 1
                End If
            End If
        Else
            Mode = "NEW"
            Cancel = 1
        End If
        If Cancel = 0 Then
        Else
            BTNDelete.Visible = False
            BTNReprint.Visible = False
            Mode = "NEW"
            ' The date shows the full weekday name, day, full month name and four-digit year.
            TDate.Text = Format(Now, "dddd" & ",  dd ," & " MMMM, " & " yyyy")
            DateValue = Now
            Clear()
            Account_Default_Values()
        End If
    End Sub
    Sub Account_Default_Values()
        ' An account of AccountType 1 is kept. Any other account is cleared to 0 so that
        ' Accountinfor picks the first type-1 account by name.
        If SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False) = 1 Then
        Else
            TAccount.Tag = 0
            Accountinfor()
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
        End If
    End Sub
    Sub SetCurrentCell()
        ' Focus goes to whichever of Product or BatchNO is displayed further left, the one with
        ' the lower DisplayIndex.
        Dim Proc As Integer = PGrid.Columns("Product").DisplayIndex
        Dim Batch As Integer = PGrid.Columns("BatchNO").DisplayIndex
        If Proc > Batch Then
            PGrid.CurrentCell = PGrid.Rows(0).Cells("BatchNO")
        Else
            PGrid.CurrentCell = PGrid.Rows(0).Cells("Product")
        End If
        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
    End Sub

    Sub Accountinfor()
        Try
            ' A missing or zero tag is replaced by the first type-1 account. The inner Catch
            ' ignores lookup errors so the labels below still load.
            Try
                If TAccount.Tag Is Nothing Then
                    TAccount.Tag = SingleInteger("Select Top(1) Id From Master_Account Where AccountType=1 " & " Order By Name", False)
                End If
                If Val(TAccount.Tag) = 0 Then
                    TAccount.Tag = SingleInteger("Select Top(1) Id From Master_Account Where AccountType=1 " & " Order By Name", False)
                End If
            Catch EX As Exception
            End Try
            LFullName.Text = SingleString("Select FullName from Master_Account Where ID='" & TAccount.Tag & "'")
            LAddress.Text = SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'")
            LCity.Text = SingleString("Select City from Master_Account Where ID='" & TAccount.Tag & "'")
        Catch ex2 As Exception
        End Try
    End Sub
    Sub Clear()
        Ordervnos = ""
        ' The invoice number comes from InvoiceID, using the sales type and the table's _Header
        ' table.
        TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")
        PricelistS = "STANDARD"
        PGrid.Rows.Clear()
        CashDiscounttxt.Text = 0
        EstNetamountLBL.Text = 0
        GrossLBL.Text = 0
        TaxLBL.Text = 0
        TMessage.Text = ""
        RefVNO.Text = ""
        CommodityCode.Text = "0.00"

        RefDate.Text = ""
        RefDate.Tag = ""
        QuantityLBL.Text = 0
        FreeQuantityLBL.Text = 0
        DiscountLBL.Text = 0
        NetAmountLBL.Text = 0
        NetchargeLBL.Text = 0
        NetchargeLBL.AccessibleDescription = ""
        LInvoiceamount.Text = "0.00"

    End Sub
    Function Check_Relationship() As Boolean
        ' DBNull, Nothing and "Null" are all mapped to 0 first, so the numeric comparison below
        ' can run.
        If IsDBNull(TAccount.Tag) Then TAccount.Tag = 0

        PricelistS = "STANDARD"
        If TAccount.Tag Is Nothing Then TAccount.Tag = 0
        If TAccount.Tag.ToString = "Null" Then TAccount.Tag = 0

        If TAccount.Tag = 0 Or TAccount.Text.Replace(" ", "") = "" Then
            ' If the account box is hidden, the tag becomes "Null" and validation continues. If it
            ' is visible with no account chosen, the entry fails, and the account picker opens
            ' when the typed name resolves to the same id.
            If Not TAccount.Visible Then
                TAccount.Tag = "Null"
            Else
                If SingleInteger("Select ID From Master_Account Where Name='" & TAccount.Text.Replace("'", "''") & "'", False) = Val(TAccount.Tag) Then
                    TAccount_Click(Nothing, Nothing)
                End If
                Return False
            End If
        End If

        ' The loop stops at Count-2, so the grid's final row is not checked.
        For i As Integer = 0 To PGrid.Rows.Count - 2
            If PGrid.Rows(i).ErrorText <> "" Then
                MsgBox("Error In " & (i + 1) & " Row.")
                Return False
            End If
        Next


        ' A RowCount of 1 leaves only that final row, which is treated as no data.
        If PGrid.RowCount - 1 = 0 Or PGrid.RowCount = 0 Then MsgBox("No Rows Found") : Return False
        Return True
    End Function

    Public Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim Nullf As Boolean = False

        ' A tag counts as empty when it is Nothing, DBNull or has a Val of 0. For example, "abc"
        ' gives Val 0.
        If PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing Then
            Nullf = True
        End If
        If Nullf = False Then
            If IsDBNull(PGrid.Rows(I).Cells(COLNAME).Tag) Then Nullf = True
        End If
        If Nullf = False Then
            If Val(PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then Nullf = True
        End If

        If Nullf = True Then
            PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
            ' For TAX, the zero-rate tax account (type 50) is used when one exists. Otherwise the
            ' tag stays "Null".
            If COLNAME = "TAX" Then
                Dim TEMPINTEGER As Integer = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
                If TEMPINTEGER = 0 Then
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
        ' A DBNull free quantity becomes 0 so later arithmetic sees a number.
        If IsDBNull(PGrid.Rows(I).Cells("FreeProductQty").Value) Then PGrid.Rows(I).Cells("FreeProductQty").Value = 0
    End Sub
End Class
