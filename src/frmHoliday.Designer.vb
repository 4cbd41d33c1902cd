<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHoliday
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
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.BTNClose = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.MName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MonthDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Holidays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Duties = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelButtons
        '
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(560, 44)
        '
        'BTNClose
        '
        Me.BTNClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTNClose.Location = New System.Drawing.Point(448, 9)
        Me.BTNClose.Name = "BTNClose"
        Me.BTNClose.Size = New System.Drawing.Size(92, 26)
        Me.BTNClose.TabIndex = 0
        Me.BTNClose.Text = "Close"
        Me.PanelButtons.Controls.Add(Me.BTNClose)
        '
        'BTNSave
        '
        Me.BTNSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTNSave.Location = New System.Drawing.Point(348, 9)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(92, 26)
        Me.BTNSave.TabIndex = 1
        Me.BTNSave.Text = "Save"
        Me.PanelButtons.Controls.Add(Me.BTNSave)
        '
        'MName
        '
        Me.MName.HeaderText = "Month"
        Me.MName.Name = "MName"
        Me.MName.ReadOnly = True
        '
        'MonthDays
        '
        Me.MonthDays.HeaderText = "Month Days"
        Me.MonthDays.Name = "MonthDays"
        '
        'Holidays
        '
        Me.Holidays.HeaderText = "Holidays"
        Me.Holidays.Name = "Holidays"
        '
        'Duties
        '
        Me.Duties.HeaderText = "Duties"
        Me.Duties.Name = "Duties"
        Me.Duties.ReadOnly = True
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MName, Me.MonthDays, Me.Holidays, Me.Duties})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV.TabIndex = 2
        '
        'frmHoliday
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 380)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmHoliday"
        Me.Text = "Month Settings"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents MName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Holidays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Duties As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
