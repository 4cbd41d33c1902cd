''' <summary>
''' Month settings of the attendance (Staffholidays_Master, one row per salary month as
''' frmStaffattendance names them): days in the month and holidays; the duties payable are the
''' days less the holidays.
''' </summary>
Public Class frmHoliday

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub Loaddata()
        DGV.Rows.Clear()
        ' The query maps nulls to '' or 0, so the Val calls below never see DBNull. Months are
        ' listed newest first, by Date and then by ID.
        For Each R As DataRow In Sql_Table("Select ID,IsNull(Name,'') as Name,IsNull(Monthdays,0) as Monthdays,IsNull(Holidays,0) as Holidays,IsNull(Duties,0) as Duties from Staffholidays_master Order By Date Desc,ID Desc").Rows
            Dim i As Integer = DGV.Rows.Add()
            ' The row's Tag holds the master ID, and BTNSave_Click uses it as the Where key when
            ' it writes the row back.
            DGV.Rows(i).Tag = Val(R("ID").ToString)
            DGV.Rows(i).Cells(MName.Name).Value = R("Name")
            DGV.Rows(i).Cells(MonthDays.Name).Value = Val(R("Monthdays").ToString)
            DGV.Rows(i).Cells(Holidays.Name).Value = Val(R("Holidays").ToString)
            DGV.Rows(i).Cells(Duties.Name).Value = Val(R("Duties").ToString)
        Next
    End Sub

    Private Sub frmHoliday_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaddata()
    End Sub

    Private Sub DGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        If e.RowIndex < 0 Then Exit Sub
        Dim Rw As DataGridViewRow = DGV.Rows(e.RowIndex)
        ' Holidays are capped at the month's days, so Duties never goes negative. For example, 30
        ' days with 32 holidays becomes 30 holidays and 0 duties.
        If Val(Rw.Cells(Holidays.Name).Value) > Val(Rw.Cells(MonthDays.Name).Value) Then Rw.Cells(Holidays.Name).Value = Val(Rw.Cells(MonthDays.Name).Value)
        ' This runs after an edit to any cell, Duties included, so a typed Duties value is
        ' replaced by days minus holidays.
        Rw.Cells(Duties.Name).Value = Val(Rw.Cells(MonthDays.Name).Value) - Val(Rw.Cells(Holidays.Name).Value)
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        ' Ends the cell being edited, so its value and its CellEndEdit recalculation are part of
        ' the saved row.
        DGV.EndEdit()
        Dim Result As Boolean = True
        For Each Rw As DataGridViewRow In DGV.Rows
            ' Every listed row is written, whether changed or not. Because And does not
            ' short-circuit, the rest are still executed after a failure, and Result stays False
            ' if any one failed.
            Result = Result And Sql_Execute("Update Staffholidays_master Set Monthdays=@p1,Holidays=@p2,Duties=@p3 Where ID=@p0", Val(Rw.Tag), Val(Rw.Cells(MonthDays.Name).Value), Val(Rw.Cells(Holidays.Name).Value), Val(Rw.Cells(Duties.Name).Value))
        Next
        ' If any update failed, no message is shown and the form stays open.
        If Result Then
            MsgBox("Updated")
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
