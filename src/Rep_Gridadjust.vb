Imports System.Data.SqlClient

''' <summary>
''' Edits the column layout of one grid as it is kept in GridAdjustment (the rows that
''' Grid_Template_Update writes and the screens read back when they open): caption, width, shown,
''' order and read-only, one row per field.
''' </summary>
Public Class Rep_Gridadjust
    Public Rep_Type As String = ""

    Public Sub USER_RIGHTS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Grid Adjust : " & GridName.Text
    End Sub

    ''' <summary>
    ''' Lists the stored fields of the grid named in GridName, in display order.
    ''' </summary>
    Public Sub BTN_SHOW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_SHOW.Click
        DGV.Rows.Clear()
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Using Cmd As New SqlCommand("Select Field,LabelName,Width,ISNull(Visiblity,'True') As Visiblity,Display_At,Readonlyfield From GridAdjustment Where GridName=@GridName Order By Display_At", Con)
                    Cmd.Parameters.Add(New SqlParameter("@GridName", GridName.Text))
                    Con.Open()
                    Using Dr As SqlDataReader = Cmd.ExecuteReader()
                        While Dr.Read()
                            DGV.Rows.Add(Dr("Field").ToString, Dr("LabelName").ToString, Val(Dr("Width").ToString), IsTrue(Dr("Visiblity")), Val(Dr("Display_At").ToString), IsTrue(Dr("Readonlyfield")))
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the edited rows back and closes with OK; the screens take the layout when they next
    ''' load their grid.
    ''' </summary>
    Private Sub BTN_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SAVE.Click
        DGV.EndEdit()
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                For Each R As DataGridViewRow In DGV.Rows
                    If R.IsNewRow Then Continue For
                    Using Cmd As New SqlCommand("Update GridAdjustment Set LabelName=@LabelName,Width=@Width,Visiblity=@Visiblity,Display_At=@Display_At,Readonlyfield=@Readonlyfield Where GridName=@GridName And Field=@Field", Con)
                        Cmd.Parameters.Add(New SqlParameter("@LabelName", If(R.Cells(LabelName.Name).Value, "").ToString))
                        Cmd.Parameters.Add(New SqlParameter("@Width", CDec(Val(If(R.Cells(FieldWidth.Name).Value, 0).ToString))))
                        Cmd.Parameters.Add(New SqlParameter("@Visiblity", IsTrue(R.Cells(Visiblity.Name).Value)))
                        Cmd.Parameters.Add(New SqlParameter("@Display_At", CDec(Val(If(R.Cells(Display_At.Name).Value, 0).ToString))))
                        Cmd.Parameters.Add(New SqlParameter("@Readonlyfield", IsTrue(R.Cells(Readonlyfield.Name).Value).ToString))
                        Cmd.Parameters.Add(New SqlParameter("@GridName", GridName.Text))
                        Cmd.Parameters.Add(New SqlParameter("@Field", R.Cells(Field.Name).Value.ToString))
                        Cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' A stored flag is a bit or the text True/1; anything else, NULL included, is False.
    ''' </summary>
    Private Function IsTrue(ByVal Value As Object) As Boolean
        If Value Is Nothing OrElse IsDBNull(Value) Then Return False
        Dim S As String = Value.ToString.ToLower
        Return S = "true" Or S = "1"
    End Function
End Class
