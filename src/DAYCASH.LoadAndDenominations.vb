Partial Public Class DAYCASH

    ''' <summary>Denominations counted in the opening and closing grids, in the order Save reads them.</summary>
    Private ReadOnly Denominations() As Decimal = {0.5D, 1D, 2D, 5D, 10D, 20D, 50D, 100D, 200D, 500D, 1000D, 2000D}

    Private Sub DAYCASH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The user list: "All" and each user. Al gives the user condition the day's queries add.
        txtuser.Items.Clear()
        Al.Clear()
        txtuser.Items.Add("All")
        Al("All") = " 1=1"
        Dim Users As DataTable = Sql_Table("Select ID,Name From Master_User Order By Name")
        For Each R As DataRow In Users.Rows
            txtuser.Items.Add(R("Name").ToString)
            Al(R("Name").ToString) = " UserName='" & Val(R("ID")) & "'"
        Next
        datechange = True
        ddate.Value = Now.Date
        datechange = False
        ' The day's clear is for all users ("All"); User Cash Clear keeps a user's clear apart.
        txtuser.SelectedIndex = 0
        LoadData()
    End Sub

    ''' <summary>
    ''' Loads the day for the chosen user: the day's transactions, the saved denominations (or the
    ''' previous day's closing as today's opening) and the totals.
    ''' </summary>
    Sub LoadData()
        If txtuser.Text = "" Then Exit Sub
        dateinfo = Format(ddate.Value, "yyyy-MM-dd")
        tcomments.Text = ""
        grid(EmptyDenominations(), EmptyDenominations())
        Load_Info()
        caldata()
    End Sub

    ''' <summary>A denomination string with every count at zero ("amount,count,balance" rows joined by "~").</summary>
    Private Function EmptyDenominations() As String
        Dim Rows As New List(Of String)
        For Each D As Decimal In Denominations
            Rows.Add(D.ToString(Globalization.CultureInfo.InvariantCulture) & ",0,0")
        Next
        Return String.Join("~", Rows)
    End Function

    ''' <summary>The day's transactions for the user (tdgv) and the summary labels taken from them.</summary>
    Sub loadcash(ByVal datestr As String, ByVal User As String)
        If datestr = "" Then datestr = Format(ddate.Value, "yyyy-MM-dd")
        loadtransaction(datestr)
        Dim Value = Function(Name As String) As Decimal
                        For Each R As DataGridViewRow In tdgv.Rows
                            If CStr(R.Cells(0).Value & "") = Name Then Return Val(R.Cells(1).Value & "")
                        Next
                        Return 0
                    End Function
        csales.Text = Value("Sales")
        csalesreturn.Text = Value("Salesreturn")
        cpurchase.Text = Value("Purchase")
        cpurchasereturn.Text = Value("Purchasereturn")
        ccashreceipt.Text = Value("Cashreceipt")
        ccashpayment.Text = Value("Cashpayment")
        cbillreceipt.Text = Value("Bankreceipt") + Value("Pdcreceipt")
        cbillpayment.Text = Value("Bankpayment") + Value("Pdcpayment")
        creceipt.Text = Value("Receipt")
        cpayment.Text = Value("Payment")
        lOADADVANCE()
    End Sub

    ''' <summary>Fills the opening grid from opendesc and the closing grid from closedesc.</summary>
    Sub grid(ByVal opendesc As String, ByVal closedesc As String)
        gridopen(opendesc)
        cdgv.Rows.Clear()
        Try
            Dim str() As String = closedesc.Split(CChar("~"))
            For i As Integer = 0 To str.Length - 1
                Dim str2 As String() = str(i).Split(CChar(","))
                cdgv.Rows.Add()
                For j As Integer = 0 To Math.Min(str2.Length, cdgv.ColumnCount) - 1
                    cdgv.Rows(i).Cells(j).Value = str2(j)
                Next
            Next
            cdgv.Rows.Add()
            Dim last As Integer = cdgv.Rows.Count - 1
            cdgv.Rows(last).Cells(0).Value = "total"
            cdgv.Rows(last).Cells(1).Value = 0
            cdgv.Rows(last).Cells(2).Value = 0
        Catch ex As Exception
        End Try
        caldata()
    End Sub

    ''' <summary>
    ''' The grid as text for saving: rows joined by "~", cells by ","; the "total" row is left out
    ''' (gridopen and grid add it again).
    ''' </summary>
    Function convertgrid(ByVal dgv As DataGridView) As String
        Dim Rows As New List(Of String)
        For Each R As DataGridViewRow In dgv.Rows
            If R.IsNewRow Then Continue For
            If CStr(R.Cells(0).Value & "").ToLower = "total" Then Continue For
            Dim Cells As New List(Of String)
            For Each C As DataGridViewCell In R.Cells
                Cells.Add(C.Value & "")
            Next
            Rows.Add(String.Join(",", Cells))
        Next
        Return String.Join("~", Rows)
    End Function

    ''' <summary>Denomination total of a grid: each row's balance is amount × count; the "total" row gets the sums.</summary>
    Private Function GridTotal(ByVal dgv As DataGridView) As Decimal
        Dim Count As Decimal = 0, Amount As Decimal = 0
        For Each R As DataGridViewRow In dgv.Rows
            If R.IsNewRow Then Continue For
            If CStr(R.Cells(0).Value & "").ToLower = "total" Then
                R.Cells(1).Value = Count
                R.Cells(2).Value = Amount
                R.ReadOnly = True
                Continue For
            End If
            Dim Balance As Decimal = Val(R.Cells(0).Value & "") * Val(R.Cells(1).Value & "")
            R.Cells(2).Value = Balance
            Count += Val(R.Cells(1).Value & "")
            Amount += Balance
        Next
        Return Amount
    End Function

    ''' <summary>
    ''' Works out the day: opening cash (opening grid), today's cash (receipts less payments less
    ''' the card, credit and voucher parts of sales), the cash expected in hand (opening + today +
    ''' advance receipts − advance payments), the closing count (closing grid) and the excess or
    ''' shortage between them.
    ''' </summary>
    Sub caldata()
        Try
            copeningcash.Text = GridTotal(odgv)
            cclosingcash.Text = GridTotal(cdgv)
            lactuatlcash.Text = cclosingcash.Text
            Dim TodayCash As Decimal = Val(creceipt.Text) - Val(cpayment.Text) - Val(ctodaycard.Text) - Val(ctodaycredit.Text) - Val(ctodayvoucher.Text)
            ctodaycash.Text = TodayCash
            Dim Expected As Decimal = Val(copeningcash.Text) + TodayCash + Val(LAdvanceRec.Text) - Val(LAdvancePay.Text)
            cbbalance.Text = Expected
            Dim Difference As Decimal = Val(cclosingcash.Text) - Expected
            cexcess.Text = If(Difference > 0, Difference, 0)
            cshortage.Text = If(Difference < 0, -Difference, 0)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Denomination_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles odgv.CellEndEdit, cdgv.CellEndEdit
        caldata()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
