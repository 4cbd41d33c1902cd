<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdiscount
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Nametxt = New DevExpress.XtraEditors.TextEdit()
        Me.PReason = New DevExpress.XtraEditors.GroupControl()
        Me.TDiscountReason = New DevExpress.XtraEditors.TextEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.Nametxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PReason, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PReason.SuspendLayout()
        CType(Me.TDiscountReason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Nametxt)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(469, 102)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Discount"
        '
        'Nametxt
        '
        Me.Nametxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Nametxt.Location = New System.Drawing.Point(2, 20)
        Me.Nametxt.Name = "Nametxt"
        Me.Nametxt.Properties.Appearance.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Nametxt.Properties.Appearance.Options.UseFont = True
        Me.Nametxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nametxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Nametxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Nametxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Nametxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Nametxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Nametxt.Size = New System.Drawing.Size(465, 28)
        Me.Nametxt.TabIndex = 3
        '
        'PReason
        '
        Me.PReason.Controls.Add(Me.TDiscountReason)
        Me.PReason.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PReason.Location = New System.Drawing.Point(0, 52)
        Me.PReason.Name = "PReason"
        Me.PReason.Size = New System.Drawing.Size(469, 50)
        Me.PReason.TabIndex = 3
        Me.PReason.Text = "Reason of Discount"
        '
        'TDiscountReason
        '
        Me.TDiscountReason.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDiscountReason.EditValue = "LESS"
        Me.TDiscountReason.Location = New System.Drawing.Point(2, 20)
        Me.TDiscountReason.Name = "TDiscountReason"
        Me.TDiscountReason.Properties.Appearance.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TDiscountReason.Properties.Appearance.Options.UseFont = True
        Me.TDiscountReason.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TDiscountReason.Properties.AppearanceFocused.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDiscountReason.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TDiscountReason.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TDiscountReason.Properties.AppearanceFocused.Options.UseFont = True
        Me.TDiscountReason.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TDiscountReason.Size = New System.Drawing.Size(465, 28)
        Me.TDiscountReason.TabIndex = 3
        '
        'frmdiscount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 102)
        Me.Controls.Add(Me.PReason)
        Me.Controls.Add(Me.GroupControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmdiscount"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.Nametxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PReason, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PReason.ResumeLayout(False)
        CType(Me.TDiscountReason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Nametxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PReason As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TDiscountReason As DevExpress.XtraEditors.TextEdit
End Class
