''' <summary>
''' Shows the sales invoices for one chosen day in a grid and prints selected invoices by voucher
''' number. The date is set to today on load and replaced by a calendar pick, which also clears the
''' grid before it is refilled. Printing goes through the shared print helper under the same report
''' key, either from a row's Print cell or from a typed row number or range.
''' </summary>
Public Class frmSalesprint
    Dim Datevalue As Date
    Private Sub TDate_Click(sender As Object, e As EventArgs) Handles TDate.Click
        Using M As New frmMonthCalender
            If M.ShowDialog = DialogResult.OK Then
                TDate.Text = Format(M.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                Datevalue = M.MCalender.SelectionStart.Date
                DGV.Rows.Clear()
                LoadVNo()
            End If
        End Using
    End Sub
    Private Sub frmSalesprint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Datevalue = Now.Date
        TDate.Text = Format(Now.Date, "dddd,  dd , MMMM,  yyyy")
        LoadVNo()
    End Sub
    Sub LoadVNo()
        Try
            Dim dtm As New DataTable
            ' The date is written month first into the query text; the server's SNo only orders
            ' the rows, and the numbers shown come from the loop counter.
            dtm = General_Class.Get_Datatable("Select Row_Number() Over ( Order By dbo.Removechar(VNo)) as SNo,VNo,Convert(Nvarchar(20),Date) as Date,(Select Name from Master_Account where H.Account=ID) as Name,TotalItems,Invoicevalue  from Sales_Header H Where Date='" & Format(Datevalue, "MM/dd/yyyy") & "' Order By SNo")
            For i As Integer = 0 To dtm.Rows.Count - 1
                DGV.Rows.Add()
                ' Rows are addressed by i, so this relies on the grid being empty before the loop.
                DGV.Rows(i).Cells(SNo.Name).Value = i + 1
                DGV.Rows(i).Cells(VNo.Name).Value = dtm.Rows(i)("VNo")
                DGV.Rows(i).Cells(BDate.Name).Value = dtm.Rows(i)("Date")
                DGV.Rows(i).Cells(Account.Name).Value = dtm.Rows(i)("Name")
                DGV.Rows(i).Cells(Items.Name).Value = dtm.Rows(i)("TotalItems")
                DGV.Rows(i).Cells(Amount.Name).Value = dtm.Rows(i)("Invoicevalue")
                DGV.Rows(i).Cells(Print.Name).Value = "Print"
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Input is one 1-based row number or a range such as "2-4", which prints the rows at
        ' indexes 1 to 3.
        If Not TextBox1.Text.Contains("-") Then
            Dim I As Integer
            I = Val(TextBox1.Text)
            ' Val gives 0 for non-numeric text, which fails this check, so nothing prints.
            If I > 0 And I <= DGV.Rows.Count Then
                General_Class.Set_PrintInfo("SALES_1", DGV.Rows(I - 1).Cells(VNo.Name).Value, False, "", 0, "")
            End If
        Else
            Dim A() As String = TextBox1.Text.Split("-")
            Dim I As Integer = Val(A(0)) - 1
            Dim J As Integer = Val(A(1)) - 1
            If I >= 0 And J <= DGV.Rows.Count - 1 And I <= J Then
                For K As Integer = I To J
                    General_Class.Set_PrintInfo("SALES_1", DGV.Rows(K).Cells(VNo.Name).Value, False, "", 0, "")
                Next
            End If
        End If

    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        Try
            ' A click on the header row or the row headers gives an index of -1, and the resulting
            ' exception is swallowed by the Catch.
            If DGV.Columns(e.ColumnIndex).Name = Print.Name Then
                General_Class.Set_PrintInfo("SALES_1", DGV.Rows(e.RowIndex).Cells(VNo.Name).Value, False, "", 0, "")
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
