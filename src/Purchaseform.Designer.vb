<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Purchaseform
    Inherits DevExpress.XtraEditors.XtraDialogForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Label20 = New DevExpress.XtraEditors.LabelControl()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.TBillNo = New DevExpress.XtraEditors.TextEdit()
        Me.TDate = New DevExpress.XtraEditors.DateEdit()
        Me.TAmount = New DevExpress.XtraEditors.TextEdit()
        Me.Cancel_BTN = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.Supplier = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.Taxtype = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TMode = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.TBillNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Supplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Taxtype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl3.Location = New System.Drawing.Point(49, 236)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(28, 14)
        Me.LabelControl3.TabIndex = 26
        Me.LabelControl3.Text = "Type"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl2.Location = New System.Drawing.Point(33, 160)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(44, 14)
        Me.LabelControl2.TabIndex = 24
        Me.LabelControl2.Text = "Amount"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Location = New System.Drawing.Point(51, 123)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(26, 14)
        Me.LabelControl1.TabIndex = 21
        Me.LabelControl1.Text = "Date"
        '
        'Label20
        '
        Me.Label20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(45, 86)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 14)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Bill No"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(185, 318)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(99, 26)
        Me.OK_Button.TabIndex = 27
        Me.OK_Button.Text = "Ok"
        '
        'TBillNo
        '
        Me.TBillNo.Location = New System.Drawing.Point(101, 81)
        Me.TBillNo.Name = "TBillNo"
        Me.TBillNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBillNo.Properties.Appearance.Options.UseFont = True
        Me.TBillNo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TBillNo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TBillNo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TBillNo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TBillNo.Properties.AppearanceFocused.Options.UseFont = True
        Me.TBillNo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TBillNo.Size = New System.Drawing.Size(300, 22)
        Me.TBillNo.TabIndex = 0
        '
        'TDate
        '
        Me.TDate.EditValue = Nothing
        Me.TDate.Location = New System.Drawing.Point(101, 119)
        Me.TDate.Name = "TDate"
        Me.TDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDate.Properties.Appearance.Options.UseFont = True
        Me.TDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TDate.Size = New System.Drawing.Size(300, 22)
        Me.TDate.TabIndex = 1
        '
        'TAmount
        '
        Me.TAmount.Location = New System.Drawing.Point(101, 157)
        Me.TAmount.Name = "TAmount"
        Me.TAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAmount.Properties.Appearance.Options.UseFont = True
        Me.TAmount.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TAmount.Properties.AppearanceFocused.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TAmount.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TAmount.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TAmount.Properties.AppearanceFocused.Options.UseFont = True
        Me.TAmount.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TAmount.Size = New System.Drawing.Size(300, 22)
        Me.TAmount.TabIndex = 2
        '
        'Cancel_BTN
        '
        Me.Cancel_BTN.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_BTN.Location = New System.Drawing.Point(302, 318)
        Me.Cancel_BTN.Name = "Cancel_BTN"
        Me.Cancel_BTN.Size = New System.Drawing.Size(99, 26)
        Me.Cancel_BTN.TabIndex = 28
        Me.Cancel_BTN.Text = "Cancel"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl12.Location = New System.Drawing.Point(34, 45)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(43, 14)
        Me.LabelControl12.TabIndex = 46
        Me.LabelControl12.Text = "Supplier"
        '
        'Supplier
        '
        Me.Supplier.Location = New System.Drawing.Point(101, 41)
        Me.Supplier.Name = "Supplier"
        Me.Supplier.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Supplier.Properties.Appearance.Options.UseFont = True
        Me.Supplier.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Supplier.Properties.AppearanceFocused.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Supplier.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Supplier.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Supplier.Properties.AppearanceFocused.Options.UseFont = True
        Me.Supplier.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Supplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Supplier.Size = New System.Drawing.Size(300, 22)
        Me.Supplier.TabIndex = 45
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl7.Location = New System.Drawing.Point(25, 199)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(52, 14)
        Me.LabelControl7.TabIndex = 50
        Me.LabelControl7.Text = "Tax Type"
        '
        'Taxtype
        '
        Me.Taxtype.EditValue = "STATE TAX"
        Me.Taxtype.Location = New System.Drawing.Point(101, 196)
        Me.Taxtype.Name = "Taxtype"
        Me.Taxtype.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Taxtype.Properties.Appearance.Options.UseFont = True
        Me.Taxtype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Taxtype.Properties.DisplayFormat.FormatString = "d"
        Me.Taxtype.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Taxtype.Properties.EditFormat.FormatString = "d"
        Me.Taxtype.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Taxtype.Properties.Items.AddRange(New Object() {"STATE TAX", "INTER STATE TAX"})
        Me.Taxtype.Size = New System.Drawing.Size(300, 22)
        Me.Taxtype.TabIndex = 49
        '
        'TType
        '
        Me.TType.EditValue = "GST PURCHASE"
        Me.TType.Location = New System.Drawing.Point(101, 234)
        Me.TType.Name = "TType"
        Me.TType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TType.Properties.Appearance.Options.UseFont = True
        Me.TType.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TType.Properties.AppearanceFocused.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TType.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TType.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TType.Properties.AppearanceFocused.Options.UseFont = True
        Me.TType.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TType.Properties.Items.AddRange(New Object() {"GST PURCHASE", "URP"})
        Me.TType.Size = New System.Drawing.Size(300, 22)
        Me.TType.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl4.Location = New System.Drawing.Point(47, 276)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(30, 14)
        Me.LabelControl4.TabIndex = 52
        Me.LabelControl4.Text = "Mode"
        '
        'TMode
        '
        Me.TMode.EditValue = "CASH"
        Me.TMode.Location = New System.Drawing.Point(101, 273)
        Me.TMode.Name = "TMode"
        Me.TMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMode.Properties.Appearance.Options.UseFont = True
        Me.TMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TMode.Properties.DisplayFormat.FormatString = "d"
        Me.TMode.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TMode.Properties.EditFormat.FormatString = "d"
        Me.TMode.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TMode.Properties.Items.AddRange(New Object() {"CREDIT", "CASH"})
        Me.TMode.Size = New System.Drawing.Size(300, 22)
        Me.TMode.TabIndex = 51
        '
        'Purchaseform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(446, 369)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.TMode)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.Cancel_BTN)
        Me.Controls.Add(Me.TAmount)
        Me.Controls.Add(Me.TDate)
        Me.Controls.Add(Me.TBillNo)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Supplier)
        Me.Controls.Add(Me.Taxtype)
        Me.Controls.Add(Me.TType)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Purchaseform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Purchaseform"
        CType(Me.TBillNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Supplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Taxtype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TBillNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cancel_BTN As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Supplier As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Taxtype As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TMode As DevExpress.XtraEditors.ComboBoxEdit
End Class
