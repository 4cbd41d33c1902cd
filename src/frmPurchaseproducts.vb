' Shows the total purchased quantity per product for one day. It loads today first, then reloads
' when a date is picked in DATESEARCH, running the same query keyed on TDate.Tag.
Imports System.Data.SqlClient
Public Class frmPurchaseproducts
    Private Sub TDate_Click(sender As Object, e As EventArgs) Handles TDate.Click
        Using fm As New DATESEARCH
            If fm.ShowDialog = Windows.Forms.DialogResult.OK Then
                TDate.Text = Format(fm.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                ' Tag keeps the date as yyyy-MM-dd for the SQL string comparison, while Text holds
                ' the long readable form.
                TDate.Tag = Format(fm.MCalender.SelectionStart.Date, "yyyy-MM-dd")
                ' The date comes from each body row's header, matched on VNo, so all vouchers of
                ' that day are summed per Product.
                DGV.DataSource = General_Class.Get_Datatable("Select (Select Name from Master_Product Where ID=B.Product) as ProductName,(Select Description from Master_Product Where ID=B.Product) as TamilName,Sum(Quantity) as Qty from Purchase_body B " & _
                                " Where (Select Date from Purchase_Header Where B.VNo=VNo)='" & TDate.Tag & "'" & _
                                " Group By Product Order By ProductName")
                ' Indexes follow the select order: name, description, quantity, weighted 40:40:20.
                DGV.Columns(0).FillWeight = 40
                DGV.Columns(1).FillWeight = 40
                DGV.Columns(2).FillWeight = 20
            End If
        End Using
    End Sub

    Private Sub frmPurchaseproduct_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            TDate.Text = Format(Now.Date, "dddd,  dd , MMMM,  yyyy")
            TDate.Tag = Format(Now.Date, "yyyy-MM-dd")
            DGV.DataSource = General_Class.Get_Datatable("Select (Select Name from Master_Product Where ID=B.Product) as ProductName,(Select Description from Master_Product Where ID=B.Product) as TamilName,Sum(Quantity) as Qty from Purchase_body B " & _
                           " Where (Select Date from Purchase_Header Where B.VNo=VNo)='" & TDate.Tag & "'" & _
                           " Group By Product Order By ProductName")
            DGV.Columns(0).FillWeight = 40
            DGV.Columns(1).FillWeight = 40
            DGV.Columns(2).FillWeight = 20
        Catch ex As Exception
            ' A failure anywhere in loading is only reported here.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
