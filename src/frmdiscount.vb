''' <summary>
''' Keyboard-driven dialog for a discount amount and reason: one KeyDown handler shared by both
''' boxes toggles a percent sign and returns DialogResult.OK on Enter, while Load and Shown set the
''' reason suggestions and the first focus.
''' </summary>
Public Class frmdiscount

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TDiscountReason.KeyDown, Nametxt.KeyDown
        ' Ctrl in either box edits the amount box; Val keeps only the leading number, so "15"
        ' becomes "15%" and "15%" becomes "15".
        If e.KeyCode = Keys.ControlKey Then
            If Nametxt.Text.Contains("%") = False Then
                Nametxt.Text = Val(Nametxt.Text) & "%"
            Else
                Nametxt.Text = Val(Nametxt.Text)
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' With the reason panel hidden, Enter in the amount box accepts; otherwise it moves
            ' focus to the reason box, where Enter accepts.
            If PReason.Visible = False Then

                If sender.nAME = Nametxt.Name Then
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                    Exit Sub
                End If
            End If
            If sender.nAME = TDiscountReason.Name Then
                Me.DialogResult = DialogResult.OK
                Me.Close()

            Else
                TDiscountReason.Focus()

            End If
        End If
    End Sub

    Private Sub frmdiscount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim acsc(2) As String

        Dim str As AutoCompleteStringCollection

        acsc(0) = "PRO-RATA DISCOUNT"
        acsc(1) = "CLAIM REPLACEMENT"
        acsc(2) = "LESS"
        str = New AutoCompleteStringCollection()
        str.AddRange(acsc)
        ' Suggestions come only from these three fixed phrases.
        TDiscountReason.MaskBox.AutoCompleteCustomSource = str
        TDiscountReason.MaskBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        TDiscountReason.MaskBox.AutoCompleteMode = AutoCompleteMode.SuggestAppend


    End Sub

    Private Sub frmTamilproduct_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.TopMost = True
        Me.Nametxt.Focus()
    End Sub
End Class
