' Lists staff accounts (account type 6) that have all four job times set, no release date, and no
' attendance row for the date in DateValue, so the user can tick rows and confirm with OK. On
' load, the form reads two company-wise options from MAINFORM. LoadData then adds an optional
' company filter and refills the grid. LoadData reads DateValue, so DateValue is set before the
' form loads, or LoadData is called again afterwards.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.Utils
Imports System.Data.SqlClient

Public Class frmStaffinfo

    ''' <summary>
    ''' Text compared with Staffattendance_body.Date; single quotes are doubled before it is placed
    ''' in the query.
    ''' </summary>
    Public DateValue As String = ""
    Dim COMPANY_WISE_ACCOUNT_TYPE As String = ""
    Dim CompanyWise As Integer = 0
    ''' <summary>
    ''' Extra WHERE clause for the company; stays empty unless LoadData sets it, and once set it is
    ''' kept for later LoadData calls.
    ''' </summary>
    Dim CWStr As String = ""
    Dim Dt As DataTable = New DataTable()
    Dim A_Dt As DataTable = New DataTable()
    Private Sub UploadCustomers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If reading either option fails, both fall back to values that add no company filter.
            CompanyWise = MAINFORM.GENERAL_OPTIONS_1("Companywise")
            COMPANY_WISE_ACCOUNT_TYPE = MAINFORM.GENERAL_OPTIONS_1("COMPANY_WISE_ACCOUNT_TYPE")
        Catch ex As Exception
            COMPANY_WISE_ACCOUNT_TYPE = ""
            CompanyWise = 0
        End Try
        Call LoadData()
    End Sub
    Public Sub LoadData()
        Try
            If (CompanyWise = 1) Then
                ' The company filter is added only when the company-wise option is 1 and the
                ' account-type option lists 6, the account type the query selects.
                If (System.Text.RegularExpressions.Regex.IsMatch(COMPANY_WISE_ACCOUNT_TYPE, "(^|\D)6(\D|$)")) Then
                    CWStr = "  And Company= " & MAINFORM.CompanyName.Tag & "  "
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            Dim Dt As DataTable = New DataTable()
            Dt = General_Class.Get_Datatable("select  ID,Name,ISNULL(Street,'') +Address1 as Address,City,Phone1 as Phone from Master_Account Where AccountType =6 " & CWStr & " and Id Not In (Select Account from Staffattendance_body where Date='" & Replace(DateValue, "'", "''") & "') AND Jobtime1 Is Not Null  AND Jobtime2 Is Not Null AND Jobtime3 Is Not Null AND Jobtime4 Is Not Null And  Dateofreleave is null")
            ' Clearing first makes each call replace the grid contents instead of appending to
            ' them.
            DGV.Rows.Clear()
            CheckIT.ReadOnly = False
            Dim xRow As Integer = 0
            Dim hT As Integer = 0
            For i As Integer = 0 To Dt.Rows.Count - 1 Step 1
                DGV.Rows.Add()
                ' Row headers show 1-based numbers; hT always equals i here.
                DGV.Rows(hT).HeaderCell.Value = (i + 1).ToString
                DGV.Rows(hT).Cells(SName.Name).Value = Dt.Rows(i).Item("Name")
                ' The name cell's Tag carries the account ID alongside the displayed name.
                DGV.Rows(hT).Cells(SName.Name).Tag = Dt.Rows(i).Item("ID")
                DGV.Rows(hT).Cells(Address.Name).Value = Dt.Rows(i).Item(Address.Name)
                DGV.Rows(hT).Cells(City.Name).Value = Dt.Rows(i).Item(City.Name)
                DGV.Rows(hT).Cells(Phone.Name).Value = Dt.Rows(i).Item(Phone.Name)
                hT += 1
            Next

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub REPORTGRID_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Setting DialogResult closes a modally shown form with an OK result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub BtnSelectall_Click(sender As System.Object, e As System.EventArgs) Handles BtnSelectall.Click
        For RW As Integer = 0 To DGV.RowCount - 1 Step 1
            ' Ticks every row, including rows that are already ticked.
            DGV.Rows(RW).Cells(CheckIT.Name).Value = True
        Next
    End Sub
End Class
