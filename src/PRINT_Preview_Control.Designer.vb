<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRINT_Preview_Control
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.Button2 = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Print = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Landscape = New DevExpress.XtraEditors.CheckEdit()
        Me.PreviewCtl = New LanvaTec.PagePreview()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Controls.Add(Me.Button2)
        Me.TopPanel.Controls.Add(Me.BTN_Print)
        Me.TopPanel.Controls.Add(Me.BTN_Landscape)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(900, 40)
        Me.TopPanel.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(8, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(480, 24)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Report"
        '
        'BTN_Print
        '
        Me.BTN_Print.Location = New System.Drawing.Point(500, 8)
        Me.BTN_Print.Name = "BTN_Print"
        Me.BTN_Print.Size = New System.Drawing.Size(90, 24)
        Me.BTN_Print.TabIndex = 1
        Me.BTN_Print.Text = "Print"
        '
        'BTN_Landscape
        '
        Me.BTN_Landscape.Location = New System.Drawing.Point(600, 11)
        Me.BTN_Landscape.Name = "BTN_Landscape"
        Me.BTN_Landscape.Size = New System.Drawing.Size(100, 19)
        Me.BTN_Landscape.TabIndex = 2
        Me.BTN_Landscape.Text = "Landscape"
        '
        'PreviewCtl
        '
        Me.PreviewCtl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewCtl.Location = New System.Drawing.Point(0, 40)
        Me.PreviewCtl.Name = "PreviewCtl"
        Me.PreviewCtl.Size = New System.Drawing.Size(900, 460)
        Me.PreviewCtl.TabIndex = 1
        '
        'PRINT_Preview_Control
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.PreviewCtl)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "PRINT_Preview_Control"
        Me.Text = "Print Preview"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Button2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Print As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Landscape As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PreviewCtl As LanvaTec.PagePreview
End Class
