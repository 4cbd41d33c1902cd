''' <summary>
''' Saves receipt and payment entries for one user and date to Daycash_Advance and lists them in a
''' grid. UserID and Datevalue must be set before the form loads, because both the insert and the
''' reload filter on them.
''' </summary>
Public Class frmDaybook_Advance
    Public UserID As Integer = 0
    Public Datevalue As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' An entry needs a particular and at least one nonzero amount, and Val turns nonnumeric
        ' text into 0.
        If (Val(Receipttxt.Text) <> 0 Or Val(Paymenttxt.Text) <> 0) And ParticularTxt.Text <> "" Then
            ' A failed insert leaves the grid and inputs untouched, while a successful one reloads
            ' the grid, which also clears the inputs.
            If General_Class.Cmd_Execute("Insert Into Daycash_Advance(Particular,Username,Date,Receipt ,Payment)Values('" & Replace(ParticularTxt.Text, "'", "''") & "','" & UserID & "','" & Replace(Datevalue, "'", "''") & "','" & Val(Receipttxt.Text) & "' ,'" & Val(Paymenttxt.Text) & "')") = True Then
                Loaddata()
            End If
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub Loaddata()
        Try

            Dim dt As DataTable = General_Class.Get_Datatable("Select Particular,Receipt ,Payment from Daycash_Advance where username='" & UserID & "' AND Date='" & Replace(Datevalue, "'", "''") & "'")
            ' Clearing first keeps grid row i aligned with result row i.
            GV.Rows.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                GV.Rows.Add()
                GV.Rows(i).Cells(Particular.Name).Value = dt.Rows(i).Item(0)
                GV.Rows(i).Cells(Receipt.Name).Value = dt.Rows(i).Item(1)
                GV.Rows(i).Cells(Payment.Name).Value = dt.Rows(i).Item(2)
                GV.Rows(i).Cells(NoShow.Name).Value = "edit"
            Next
            Receipttxt.Text = "" : Paymenttxt.Text = "" : ParticularTxt.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub frmDaybook_Advance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loaddata()
    End Sub
End Class
