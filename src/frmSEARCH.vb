''' <summary>
''' A search dialog that filters a grid as the user types. Each character typed in DGV is appended
''' to TITLELabel's text, and that text replaces "#values#" in the Query SQL, which is then reloaded
''' into DGV. Moving between cells copies the row's column 1 into LName.Text and its column 0 into
''' LName.Tag. Enter or double-click saves these into Quota and QuotaID and closes the dialog with
''' OK. Escape closes it with Cancel. Query must be set before the form loads.
''' </summary>
Public Class frmSEARCH

    Public Const WM_LBLKeyDown As Integer = &HA1
    Public Const HTCaption As Integer = 2

    Public Query As Object = ""
    Public Quota As String = ""
    Public QuotaID As String = ""
    Private StopCellEnter As Boolean = False

    Private Sub TITLELabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Releasing capture and passing this message with HTCaption to the default window
            ' procedure lets a press on the label drag the form like its caption.
            TITLELabel.Capture = False
            Dim m As Message = Message.Create(Me.Handle, WM_LBLKeyDown, New IntPtr(HTCaption), IntPtr.Zero)
            Me.DefWndProc(m)
        End If
    End Sub
 
    Private Sub POINTSCUSTOMER_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        LoadSUBPRODUCT()
    End Sub
    Private Sub ACCOUNTGROUP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub
#Region "LoadAccount"
    Public Sub LoadSUBPRODUCT()
        Dim mytable As New DataTable
        ' Single quotes are doubled so the typed text can sit inside a quoted SQL literal, e.g.
        ' O'Neil becomes O''Neil.
        mytable = General_Class.Get_Datatable(Query.ToString.Replace("#values#", TITLELabel.Text.Replace("'", "''")))
        DGV.DataSource = mytable

        ' "N" is non-empty, so Setcurrent only hides column 0 and keeps the grid's own current
        ' cell.
        Call Setcurrent("N")
        DGV.Focus()
    End Sub
#End Region
#Region "getcurrentproduct"
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Quota = LName.Text
                QuotaID = LName.Tag
                LName.Text = DGV.CurrentRow.Cells(1).Value

                LName.Tag = DGV.CurrentRow.Cells(0).Value
                ' Stops the CellEnter raised while the dialog closes from overwriting LName.
                StopCellEnter = True
                DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
            End Try
        End If
        If e.KeyCode = Keys.Back Then
            Try
                ' Drops the last typed character. On empty text Substring throws, the error is
                ' swallowed and the grid is not reloaded.
                TITLELabel.Text = TITLELabel.Text.Substring(0, TITLELabel.Text.Length - 1)
                LoadSUBPRODUCT()
            Catch ex As Exception
            End Try
        End If

    End Sub
    Private Sub DGV_DoubleClick(sender As Object, e As System.EventArgs) Handles DGV.DoubleClick
        Try
            If DGV.CurrentRow Is Nothing Then Exit Sub
            Quota = LName.Text
            QuotaID = LName.Tag
            DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "setcurrent"
    Public Sub Setcurrent(Optional ByVal STR As String = "")
        Try
            DGV.Focus()
            ' Column 0 holds the value copied to LName.Tag, so it is hidden from view.
            Me.DGV.Columns(0).Visible = False

            If STR = "" Then
                ' With no rows, Rows(0) throws and the catch leaves the grid unchanged.
                Me.DGV.CurrentCell = Me.DGV.Rows(0).Cells(1)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region ""
    Private Sub DGV_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEnter
        Try
            Me.DGV.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
            If StopCellEnter = False Then
                LName.Text = DGV.CurrentRow.Cells(1).Value

                LName.Tag = DGV.CurrentRow.Cells(0).Value
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
 
#Region ""
    Private Sub DGV_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGV.KeyPress
        Try
            Dim KeyAscii As Integer = Asc(e.KeyChar)
            ' Backspace is handled in DGV_KeyDown, so skipping it here keeps character 8 out of
            ' the filter text.
            If KeyAscii = 8 Then
                Exit Sub
            End If
            TITLELabel.Text &= e.KeyChar
            LoadSUBPRODUCT()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub BTNNew_Click(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
