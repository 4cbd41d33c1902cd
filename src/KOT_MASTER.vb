' Hosts three master-data screens (products, tables and staff) as borderless child forms inside
' CPanel, showing one at a time. A button click is routed by the sender's control name to Product,
' Tables or Waiter. Each of these builds a new form, hides every form already in the panel, and
' re-shows the one whose Name matches. The new form is added only when no match exists, so each
' screen lives at most once in the panel. The products screen is opened first when the window is
' shown.
Imports DevExpress.XtraEditors

Public Class KOT_MASTER
    Private Sub BTN_Sales_Click(sender As Object, e As EventArgs) Handles BTN_Product.Click, BTN_Tables.Click, BTN_Waiter.Click
        ' The sender is read late-bound and compared by control name, so each of the three handled
        ' buttons matches exactly one screen method.
        Dim _Text As String = sender.Name
        If _Text = BTN_Waiter.Name Then Waiter()
        If _Text = BTN_Tables.Name Then Tables()
        If _Text = BTN_Product.Name Then Product()
    End Sub
    Public Sub Product()
        Try
            Dim _Form As New MASTER_Kotproduct
            With _Form
                _Form.Name = "MASTER_PRODUCTS_NEW"
                _Form.TopLevel = False
                _Form.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ' The form's Name is the lookup key. The loop hides every hosted form and re-shows
                ' only the one carrying that key, so an existing screen keeps its state between
                ' switches.
                Dim IsExist As Integer = 0
                For c = 0 To CPanel.Controls.Count - 1
                    CPanel.Controls(c).Hide()
                    If CPanel.Controls(c).Name = "MASTER_PRODUCTS_NEW" Then
                        Dim _IsRefresh = CPanel.Controls(c)
                        CPanel.Controls(c).Show()
                        IsExist = 1
                    End If
                Next
                If IsExist = 0 Then
                    CPanel.Controls.Add(_Form)
                    _Form.Show()
                Else
                    ' A screen with this key is already hosted, so the freshly built form was
                    ' never shown and is disposed.
                    _Form.Dispose()
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>The waiters are the staff accounts, listed as Account > Staff lists them.</summary>
    Public Sub Waiter()
        Try
            Dim _Form As New frmMastercustomer
            ' These settings are applied before the form is added, so the shared customer form
            ' opens with the staff title and button text.
            _Form.Accounttype = 6
            _Form.Root = "STAFF"
            _Form.MPName.Text = "STAFF"
            _Form.BTN_Newaccount.Text = "New Staff"
            _Form.Name = "MASTER_KOTWAITERS"
            _Form.TopLevel = False
            _Form.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Dim IsExist As Integer = 0
            ' This is the same hide-all and show-match pass as in Product, keyed on
            ' MASTER_KOTWAITERS.
            For c = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(c).Hide()
                If CPanel.Controls(c).Name = "MASTER_KOTWAITERS" Then
                    CPanel.Controls(c).Show()
                    IsExist = 1
                End If
            Next
            If IsExist = 0 Then
                CPanel.Controls.Add(_Form)
                _Form.Show()
            Else
                _Form.Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub Tables()
        Try
            Dim _Form As New frmMasterTable
            With _Form
                _Form.Name = "MASTER_KOTTABLES"
                _Form.TopLevel = False
                Dim IsExist As Integer = 0
                For c = 0 To CPanel.Controls.Count - 1
                    CPanel.Controls(c).Hide()
                    If CPanel.Controls(c).Name = "MASTER_KOTTABLES" Then
                        Dim _IsRefresh = CPanel.Controls(c)
                        CPanel.Controls(c).Show()
                        IsExist = 1
                    End If
                Next
                If IsExist = 0 Then
                    CPanel.Controls.Add(_Form)
                    _Form.Show()
                Else
                    _Form.Dispose()
                End If
            End With
        Catch ex As Exception

        End Try

    End Sub
    Sub HideInfo()
      
    End Sub
    Private Sub REP_GENERATE_Load(sender As Object, e As EventArgs) Handles Me.Load
        HideInfo()
    End Sub

    Private Sub REP_GENERATE_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
       
    End Sub

    Private Sub REP_GENERATE_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The rounding is reapplied on every resize so that the panel's outline follows its new
        ' size.
        RoundShapeMOD.RoundShape(CPanel, 48)
    End Sub
    Private Sub REP_GENERATE_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Product runs when the window is first shown, so the products screen is the initial view.
        Product()
    End Sub
End Class
