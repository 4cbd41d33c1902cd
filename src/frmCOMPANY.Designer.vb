<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCOMPANY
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
        Me.IDTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TPrefix = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TRegister = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.DStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.DEnd = New DevExpress.XtraEditors.DateEdit()
        Me.LDatabase = New DevExpress.XtraEditors.LabelControl()
        Me.TDatabase = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_COMPANY = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_CANCEL = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'IDTxt
        '
        Me.IDTxt.Location = New System.Drawing.Point(300, 14)
        Me.IDTxt.Name = "IDTxt"
        Me.IDTxt.Size = New System.Drawing.Size(40, 20)
        Me.IDTxt.TabIndex = 20
        Me.IDTxt.TabStop = False
        Me.IDTxt.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Company Name"
        '
        'TName
        '
        Me.TName.Location = New System.Drawing.Point(110, 14)
        Me.TName.Name = "TName"
        Me.TName.Size = New System.Drawing.Size(260, 20)
        Me.TName.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 47)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Prefix"
        '
        'TPrefix
        '
        Me.TPrefix.Location = New System.Drawing.Point(110, 44)
        Me.TPrefix.Name = "TPrefix"
        Me.TPrefix.Size = New System.Drawing.Size(120, 20)
        Me.TPrefix.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 77)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "GSTIN"
        '
        'TRegister
        '
        Me.TRegister.Location = New System.Drawing.Point(110, 74)
        Me.TRegister.Name = "TRegister"
        Me.TRegister.Size = New System.Drawing.Size(260, 20)
        Me.TRegister.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 107)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Start Date"
        '
        'DStart
        '
        Me.DStart.Location = New System.Drawing.Point(110, 104)
        Me.DStart.Name = "DStart"
        Me.DStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DStart.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DStart.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DStart.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DStart.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DStart.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.DStart.Size = New System.Drawing.Size(120, 20)
        Me.DStart.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 137)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "End Date"
        '
        'DEnd
        '
        Me.DEnd.Location = New System.Drawing.Point(110, 134)
        Me.DEnd.Name = "DEnd"
        Me.DEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DEnd.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DEnd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DEnd.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DEnd.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DEnd.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.DEnd.Size = New System.Drawing.Size(120, 20)
        Me.DEnd.TabIndex = 9
        '
        'LDatabase
        '
        Me.LDatabase.Location = New System.Drawing.Point(12, 167)
        Me.LDatabase.Name = "LDatabase"
        Me.LDatabase.Size = New System.Drawing.Size(80, 13)
        Me.LDatabase.TabIndex = 10
        Me.LDatabase.Text = "Database"
        '
        'TDatabase
        '
        Me.TDatabase.Location = New System.Drawing.Point(110, 164)
        Me.TDatabase.Name = "TDatabase"
        Me.TDatabase.Size = New System.Drawing.Size(260, 20)
        Me.TDatabase.TabIndex = 11
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BTN_COMPANY)
        Me.PanelControl1.Controls.Add(Me.BTN_CANCEL)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 198)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(384, 36)
        Me.PanelControl1.TabIndex = 12
        '
        'BTN_COMPANY
        '
        Me.BTN_COMPANY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_COMPANY.Location = New System.Drawing.Point(262, 2)
        Me.BTN_COMPANY.Name = "BTN_COMPANY"
        Me.BTN_COMPANY.Size = New System.Drawing.Size(120, 32)
        Me.BTN_COMPANY.TabIndex = 0
        Me.BTN_COMPANY.Text = "SAVE COMPANY"
        '
        'BTN_CANCEL
        '
        Me.BTN_CANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_CANCEL.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_CANCEL.Location = New System.Drawing.Point(2, 2)
        Me.BTN_CANCEL.Name = "BTN_CANCEL"
        Me.BTN_CANCEL.Size = New System.Drawing.Size(90, 32)
        Me.BTN_CANCEL.TabIndex = 1
        Me.BTN_CANCEL.Text = "Cancel"
        '
        'frmCOMPANY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_CANCEL
        Me.ClientSize = New System.Drawing.Size(384, 234)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.TDatabase)
        Me.Controls.Add(Me.LDatabase)
        Me.Controls.Add(Me.DEnd)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.DStart)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.TRegister)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.TPrefix)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TName)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.IDTxt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCOMPANY"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Company"
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IDTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TPrefix As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TRegister As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TDatabase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_COMPANY As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_CANCEL As DevExpress.XtraEditors.SimpleButton
End Class
