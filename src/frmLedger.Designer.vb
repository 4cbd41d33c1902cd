<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLedger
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Title = New DevExpress.XtraEditors.LabelControl()
        Me.TSearch = New DevExpress.XtraEditors.TextEdit()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.LDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LVNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Particular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Balance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LTotal = New DevExpress.XtraEditors.LabelControl()
        Me.LCount = New DevExpress.XtraEditors.LabelControl()
        Me.BTNClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Title
        '
        Me.Title.Appearance.BackColor = System.Drawing.Color.Green
        Me.Title.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Title.Appearance.ForeColor = System.Drawing.Color.White
        Me.Title.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Title.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.Title.Location = New System.Drawing.Point(0, 0)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(720, 36)
        Me.Title.TabIndex = 0
        Me.Title.Text = "Ledger"
        '
        'TSearch
        '
        Me.TSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.TSearch.Location = New System.Drawing.Point(0, 36)
        Me.TSearch.Name = "TSearch"
        Me.TSearch.Size = New System.Drawing.Size(720, 22)
        Me.TSearch.TabIndex = 1
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.PapayaWhip
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LDate, Me.LVNo, Me.Particular, Me.Debit, Me.Credit, Me.Balance})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 58)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(720, 380)
        Me.DGV.TabIndex = 2
        '
        'LDate
        '
        Me.LDate.FillWeight = 70
        Me.LDate.HeaderText = "Date"
        Me.LDate.Name = "LDate"
        '
        'LVNo
        '
        Me.LVNo.FillWeight = 70
        Me.LVNo.HeaderText = "VNo"
        Me.LVNo.Name = "LVNo"
        '
        'Particular
        '
        Me.Particular.FillWeight = 200
        Me.Particular.HeaderText = "Particulars"
        Me.Particular.Name = "Particular"
        '
        'Debit
        '
        Me.Debit.FillWeight = 80
        Me.Debit.HeaderText = "Debit"
        Me.Debit.Name = "Debit"
        '
        'Credit
        '
        Me.Credit.FillWeight = 80
        Me.Credit.HeaderText = "Credit"
        Me.Credit.Name = "Credit"
        '
        'Balance
        '
        Me.Balance.FillWeight = 90
        Me.Balance.HeaderText = "Balance"
        Me.Balance.Name = "Balance"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LTotal)
        Me.PanelControl1.Controls.Add(Me.LCount)
        Me.PanelControl1.Controls.Add(Me.BTNClose)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 438)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(720, 40)
        Me.PanelControl1.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl1.Text = "Closing"
        '
        'LTotal
        '
        Me.LTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LTotal.Location = New System.Drawing.Point(60, 12)
        Me.LTotal.Name = "LTotal"
        Me.LTotal.Size = New System.Drawing.Size(120, 16)
        Me.LTotal.Text = "0.00"
        '
        'LCount
        '
        Me.LCount.Location = New System.Drawing.Point(220, 12)
        Me.LCount.Name = "LCount"
        Me.LCount.Size = New System.Drawing.Size(120, 16)
        Me.LCount.Text = "0"
        '
        'BTNClose
        '
        Me.BTNClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTNClose.Location = New System.Drawing.Point(620, 8)
        Me.BTNClose.Name = "BTNClose"
        Me.BTNClose.Size = New System.Drawing.Size(90, 25)
        Me.BTNClose.TabIndex = 0
        Me.BTNClose.Text = "Close"
        '
        'frmLedger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTNClose
        Me.ClientSize = New System.Drawing.Size(720, 478)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.TSearch)
        Me.Controls.Add(Me.Title)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLedger"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ledger"
        CType(Me.TSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Title As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents LDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LVNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Particular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Balance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNClose As DevExpress.XtraEditors.SimpleButton
End Class
