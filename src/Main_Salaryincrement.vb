''' <summary>
''' Salary increments of the staff (Master_Account type 6). Each increment is a dated row of
''' Staffincrement_Body; the salary report (REPSalary_Module) adds the increments dated up to a
''' month to the basic salary.
''' </summary>
Public Class Main_Salaryincrement

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub Loaddata()
        DGV.Rows.Clear()
        ' Only increments dated on or before the chosen date are summed, so an earlier date shows
        ' salaries as they stood then. Staff with no increments get 0.
        Dim Dt As DataTable = Sql_Table("Select ID,Name,IsNull(Phone1,'') as Phone,IsNull(BasicSalary,0) as BasicSalary,IsNull((Select Sum(Amount) from Staffincrement_Body Where Account=M.ID And Date<=@p0),0) as Increments from Master_Account M Where AccountType=6 And IsNull(IsGroup,0)=0 Order By Name", TDate.DateTime.Date)
        For Each R As DataRow In Dt.Rows
            Dim i As Integer = DGV.Rows.Add()
            ' The row Tag keeps the account ID, which Save writes as Staffincrement_Body.Account.
            DGV.Rows(i).Tag = Val(R("ID").ToString)
            DGV.Rows(i).Cells(SName.Name).Value = R("Name")
            DGV.Rows(i).Cells(Phone.Name).Value = R("Phone")
            DGV.Rows(i).Cells(BasicSalary.Name).Value = Val(R("BasicSalary").ToString)
            DGV.Rows(i).Cells(Increments.Name).Value = Val(R("Increments").ToString)
            ' Each row starts with a "0" increment so Save skips rows nobody touched.
            DGV.Rows(i).Cells(Increment.Name).Value = "0"
            ' New salary is basic plus increments so far. For example, 10000 + 1500 gives 11500.
            DGV.Rows(i).Cells(NewSalary.Name).Value = Val(R("BasicSalary").ToString) + Val(R("Increments").ToString)
        Next
    End Sub

    Private Sub Main_Salaryincrement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TDate.DateTime = Now.Date
        Loaddata()
    End Sub

    Private Sub BTNRefresh_Click(sender As Object, e As EventArgs) Handles BTNRefresh.Click, TDate.EditValueChanged
        ' Load sets TDate, which fires this handler while the form is still hidden. The Visible
        ' check skips that call, so Load's own Loaddata runs only once.
        If Me.Visible Then Loaddata()
    End Sub

    ''' <summary>An increment may be typed as an amount or as a percentage (10%) of the present salary.</summary>
    Private Sub DGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        If e.RowIndex < 0 Then Exit Sub
        Dim Rw As DataGridViewRow = DGV.Rows(e.RowIndex)
        ' Present salary is basic plus earlier increments. A percentage applies to this value, not
        ' to basic alone.
        Dim Present As Decimal = Val(Rw.Cells(BasicSalary.Name).Value) + Val(Rw.Cells(Increments.Name).Value)
        Dim S As String = "" & Rw.Cells(Increment.Name).Value
        ' Val reads the number before the % sign. For example, "10%" on a present salary of 11500
        ' becomes 1150, rounded to a whole amount.
        If S.Contains("%") Then Rw.Cells(Increment.Name).Value = Math.Round(Present * Val(S) / 100, 0)
        Rw.Cells(NewSalary.Name).Value = Present + Val(Rw.Cells(Increment.Name).Value)
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        ' EndEdit commits the cell still being typed, so its value and any % conversion are in
        ' place before the rows are read.
        DGV.EndEdit()
        Dim Count As Integer = 0
        For Each Rw As DataGridViewRow In DGV.Rows
            If Val(Rw.Cells(Increment.Name).Value) = 0 Then Continue For
            ' Each row is inserted on its own and dated with TDate. Count counts only the inserts
            ' that succeeded.
            If Sql_Execute("Insert Into Staffincrement_Body(Account,Amount,Date)Values(@p0,@p1,@p2)", Val(Rw.Tag), Val(Rw.Cells(Increment.Name).Value), TDate.DateTime.Date) Then Count += 1
        Next
        If Count = 0 Then
            MsgBox("No Increment Entered")
            Exit Sub
        End If
        MsgBox(Count & " Increment(s) Saved")
        ' Reloading folds the new rows into Increments, because they are dated on TDate, and
        ' resets each Increment to 0.
        Loaddata()
    End Sub
End Class
