<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKotproduct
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
        Me.LblIDTxt = New DevExpress.XtraEditors.LabelControl()
        Me.IDTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LblGroupNameTxt = New DevExpress.XtraEditors.LabelControl()
        Me.GroupNameTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LblNameTxt = New DevExpress.XtraEditors.LabelControl()
        Me.NameTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LblShortNameTxt = New DevExpress.XtraEditors.LabelControl()
        Me.ShortNameTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LblBarcodeTxt = New DevExpress.XtraEditors.LabelControl()
        Me.BarcodeTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LblTaxTxt = New DevExpress.XtraEditors.LabelControl()
        Me.TaxTxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblSalesRateTxt = New DevExpress.XtraEditors.LabelControl()
        Me.SalesRateTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LblSalesRate1Txt = New DevExpress.XtraEditors.LabelControl()
        Me.SalesRate1Txt = New DevExpress.XtraEditors.TextEdit()
        Me.LblSalesRate2Txt = New DevExpress.XtraEditors.LabelControl()
        Me.SalesRate2Txt = New DevExpress.XtraEditors.TextEdit()
        Me.LblMRPTxt = New DevExpress.XtraEditors.LabelControl()
        Me.MRPTxt = New DevExpress.XtraEditors.TextEdit()
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'PanelFields
        '
        Me.PanelFields.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFields.Name = "PanelFields"
        Me.PanelFields.Size = New System.Drawing.Size(420, 288)
        '
        'LblIDTxt
        '
        Me.LblIDTxt.Location = New System.Drawing.Point(12, 13)
        Me.LblIDTxt.Name = "LblIDTxt"
        Me.LblIDTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblIDTxt.Text = "ID"
        '
        'IDTxt
        '
        Me.IDTxt.Location = New System.Drawing.Point(130, 10)
        Me.IDTxt.Name = "IDTxt"
        Me.IDTxt.Size = New System.Drawing.Size(270, 22)
        Me.IDTxt.TabIndex = 0
        Me.IDTxt.Visible = False
        Me.LblIDTxt.Visible = False
        Me.PanelFields.Controls.Add(Me.LblIDTxt)
        Me.PanelFields.Controls.Add(Me.IDTxt)
        '
        'LblGroupNameTxt
        '
        Me.LblGroupNameTxt.Location = New System.Drawing.Point(12, 13)
        Me.LblGroupNameTxt.Name = "LblGroupNameTxt"
        Me.LblGroupNameTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblGroupNameTxt.Text = "Group"
        '
        'GroupNameTxt
        '
        Me.GroupNameTxt.Location = New System.Drawing.Point(130, 10)
        Me.GroupNameTxt.Name = "GroupNameTxt"
        Me.GroupNameTxt.Size = New System.Drawing.Size(270, 22)
        Me.GroupNameTxt.TabIndex = 1
        Me.PanelFields.Controls.Add(Me.LblGroupNameTxt)
        Me.PanelFields.Controls.Add(Me.GroupNameTxt)
        '
        'LblNameTxt
        '
        Me.LblNameTxt.Location = New System.Drawing.Point(12, 43)
        Me.LblNameTxt.Name = "LblNameTxt"
        Me.LblNameTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblNameTxt.Text = "Name"
        '
        'NameTxt
        '
        Me.NameTxt.Location = New System.Drawing.Point(130, 40)
        Me.NameTxt.Name = "NameTxt"
        Me.NameTxt.Size = New System.Drawing.Size(270, 22)
        Me.NameTxt.TabIndex = 2
        Me.PanelFields.Controls.Add(Me.LblNameTxt)
        Me.PanelFields.Controls.Add(Me.NameTxt)
        '
        'LblShortNameTxt
        '
        Me.LblShortNameTxt.Location = New System.Drawing.Point(12, 73)
        Me.LblShortNameTxt.Name = "LblShortNameTxt"
        Me.LblShortNameTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblShortNameTxt.Text = "Short Name"
        '
        'ShortNameTxt
        '
        Me.ShortNameTxt.Location = New System.Drawing.Point(130, 70)
        Me.ShortNameTxt.Name = "ShortNameTxt"
        Me.ShortNameTxt.Size = New System.Drawing.Size(270, 22)
        Me.ShortNameTxt.TabIndex = 3
        Me.PanelFields.Controls.Add(Me.LblShortNameTxt)
        Me.PanelFields.Controls.Add(Me.ShortNameTxt)
        '
        'LblBarcodeTxt
        '
        Me.LblBarcodeTxt.Location = New System.Drawing.Point(12, 103)
        Me.LblBarcodeTxt.Name = "LblBarcodeTxt"
        Me.LblBarcodeTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblBarcodeTxt.Text = "Code"
        '
        'BarcodeTxt
        '
        Me.BarcodeTxt.Location = New System.Drawing.Point(130, 100)
        Me.BarcodeTxt.Name = "BarcodeTxt"
        Me.BarcodeTxt.Size = New System.Drawing.Size(270, 22)
        Me.BarcodeTxt.TabIndex = 4
        Me.PanelFields.Controls.Add(Me.LblBarcodeTxt)
        Me.PanelFields.Controls.Add(Me.BarcodeTxt)
        '
        'LblTaxTxt
        '
        Me.LblTaxTxt.Location = New System.Drawing.Point(12, 133)
        Me.LblTaxTxt.Name = "LblTaxTxt"
        Me.LblTaxTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblTaxTxt.Text = "Tax"
        '
        'TaxTxt
        '
        Me.TaxTxt.Location = New System.Drawing.Point(130, 130)
        Me.TaxTxt.Name = "TaxTxt"
        Me.TaxTxt.Size = New System.Drawing.Size(270, 22)
        Me.TaxTxt.TabIndex = 5
        Me.PanelFields.Controls.Add(Me.LblTaxTxt)
        Me.PanelFields.Controls.Add(Me.TaxTxt)
        '
        'LblSalesRateTxt
        '
        Me.LblSalesRateTxt.Location = New System.Drawing.Point(12, 163)
        Me.LblSalesRateTxt.Name = "LblSalesRateTxt"
        Me.LblSalesRateTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblSalesRateTxt.Text = "Standard Rate"
        '
        'SalesRateTxt
        '
        Me.SalesRateTxt.Location = New System.Drawing.Point(130, 160)
        Me.SalesRateTxt.Name = "SalesRateTxt"
        Me.SalesRateTxt.Size = New System.Drawing.Size(270, 22)
        Me.SalesRateTxt.TabIndex = 6
        Me.PanelFields.Controls.Add(Me.LblSalesRateTxt)
        Me.PanelFields.Controls.Add(Me.SalesRateTxt)
        '
        'LblSalesRate1Txt
        '
        Me.LblSalesRate1Txt.Location = New System.Drawing.Point(12, 193)
        Me.LblSalesRate1Txt.Name = "LblSalesRate1Txt"
        Me.LblSalesRate1Txt.Size = New System.Drawing.Size(110, 16)
        Me.LblSalesRate1Txt.Text = "Parcel Rate"
        '
        'SalesRate1Txt
        '
        Me.SalesRate1Txt.Location = New System.Drawing.Point(130, 190)
        Me.SalesRate1Txt.Name = "SalesRate1Txt"
        Me.SalesRate1Txt.Size = New System.Drawing.Size(270, 22)
        Me.SalesRate1Txt.TabIndex = 7
        Me.PanelFields.Controls.Add(Me.LblSalesRate1Txt)
        Me.PanelFields.Controls.Add(Me.SalesRate1Txt)
        '
        'LblSalesRate2Txt
        '
        Me.LblSalesRate2Txt.Location = New System.Drawing.Point(12, 223)
        Me.LblSalesRate2Txt.Name = "LblSalesRate2Txt"
        Me.LblSalesRate2Txt.Size = New System.Drawing.Size(110, 16)
        Me.LblSalesRate2Txt.Text = "Line Sale Rate"
        '
        'SalesRate2Txt
        '
        Me.SalesRate2Txt.Location = New System.Drawing.Point(130, 220)
        Me.SalesRate2Txt.Name = "SalesRate2Txt"
        Me.SalesRate2Txt.Size = New System.Drawing.Size(270, 22)
        Me.SalesRate2Txt.TabIndex = 8
        Me.PanelFields.Controls.Add(Me.LblSalesRate2Txt)
        Me.PanelFields.Controls.Add(Me.SalesRate2Txt)
        '
        'LblMRPTxt
        '
        Me.LblMRPTxt.Location = New System.Drawing.Point(12, 253)
        Me.LblMRPTxt.Name = "LblMRPTxt"
        Me.LblMRPTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblMRPTxt.Text = "MRP"
        '
        'MRPTxt
        '
        Me.MRPTxt.Location = New System.Drawing.Point(130, 250)
        Me.MRPTxt.Name = "MRPTxt"
        Me.MRPTxt.Size = New System.Drawing.Size(270, 22)
        Me.MRPTxt.TabIndex = 9
        Me.PanelFields.Controls.Add(Me.LblMRPTxt)
        Me.PanelFields.Controls.Add(Me.MRPTxt)
        '
        'PanelButtons
        '
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(420, 44)
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.Location = New System.Drawing.Point(308, 9)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(92, 26)
        Me.Cancel_Button.TabIndex = 10
        Me.Cancel_Button.Text = "Cancel"
        Me.PanelButtons.Controls.Add(Me.Cancel_Button)
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(208, 9)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(92, 26)
        Me.OK_Button.TabIndex = 11
        Me.OK_Button.Text = "Save"
        Me.PanelButtons.Controls.Add(Me.OK_Button)
        '
        'frmKotproduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 350)
        Me.Controls.Add(Me.PanelFields)
        Me.Controls.Add(Me.PanelButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmKotproduct"
        Me.Text = "KOT Product"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelFields As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblIDTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IDTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblGroupNameTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupNameTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNameTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblShortNameTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShortNameTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblBarcodeTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarcodeTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTaxTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TaxTxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblSalesRateTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SalesRateTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSalesRate1Txt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SalesRate1Txt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSalesRate2Txt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SalesRate2Txt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMRPTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MRPTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
End Class
