''' <summary>
''' Lists the sales invoices recorded for one day in a grid and sends chosen ones to printing
''' through Set_PrintInfo, keyed by the invoice number in the VNo column. On load the day is today,
''' and LoadVNo fills the grid from Sales_Body for the stored date. Invoices can be printed one row
''' at a time through the Print cell, or by typing a row number or range into the text box.
''' </summary>
Public Class frmBulkInvoice
    ''' <summary>
    ''' The day whose invoices are listed; set to today on load and replaced by a calendar pick.
    ''' </summary>
    Dim Datevalue As Date

    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDate.Click
        Using Frm As New frmMonthCalender
            If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                TDate.Text = Format(Frm.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                ' Only the stored date and the label change here; the grid keeps its rows until
                ' LoadVNo runs again.
                Me.Datevalue = Frm.MCalender.SelectionStart.Date
            End If
        End Using
    End Sub

    Private Sub frmSalesprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must be set before LoadVNo, because the query filters on this date.
        Datevalue = Now.Date
        Me.TDate.Text = Format(Now.Date, "dddd,  dd , MMMM,  yyyy")
        LoadVNo()
    End Sub

    Sub LoadVNo()
        Try
            Dim Dt As New DataTable
            ' The date is sent as an MM/dd/yyyy string literal; any error ends filling silently,
            ' keeping rows added so far.
            Dt = Get_Datatable("Select Row_Number() Over ( Order By dbo.Removechar(VNo)) as SNo,VNo,Convert(Nvarchar(20),Date) as Date," & _
                               "(Select Name from Master_Account where H.Account=ID) as Name,(select name from master_product where id=h.product) as product," & _
                               "Invoicevalue  from Sales_Body H Where Date='" & Format(Me.Datevalue, "MM/dd/yyyy") & "' Order By SNo")
            For I = 0 To Dt.Rows.Count - 1
                Me.DGV.Rows.Add()
                Me.DGV.Rows(I).Cells(SNo.Name).Value = I + 1
                Me.DGV.Rows(I).Cells(VNo.Name).Value = Dt.Rows(I).Item("VNo")
                Me.DGV.Rows(I).Cells(BDate.Name).Value = Dt.Rows(I).Item("Date")
                Me.DGV.Rows(I).Cells(Account.Name).Value = Dt.Rows(I).Item("Name")
                Me.DGV.Rows(I).Cells(Product.Name).Value = Dt.Rows(I).Item("product")
                Me.DGV.Rows(I).Cells(Amount.Name).Value = Dt.Rows(I).Item("Invoicevalue")
                Me.DGV.Rows(I).Cells(Print.Name).Value = "Print"
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Me.TextBox1.Text.Contains("-") = False Then
            ' Val gives 0 for non-numeric text, which fails the check below; "3" prints the third
            ' row.
            Dim Index As Integer = Val(Me.TextBox1.Text)
            If Index > 0 And Index <= Me.DGV.Rows.Count Then
                Set_PrintInfo("SALES_1", CStr(DGV.Rows(Index - 1).Cells(VNo.Name).Value), False, "", 0, "")
            End If
        Else
            Dim Txt() As String = Me.TextBox1.Text.Split("-")
            ' "2-5" gives Start 1 and Col 4, printing rows 2 through 5; reversed or out-of-range
            ' bounds print nothing.
            Dim Start As Integer = Val(Txt(0)) - 1
            Dim Col As Integer = Val(Txt(1)) - 1
            If Start >= 0 And Start <= Me.DGV.Rows.Count - 1 And Start <= Col And Col >= 0 And Col <= Me.DGV.Rows.Count - 1 Then
                For I = Start To Col
                    Set_PrintInfo("SALES_1", CStr(DGV.Rows(I).Cells(VNo.Name).Value), False, "", 0, "")
                Next
            End If
        End If
    End Sub

    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        Try
            ' A header click gives row index -1, and the resulting error is swallowed by the
            ' Catch.
            If Me.DGV.Columns(e.ColumnIndex).Name = Print.Name Then
                Set_PrintInfo("SALES_1", CStr(Me.DGV.Rows(e.RowIndex).Cells(VNo.Name).Value), False, "", 0, "")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Dim Frm As New frmAccountproductfix
        If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    Private Sub BTNGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNGenerate.Click

    End Sub
End Class
