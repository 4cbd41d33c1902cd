<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VOUCHERPREFIX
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
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Subform = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.formname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Defaultprefix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Suffix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_SAVE = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_CLOSE = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Subform, Me.formname, Me.Defaultprefix, Me.Suffix})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 0)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New System.Drawing.Size(584, 417)
        Me.DGV.TabIndex = 0
        '
        'Subform
        '
        Me.Subform.HeaderText = "Voucher"
        Me.Subform.Name = "Subform"
        Me.Subform.ReadOnly = True
        Me.Subform.Width = 200
        '
        'formname
        '
        Me.formname.HeaderText = "Form"
        Me.formname.Name = "formname"
        Me.formname.ReadOnly = True
        Me.formname.Width = 170
        '
        'Defaultprefix
        '
        Me.Defaultprefix.HeaderText = "Prefix"
        Me.Defaultprefix.Name = "Defaultprefix"
        '
        'Suffix
        '
        Me.Suffix.HeaderText = "Suffix"
        Me.Suffix.Name = "Suffix"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BTN_SAVE)
        Me.PanelControl1.Controls.Add(Me.BTN_CLOSE)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 417)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(584, 44)
        Me.PanelControl1.TabIndex = 1
        '
        'BTN_SAVE
        '
        Me.BTN_SAVE.Location = New System.Drawing.Point(360, 10)
        Me.BTN_SAVE.Name = "BTN_SAVE"
        Me.BTN_SAVE.Size = New System.Drawing.Size(100, 25)
        Me.BTN_SAVE.TabIndex = 0
        Me.BTN_SAVE.Text = "Save"
        '
        'BTN_CLOSE
        '
        Me.BTN_CLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_CLOSE.Location = New System.Drawing.Point(470, 10)
        Me.BTN_CLOSE.Name = "BTN_CLOSE"
        Me.BTN_CLOSE.Size = New System.Drawing.Size(100, 25)
        Me.BTN_CLOSE.TabIndex = 1
        Me.BTN_CLOSE.Text = "Close"
        '
        'VOUCHERPREFIX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_CLOSE
        Me.ClientSize = New System.Drawing.Size(584, 461)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "VOUCHERPREFIX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Voucher"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Subform As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents formname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Defaultprefix As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Suffix As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_SAVE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_CLOSE As DevExpress.XtraEditors.SimpleButton
End Class
