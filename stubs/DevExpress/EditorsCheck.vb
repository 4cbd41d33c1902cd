' Stand-in for DevExpress (DevExpress.XtraEditors CheckEdit, ToggleSwitch, ProgressBarControl), written for this program.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ' A check box whose EditValue is True/False (Nothing shows as unchecked).
    Public Class CheckEdit
        Inherits BaseEdit
        Protected ReadOnly Box As New CheckBox With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft}
        Private _sync As Boolean

        Public Sub New()
            AttachInner(Box)
            AddHandler Box.CheckedChanged, AddressOf BoxChanged
            Size = New Size(75, 19)
            _sync = True
            Try
                EditValue = False
            Finally
                _sync = False
            End Try
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Box.Text = Properties.Caption
            Box.AutoCheck = Not Properties.ReadOnly
        End Sub

        Private Sub BoxChanged(sender As Object, e As EventArgs)
            If _sync Then Return
            SetEditValue(Box.Checked, True)
            OnCheckedChanged()
        End Sub

        Protected Overridable Sub OnCheckedChanged()
        End Sub

        Protected Overrides Sub UpdateDisplay()
            Dim v = EditValue
            Dim isOn As Boolean
            If TypeOf v Is Boolean Then
                isOn = CBool(v)
            ElseIf v IsNot Nothing AndAlso Not IsDBNull(v) Then
                Dim s = v.ToString().Trim()
                ' Values that are not Boolean count as checked only when their text is 1 or True,
                ' and anything else shows unchecked; DevExpress CheckEdit instead compares the
                ' value with Properties.ValueChecked and ValueUnchecked.
                isOn = s = "1" OrElse String.Equals(s, "True", StringComparison.OrdinalIgnoreCase)
            End If
            If Box.Checked <> isOn Then
                _sync = True
                Try
                    Box.Checked = isOn
                Finally
                    _sync = False
                End Try
                OnCheckedChanged()
            End If
        End Sub

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return Box.CheckState
            End Get
            Set(value As CheckState)
                ' Every state other than Checked, Indeterminate included, is stored as False, so
                ' the box shows unchecked; DevExpress CheckEdit can keep the grayed state when
                ' Properties.AllowGrayed is set.
                EditValue = (value = CheckState.Checked)
            End Set
        End Property
    End Class

    ' An on/off switch (a toggle button showing OnText or OffText).
    Public Class ToggleSwitch
        Inherits CheckEdit

        Public Sub New()
            Box.Appearance = System.Windows.Forms.Appearance.Button
            Box.TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemToggleSwitch
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemToggleSwitch
            Get
                Return CType(MyBase.Properties, RepositoryItemToggleSwitch)
            End Get
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Box.Text = If(Box.Checked, Properties.OnText, Properties.OffText)
        End Sub

        Protected Overrides Sub OnCheckedChanged()
            Box.Text = If(Box.Checked, Properties.OnText, Properties.OffText)
        End Sub

        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property
    End Class

    ' A progress bar whose EditValue is the position.
    Public Class ProgressBarControl
        Inherits BaseEdit
        Private ReadOnly _bar As New ProgressBar

        Public Sub New()
            AttachInner(_bar)
            Size = New Size(100, 18)
            TabStop = False
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemProgressBar
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return CType(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim p = Properties
            _bar.Minimum = Math.Min(p.Minimum, p.Maximum)
            _bar.Maximum = Math.Max(p.Minimum, p.Maximum)
            UpdateDisplay()
        End Sub

        Protected Overrides Sub UpdateDisplay()
            Dim v As Integer
            Try
                v = If(EditValue Is Nothing OrElse IsDBNull(EditValue), _bar.Minimum, CInt(EditValue))
            Catch
                v = _bar.Minimum
            End Try
            _bar.Value = Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, v))
        End Sub
    End Class

End Namespace
