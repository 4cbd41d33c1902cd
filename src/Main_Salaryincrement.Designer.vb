<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Salaryincrement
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
        Me.LblTDate = New DevExpress.XtraEditors.LabelControl()
        Me.TDate = New DevExpress.XtraEditors.DateEdit()
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.BTNSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.SName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BasicSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Increments = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Increment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NewSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFields
        '
        Me.PanelFields.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFields.Name = "PanelFields"
        Me.PanelFields.Size = New System.Drawing.Size(760, 48)
        '
        'LblTDate
        '
        Me.LblTDate.Location = New System.Drawing.Point(12, 13)
        Me.LblTDate.Name = "LblTDate"
        Me.LblTDate.Size = New System.Drawing.Size(110, 16)
        Me.LblTDate.Text = "Increment Date"
        '
        'TDate
        '
        Me.TDate.Location = New System.Drawing.Point(130, 10)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(610, 22)
        Me.TDate.TabIndex = 0
        Me.PanelFields.Controls.Add(Me.LblTDate)
        Me.PanelFields.Controls.Add(Me.TDate)
        '
        'PanelButtons
        '
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(760, 44)
        '
        'BTNSave
        '
        Me.BTNSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTNSave.Location = New System.Drawing.Point(648, 9)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(92, 26)
        Me.BTNSave.TabIndex = 1
        Me.BTNSave.Text = "Save"
        Me.PanelButtons.Controls.Add(Me.BTNSave)
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTNRefresh.Location = New System.Drawing.Point(548, 9)
        Me.BTNRefresh.Name = "BTNRefresh"
        Me.BTNRefresh.Size = New System.Drawing.Size(92, 26)
        Me.BTNRefresh.TabIndex = 2
        Me.BTNRefresh.Text = "Refresh"
        Me.PanelButtons.Controls.Add(Me.BTNRefresh)
        '
        'SName
        '
        Me.SName.HeaderText = "Staff"
        Me.SName.Name = "SName"
        Me.SName.ReadOnly = True
        '
        'Phone
        '
        Me.Phone.HeaderText = "Phone"
        Me.Phone.Name = "Phone"
        Me.Phone.ReadOnly = True
        '
        'BasicSalary
        '
        Me.BasicSalary.HeaderText = "Basic Salary"
        Me.BasicSalary.Name = "BasicSalary"
        Me.BasicSalary.ReadOnly = True
        '
        'Increments
        '
        Me.Increments.HeaderText = "Increments"
        Me.Increments.Name = "Increments"
        Me.Increments.ReadOnly = True
        '
        'Increment
        '
        Me.Increment.HeaderText = "Increment"
        Me.Increment.Name = "Increment"
        '
        'NewSalary
        '
        Me.NewSalary.HeaderText = "New Salary"
        Me.NewSalary.Name = "NewSalary"
        Me.NewSalary.ReadOnly = True
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SName, Me.Phone, Me.BasicSalary, Me.Increments, Me.Increment, Me.NewSalary})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV.TabIndex = 3
        '
        'Main_Salaryincrement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 460)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelFields)
        Me.Controls.Add(Me.PanelButtons)
        Me.Name = "Main_Salaryincrement"
        Me.Text = "Salary Increment"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelFields As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents SName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BasicSalary As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Increments As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Increment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NewSalary As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
