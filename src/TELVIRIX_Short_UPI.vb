' Lists sales headers with a nonzero bank receipt and a UPI status other than cleared or
' cancelled, dated up to DATEVALUE and optionally limited to the current company. Load builds the
' query and Dash_CreditRec fills the grid and a total label. Clicking a View cell opens
' frmUPIClear for that voucher, while the clear-all button marks every matching header as cleared.
' Each path sets this form's DialogResult to OK on success. DATEVALUE must be set before the form
' loads, because both the list query and the bulk update read it.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports
Imports DevExpress.XtraLayout.Customization

Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Blending
Imports DevExpress.Data
Imports System.Drawing.Printing

Public Class TELVIRIX_Short_UPI
    ''' <summary>
    ''' Load overwrites this, so any value assigned beforehand is replaced.
    ''' </summary>
    Public Query As String = ""
    ''' <summary>
    ''' Set from the Companywise general option; when it is 1, CompanyStr holds an extra company
    ''' condition that both the list query and the update append.
    ''' </summary>
    Dim CompanyWise As Integer = 0
    Dim CompanyStr As String = ""
    Dim CompanyStr1 As String = ""
    ''' <summary>
    ''' Grand total of all listed amounts, reset on each fill.
    ''' </summary>
    Dim Value As Decimal = 0
    Public DATEVALUE As String = ""

    ''' <summary>
    ''' The UPIName subtotals depend on the query's sort order, because a new segment starts
    ''' whenever the name changes from the previous row.
    ''' </summary>
    Public Sub Dash_CreditRec()
        Try
            DGV.Rows.Clear()
            Dim dt As New DataTable
            dt = Get_Datatable(Query)
            Dim StrVal As String = ""
            Dim I As Short = 0
            Value = 0


            Dim bankStr As String = ""
            Dim Value1 As Decimal = 0
            Dim bankname As String = ""

            For j As Integer = 0 To dt.Rows.Count - 1
                Try

                    DGV.Rows.Add()
                    DGV.Rows(I).Cells(CustomerName.Name).Value = dt.Rows(j)("Customer")
                    DGV.Rows(I).Cells(Bank.Name).Value = dt.Rows(j)("BankName")

                    DGV.Rows(I).Cells(VNo.Name).Value = dt.Rows(j)("VNo")
                    DGV.Rows(I).Cells(Amount.Name).Value = dt.Rows(j)("Amount")
                    DGV.Rows(I).Cells(Invoicevalue.Name).Value = dt.Rows(j)("Invoicevalue")
                    DGV.Rows(I).Cells(UDate.Name).Value = dt.Rows(j)("UDate")
                    DGV.Rows(I).Cells(UPIName.Name).Value = dt.Rows(j)("UPIName")

                    ' Example: UPI names A:100, A:50, B:20 give bankname A with Value1 150, then B
                    ' triggers appending a tab and "A:150", and B:20 is appended after the loop.
                    ' The same name under two banks forms two segments.
                    If bankname <> DGV.Rows(I).Cells(UPIName.Name).Value Then
                        ' The first row has nothing accumulated yet, so no segment is written.
                        If I <> 0 Then
                            bankStr = bankStr & vbTab & bankname & ":" & Value1
                        End If
                        bankname = DGV.Rows(I).Cells(UPIName.Name).Value
                        Value1 = dt.Rows(j)("Amount")
                    Else
                        Value1 = Value1 + dt.Rows(j)("Amount")

                    End If
                    DGV.Rows(I).Cells(TransInfo.Name).Value = dt.Rows(j)("Transinfo")
                    DGV.Rows(I).Cells(Status.Name).Value = dt.Rows(j)("UPIStatus")

                    Value = Value + Val(DGV.Rows(I).Cells(Amount.Name).Value)
                    DGV.Rows(I).Cells(View.Name).Value = "Ok"

                    I = I + 1

                Catch ex As Exception

                End Try
            Next
            ' Flushes the last group. With no rows this still appends a tab, a colon and 0.
            bankStr = bankStr & vbTab & bankname & ":" & Value1
            Total.Text = "Total Received:" & Value & "" & bankStr
        Catch ex As Exception
            Cus_Msg_Box(MAINFORM.CompanyName.Caption, ex.Message, False, "", "OK")
        End Try
    End Sub

    Private Sub Punkdashboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CompanyWise = Val(MAINFORM.GENERAL_OPTIONS_1.Item("Companywise"))
        If CompanyWise = 1 Then
            ' The company id is passed through Val, so only its numeric value enters the SQL text.
            CompanyStr = "  And Company='" & Val(MAINFORM.CompanyName.Tag) & "' "
            CompanyStr1 = "  Company='" & Val(MAINFORM.CompanyName.Tag) & "' And  "
        End If

        ' Sorting by bank name and then UPIName keeps equal names adjacent for the subtotals.
        ' Quotes in DATEVALUE are doubled before embedding.
        Query = "select (BankReceipt) as Amount,VNo,Convert(nvarchar(20),Date) as UDate ,Invoicevalue,isnull((Select name from Master_Account where M.Bankaccount=id),'') as BankName,isnull((Select name from Master_Account where M.Account=id),'') as Customer,isnull(Remarks1,'') as UPIName,IsNull(Remarks4,'') as Transinfo,IsNull(UPIStatus,'PENDING') AS UPIStatus  from Sales_Header M Where isnull(BankReceipt,0)<>0 And IsNull(UPIStatus,'') NOT IN('CLEARED','CANCELLED') " & CompanyStr & " AND DATE<='" & Replace(DATEVALUE, "'", "''") & "' Order By (Select name from Master_Account where M.Bankaccount=id),UPIName,Date,VNo Desc "
        Me.Dash_CreditRec()

    End Sub

    Private Sub DGV_Cellclick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        Try
            ' Only the View column opens the dialog. A header click gives RowIndex -1, which
            ' throws and is swallowed by the catch.
            If Me.DGV.Columns(e.ColumnIndex).Name = View.Name Then
                Dim f1 As New frmUPIClear
                Dim dt As New DataTable
                Dim VoucherNo As String = Me.DGV.Rows(e.RowIndex).Cells(VNo.Name).Value
                ' Reloads the voucher by VNo to also fetch UPIRemarks. Only the first matching row
                ' is used.
                dt = Get_Datatable("select (BankReceipt) as Amount,Convert(nvarchar(20),Date) as UDate ,Invoicevalue,isnull((Select name from Master_Account where M.Bankaccount=id),'') as BankName,isnull((Select name from Master_Account where M.Account=id),'') as Customer,isnull(Remarks1,'') as UPIName,IsNull(Remarks4,'') as Transinfo,IsNull(UPIStatus,'PENDING') AS UPIStatus,IsNull(UPIRemarks,'') as UPIRemarks,VNo  from Sales_Header M Where VNo='" & Replace(VoucherNo, "'", "''") & "' ")
                If dt.Rows.Count <> 0 Then
                    Dim j As Integer = 0
                    f1.LInvoicevalue.Text = dt.Rows(j)("Amount")
                    f1.invoicevalue.Text = dt.Rows(j)("Invoicevalue")
                    f1.Bankname.Text = dt.Rows(j)("BankName")
                    f1.UPIName.Text = dt.Rows(j)("UPIName")
                    f1.Transinfo.Text = dt.Rows(j)("Transinfo")

                    f1.VNo.Text = dt.Rows(j)("VNo")
                    f1.Bankname.Text = dt.Rows(j)("BankName")
                    f1.Lstatus.Text = dt.Rows(j)("UPIStatus")
                    f1.TRemarks.Text = dt.Rows(j)("UPIRemarks")
                    f1.lvno.Text = VoucherNo
                    ' Passing OK through lets the caller know data changed.
                    If f1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                End If
                ' The dialog is disposed whether or not a row was found.
                f1.Dispose()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub showhistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearall.Click
        ' CDate requires DATEVALUE to parse as a date; otherwise the handler throws before asking.
        If Cus_Msg_Box("Confirm to Clear", "Confirm to Clear Upi data " & vbCrLf & "Until " & Format(CDate(DATEVALUE), "dd/MM/yyyy"), False, "", "YESNO") = "YES" Then
            ' This update uses the same company, BankReceipt and status filters as the load query,
            ' so it marks only the listed rows dated up to DATEVALUE.
            If Cmd_Execute("update Sales_Header set UPIStatus='CLEARED' where isnull(BankReceipt,0)<>0 And IsNull(UPIStatus,'') NOT IN('CLEARED','CANCELLED') " & CompanyStr & " AND DATE<='" & Replace(DATEVALUE, "'", "''") & "'") = True Then
                Cus_Msg_Box(MAINFORM.CompanyName.Caption, "UPI CLEARD", False, "", "OK")
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If

    End Sub

End Class
