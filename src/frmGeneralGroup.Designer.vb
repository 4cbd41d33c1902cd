<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeneralGroup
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
        Me.TSearch = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.GName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BTNNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNOk = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.TSearch)
        Me.PanelControl1.Controls.Add(Me.TitleLabel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(344, 60)
        Me.PanelControl1.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Location = New System.Drawing.Point(8, 6)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(60, 16)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Group"
        '
        'TSearch
        '
        Me.TSearch.Location = New System.Drawing.Point(8, 28)
        Me.TSearch.Name = "TSearch"
        Me.TSearch.Size = New System.Drawing.Size(326, 22)
        Me.TSearch.TabIndex = 1
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GName})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 60)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(344, 300)
        Me.DGV.TabIndex = 2
        '
        'GName
        '
        Me.GName.HeaderText = "Name"
        Me.GName.Name = "GName"
        Me.GName.ReadOnly = True
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.BTNNew)
        Me.PanelControl2.Controls.Add(Me.BTNOk)
        Me.PanelControl2.Controls.Add(Me.BTNCancel)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 360)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(344, 40)
        Me.PanelControl2.TabIndex = 3
        '
        'BTNNew
        '
        Me.BTNNew.Location = New System.Drawing.Point(8, 8)
        Me.BTNNew.Name = "BTNNew"
        Me.BTNNew.Size = New System.Drawing.Size(90, 25)
        Me.BTNNew.TabIndex = 0
        Me.BTNNew.Text = "New"
        '
        'BTNOk
        '
        Me.BTNOk.Location = New System.Drawing.Point(150, 8)
        Me.BTNOk.Name = "BTNOk"
        Me.BTNOk.Size = New System.Drawing.Size(90, 25)
        Me.BTNOk.TabIndex = 1
        Me.BTNOk.Text = "OK"
        '
        'BTNCancel
        '
        Me.BTNCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTNCancel.Location = New System.Drawing.Point(246, 8)
        Me.BTNCancel.Name = "BTNCancel"
        Me.BTNCancel.Size = New System.Drawing.Size(90, 25)
        Me.BTNCancel.TabIndex = 2
        Me.BTNCancel.Text = "Cancel"
        '
        'frmGeneralGroup
        '
        Me.AcceptButton = Me.BTNOk
        Me.CancelButton = Me.BTNCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 400)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGeneralGroup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Group"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents GName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNCancel As DevExpress.XtraEditors.SimpleButton
End Class
