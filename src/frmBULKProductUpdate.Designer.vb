<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBULKProductUpdate
    Inherits System.Windows.Forms.Form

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
        Me.Groupname = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Productname = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Batch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.Valuetxt = New DevExpress.XtraEditors.TextEdit()
        Me.Btn_Update = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.Groupname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Productname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Batch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Valuetxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Groupname
        '
        Me.Groupname.Location = New System.Drawing.Point(95, 40)
        Me.Groupname.Name = "Groupname"
        Me.Groupname.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Groupname.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Groupname.Properties.Appearance.Options.UseFont = True
        Me.Groupname.Properties.Appearance.Options.UseForeColor = True
        Me.Groupname.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Groupname.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Groupname.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Groupname.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Groupname.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Groupname.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Groupname.Size = New System.Drawing.Size(340, 26)
        Me.Groupname.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 43)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Group Name"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 81)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Product Name"
        '
        'Productname
        '
        Me.Productname.Location = New System.Drawing.Point(95, 78)
        Me.Productname.Name = "Productname"
        Me.Productname.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Productname.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Productname.Properties.Appearance.Options.UseFont = True
        Me.Productname.Properties.Appearance.Options.UseForeColor = True
        Me.Productname.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Productname.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Productname.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Productname.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Productname.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Productname.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Productname.Size = New System.Drawing.Size(340, 26)
        Me.Productname.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 116)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Batch Field"
        '
        'Batch
        '
        Me.Batch.Location = New System.Drawing.Point(95, 113)
        Me.Batch.Name = "Batch"
        Me.Batch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Batch.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Batch.Properties.Appearance.Options.UseFont = True
        Me.Batch.Properties.Appearance.Options.UseForeColor = True
        Me.Batch.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Batch.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Batch.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Batch.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Batch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Batch.Properties.Items.AddRange(New Object() {"GMonth", "DMonth", "SMonth", "Discount"})
        Me.Batch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Batch.Size = New System.Drawing.Size(340, 26)
        Me.Batch.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 156)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "Value"
        '
        'Valuetxt
        '
        Me.Valuetxt.Location = New System.Drawing.Point(95, 153)
        Me.Valuetxt.Name = "Valuetxt"
        Me.Valuetxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Valuetxt.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Valuetxt.Properties.Appearance.Options.UseFont = True
        Me.Valuetxt.Properties.Appearance.Options.UseForeColor = True
        Me.Valuetxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Valuetxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Valuetxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Valuetxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Valuetxt.Size = New System.Drawing.Size(340, 26)
        Me.Valuetxt.TabIndex = 8
        '
        'Btn_Update
        '
        Me.Btn_Update.Location = New System.Drawing.Point(95, 297)
        Me.Btn_Update.Name = "Btn_Update"
        Me.Btn_Update.Size = New System.Drawing.Size(142, 23)
        Me.Btn_Update.TabIndex = 9
        Me.Btn_Update.Text = "Update"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(293, 297)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(142, 23)
        Me.SimpleButton2.TabIndex = 10
        Me.SimpleButton2.Text = "Cancel"
        '
        'frmBULKProductUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 352)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.Btn_Update)
        Me.Controls.Add(Me.Valuetxt)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.Batch)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.Productname)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Groupname)
        Me.Name = "frmBULKProductUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bulk Product Update"
        Me.TopMost = True
        CType(Me.Groupname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Productname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Batch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Valuetxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Groupname As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Productname As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Batch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Valuetxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Btn_Update As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
End Class
