<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class USERRIGHTS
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CUserType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CHK_ALL = New DevExpress.XtraEditors.CheckEdit()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Allow = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MenuID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuCaption = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HeaderText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_SAVE = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_CLOSE = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.CUserType)
        Me.PanelControl1.Controls.Add(Me.CHK_ALL)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(784, 44)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "User Type"
        '
        'CUserType
        '
        Me.CUserType.Location = New System.Drawing.Point(90, 12)
        Me.CUserType.Name = "CUserType"
        Me.CUserType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CUserType.Size = New System.Drawing.Size(220, 20)
        Me.CUserType.TabIndex = 1
        '
        'CHK_ALL
        '
        Me.CHK_ALL.Location = New System.Drawing.Point(340, 12)
        Me.CHK_ALL.Name = "CHK_ALL"
        Me.CHK_ALL.Properties.Caption = "Select All"
        Me.CHK_ALL.Size = New System.Drawing.Size(120, 20)
        Me.CHK_ALL.TabIndex = 2
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Allow, Me.MenuID, Me.ReportID, Me.MenuCaption, Me.HeaderText, Me.ParentName})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 44)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New System.Drawing.Size(784, 473)
        Me.DGV.TabIndex = 3
        '
        'Allow
        '
        Me.Allow.HeaderText = "Allow"
        Me.Allow.Name = "Allow"
        Me.Allow.Width = 60
        '
        'MenuID
        '
        Me.MenuID.HeaderText = "ID"
        Me.MenuID.Name = "MenuID"
        Me.MenuID.ReadOnly = True
        Me.MenuID.Visible = False
        '
        'ReportID
        '
        Me.ReportID.HeaderText = "Menu ID"
        Me.ReportID.Name = "ReportID"
        Me.ReportID.ReadOnly = True
        Me.ReportID.Width = 90
        '
        'MenuCaption
        '
        Me.MenuCaption.HeaderText = "Menu"
        Me.MenuCaption.Name = "MenuCaption"
        Me.MenuCaption.ReadOnly = True
        Me.MenuCaption.Width = 260
        '
        'HeaderText
        '
        Me.HeaderText.HeaderText = "Item"
        Me.HeaderText.Name = "HeaderText"
        Me.HeaderText.ReadOnly = True
        Me.HeaderText.Width = 200
        '
        'ParentName
        '
        Me.ParentName.HeaderText = "Under"
        Me.ParentName.Name = "ParentName"
        Me.ParentName.ReadOnly = True
        Me.ParentName.Width = 160
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.BTN_SAVE)
        Me.PanelControl2.Controls.Add(Me.BTN_CLOSE)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 517)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(784, 44)
        Me.PanelControl2.TabIndex = 4
        '
        'BTN_SAVE
        '
        Me.BTN_SAVE.Location = New System.Drawing.Point(560, 10)
        Me.BTN_SAVE.Name = "BTN_SAVE"
        Me.BTN_SAVE.Size = New System.Drawing.Size(100, 25)
        Me.BTN_SAVE.TabIndex = 0
        Me.BTN_SAVE.Text = "Save"
        '
        'BTN_CLOSE
        '
        Me.BTN_CLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_CLOSE.Location = New System.Drawing.Point(670, 10)
        Me.BTN_CLOSE.Name = "BTN_CLOSE"
        Me.BTN_CLOSE.Size = New System.Drawing.Size(100, 25)
        Me.BTN_CLOSE.TabIndex = 1
        Me.BTN_CLOSE.Text = "Close"
        '
        'USERRIGHTS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_CLOSE
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "USERRIGHTS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Settings"
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CUserType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CHK_ALL As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Allow As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MenuID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MenuCaption As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HeaderText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ParentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_SAVE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_CLOSE As DevExpress.XtraEditors.SimpleButton
End Class
