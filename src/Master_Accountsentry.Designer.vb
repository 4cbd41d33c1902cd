<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Master_Accountsentry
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
        Me.TDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BTNNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.VNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContraName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LDebit = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LCredit = New DevExpress.XtraEditors.LabelControl()
        Me.Status = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TDate)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TType)
        Me.PanelControl1.Controls.Add(Me.BTNNew)
        Me.PanelControl1.Controls.Add(Me.BTNEdit)
        Me.PanelControl1.Controls.Add(Me.BTNDelete)
        Me.PanelControl1.Controls.Add(Me.BTNPrint)
        Me.PanelControl1.Controls.Add(Me.BTNRefresh)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(900, 44)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Date"
        '
        'TDate
        '
        Me.TDate.Location = New System.Drawing.Point(48, 11)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(110, 22)
        Me.TDate.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(170, 14)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Type"
        '
        'TType
        '
        Me.TType.Location = New System.Drawing.Point(206, 11)
        Me.TType.Name = "TType"
        Me.TType.Properties.Items.AddRange(New Object() {"Receipt", "Payment", "Journal", "Contra"})
        Me.TType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.TType.Size = New System.Drawing.Size(120, 22)
        Me.TType.TabIndex = 3
        '
        'BTNNew
        '
        Me.BTNNew.Location = New System.Drawing.Point(340, 9)
        Me.BTNNew.Name = "BTNNew"
        Me.BTNNew.Size = New System.Drawing.Size(100, 26)
        Me.BTNNew.TabIndex = 4
        Me.BTNNew.Text = "New Entry"
        '
        'BTNEdit
        '
        Me.BTNEdit.Location = New System.Drawing.Point(446, 9)
        Me.BTNEdit.Name = "BTNEdit"
        Me.BTNEdit.Size = New System.Drawing.Size(90, 26)
        Me.BTNEdit.TabIndex = 5
        Me.BTNEdit.Text = "Edit"
        '
        'BTNDelete
        '
        Me.BTNDelete.Location = New System.Drawing.Point(542, 9)
        Me.BTNDelete.Name = "BTNDelete"
        Me.BTNDelete.Size = New System.Drawing.Size(90, 26)
        Me.BTNDelete.TabIndex = 6
        Me.BTNDelete.Text = "Delete"
        '
        'BTNPrint
        '
        Me.BTNPrint.Location = New System.Drawing.Point(638, 9)
        Me.BTNPrint.Name = "BTNPrint"
        Me.BTNPrint.Size = New System.Drawing.Size(90, 26)
        Me.BTNPrint.TabIndex = 7
        Me.BTNPrint.Text = "Print"
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Location = New System.Drawing.Point(734, 9)
        Me.BTNRefresh.Name = "BTNRefresh"
        Me.BTNRefresh.Size = New System.Drawing.Size(90, 26)
        Me.BTNRefresh.TabIndex = 8
        Me.BTNRefresh.Text = "Refresh"
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.VNo, Me.VDate, Me.VType, Me.Mode, Me.AccountName, Me.ContraName, Me.Debit, Me.Credit, Me.Remarks})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 44)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(900, 420)
        Me.DGV.TabIndex = 1
        '
        'VNo
        '
        Me.VNo.HeaderText = "VNo"
        Me.VNo.Name = "VNo"
        Me.VNo.FillWeight = 60
        '
        'VDate
        '
        Me.VDate.HeaderText = "Date"
        Me.VDate.Name = "VDate"
        Me.VDate.FillWeight = 60
        '
        'VType
        '
        Me.VType.HeaderText = "Type"
        Me.VType.Name = "VType"
        Me.VType.FillWeight = 60
        '
        'Mode
        '
        Me.Mode.HeaderText = "Mode"
        Me.Mode.Name = "Mode"
        Me.Mode.FillWeight = 60
        '
        'AccountName
        '
        Me.AccountName.HeaderText = "Account"
        Me.AccountName.Name = "AccountName"
        Me.AccountName.FillWeight = 120
        '
        'ContraName
        '
        Me.ContraName.HeaderText = "Contra"
        Me.ContraName.Name = "ContraName"
        Me.ContraName.FillWeight = 100
        '
        'Debit
        '
        Me.Debit.HeaderText = "Debit"
        Me.Debit.Name = "Debit"
        Me.Debit.FillWeight = 60
        '
        'Credit
        '
        Me.Credit.HeaderText = "Credit"
        Me.Credit.Name = "Credit"
        Me.Credit.FillWeight = 60
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.FillWeight = 120
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.LDebit)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.LCredit)
        Me.PanelControl2.Controls.Add(Me.Status)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 464)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(900, 36)
        Me.PanelControl2.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 10)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl3.Text = "Total Debit"
        '
        'LDebit
        '
        Me.LDebit.Location = New System.Drawing.Point(90, 10)
        Me.LDebit.Name = "LDebit"
        Me.LDebit.Size = New System.Drawing.Size(80, 16)
        Me.LDebit.Text = "0.00"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(200, 10)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl4.Text = "Total Credit"
        '
        'LCredit
        '
        Me.LCredit.Location = New System.Drawing.Point(280, 10)
        Me.LCredit.Name = "LCredit"
        Me.LCredit.Size = New System.Drawing.Size(80, 16)
        Me.LCredit.Text = "0.00"
        '
        'Status
        '
        Me.Status.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Status.Location = New System.Drawing.Point(400, 10)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(300, 16)
        Me.Status.Text = ""
        '
        'Master_Accountsentry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.KeyPreview = True
        Me.Name = "Master_Accountsentry"
        Me.Text = "Accounts Entry"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BTNNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents VNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContraName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LDebit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LCredit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Status As DevExpress.XtraEditors.LabelControl
End Class
