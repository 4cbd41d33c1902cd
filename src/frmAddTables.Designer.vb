<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTables
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelFields = New DevExpress.XtraEditors.PanelControl()
        Me.LblNametxt = New DevExpress.XtraEditors.LabelControl()
        Me.Nametxt = New DevExpress.XtraEditors.TextEdit()
        Me.LblParenttxt = New DevExpress.XtraEditors.LabelControl()
        Me.Parenttxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblShortnametxt = New DevExpress.XtraEditors.LabelControl()
        Me.Shortnametxt = New DevExpress.XtraEditors.TextEdit()
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'PanelFields
        '
        Me.PanelFields.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFields.Name = "PanelFields"
        Me.PanelFields.Size = New System.Drawing.Size(380, 108)
        '
        'LblNametxt
        '
        Me.LblNametxt.Location = New System.Drawing.Point(12, 13)
        Me.LblNametxt.Name = "LblNametxt"
        Me.LblNametxt.Size = New System.Drawing.Size(110, 16)
        Me.LblNametxt.Text = "Name"
        '
        'Nametxt
        '
        Me.Nametxt.Location = New System.Drawing.Point(130, 10)
        Me.Nametxt.Name = "Nametxt"
        Me.Nametxt.Size = New System.Drawing.Size(230, 22)
        Me.Nametxt.TabIndex = 0
        Me.PanelFields.Controls.Add(Me.LblNametxt)
        Me.PanelFields.Controls.Add(Me.Nametxt)
        '
        'LblParenttxt
        '
        Me.LblParenttxt.Location = New System.Drawing.Point(12, 43)
        Me.LblParenttxt.Name = "LblParenttxt"
        Me.LblParenttxt.Size = New System.Drawing.Size(110, 16)
        Me.LblParenttxt.Text = "Group"
        '
        'Parenttxt
        '
        Me.Parenttxt.Location = New System.Drawing.Point(130, 40)
        Me.Parenttxt.Name = "Parenttxt"
        Me.Parenttxt.Size = New System.Drawing.Size(230, 22)
        Me.Parenttxt.TabIndex = 1
        Me.Parenttxt.Properties.Items.AddRange(New Object() {"TABLE", "ROOM"})
        Me.PanelFields.Controls.Add(Me.LblParenttxt)
        Me.PanelFields.Controls.Add(Me.Parenttxt)
        '
        'LblShortnametxt
        '
        Me.LblShortnametxt.Location = New System.Drawing.Point(12, 73)
        Me.LblShortnametxt.Name = "LblShortnametxt"
        Me.LblShortnametxt.Size = New System.Drawing.Size(110, 16)
        Me.LblShortnametxt.Text = "Code"
        '
        'Shortnametxt
        '
        Me.Shortnametxt.Location = New System.Drawing.Point(130, 70)
        Me.Shortnametxt.Name = "Shortnametxt"
        Me.Shortnametxt.Size = New System.Drawing.Size(230, 22)
        Me.Shortnametxt.TabIndex = 2
        Me.PanelFields.Controls.Add(Me.LblShortnametxt)
        Me.PanelFields.Controls.Add(Me.Shortnametxt)
        '
        'PanelButtons
        '
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(380, 44)
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.Location = New System.Drawing.Point(268, 9)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(92, 26)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Cancel"
        Me.PanelButtons.Controls.Add(Me.Cancel_Button)
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(168, 9)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(92, 26)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        Me.PanelButtons.Controls.Add(Me.OK_Button)
        '
        'frmAddTables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 170)
        Me.Controls.Add(Me.PanelFields)
        Me.Controls.Add(Me.PanelButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmAddTables"
        Me.Text = "Table"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelFields As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblNametxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Nametxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblParenttxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Parenttxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblShortnametxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Shortnametxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
End Class
