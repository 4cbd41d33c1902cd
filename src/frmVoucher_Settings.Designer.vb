<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoucher_Settings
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
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CMS_Server = New System.Windows.Forms.ContextMenuStrip()
        Me.CMS_LOADSERVER = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS_Company = New System.Windows.Forms.ContextMenuStrip()
        Me.CMS_LOADCOMPANY = New System.Windows.Forms.ToolStripMenuItem()
        Me.BW1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.TITLELabel = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSAVE = New System.Windows.Forms.Label()
        Me.BodyPNL = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DGrid = New LanvaTec.MyDataGridView()
        Me.BID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BCOPY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSETDEFAULT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPRINTTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BILLFOR = New System.Windows.Forms.ComboBox()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Billtype = New System.Windows.Forms.ComboBox()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CMS_Server.SuspendLayout()
        Me.CMS_Company.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.BodyPNL.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.DGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CMS_Server
        '
        Me.CMS_Server.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMS_LOADSERVER})
        Me.CMS_Server.Name = "CMS"
        Me.CMS_Server.Size = New System.Drawing.Size(136, 26)
        '
        'CMS_LOADSERVER
        '
        Me.CMS_LOADSERVER.Name = "CMS_LOADSERVER"
        Me.CMS_LOADSERVER.Size = New System.Drawing.Size(135, 22)
        Me.CMS_LOADSERVER.Text = "Load Server"
        '
        'CMS_Company
        '
        Me.CMS_Company.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMS_LOADCOMPANY})
        Me.CMS_Company.Name = "CMS"
        Me.CMS_Company.Size = New System.Drawing.Size(156, 26)
        '
        'CMS_LOADCOMPANY
        '
        Me.CMS_LOADCOMPANY.Name = "CMS_LOADCOMPANY"
        Me.CMS_LOADCOMPANY.Size = New System.Drawing.Size(155, 22)
        Me.CMS_LOADCOMPANY.Text = "Load Company"
        '
        'TITLELabel
        '
        Me.TITLELabel.BackColor = System.Drawing.Color.Transparent
        Me.TITLELabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TITLELabel.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TITLELabel.ForeColor = System.Drawing.Color.Black
        Me.TITLELabel.Location = New System.Drawing.Point(0, 0)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(601, 70)
        Me.TITLELabel.TabIndex = 0
        Me.TITLELabel.Text = "PRINTER SETTINGS"
        Me.TITLELabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.btnSAVE)
        Me.Panel2.Controls.Add(Me.TITLELabel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(601, 70)
        Me.Panel2.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Image = Global.LanvaTec.My.Resources.Resources.searchbatch
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label3.Location = New System.Drawing.Point(519, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 70)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Cancel"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnSAVE
        '
        Me.btnSAVE.BackColor = System.Drawing.Color.Transparent
        Me.btnSAVE.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.btnSAVE.ForeColor = System.Drawing.Color.Black
        Me.btnSAVE.Image = Global.LanvaTec.My.Resources.Resources.searchbatch
        Me.btnSAVE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSAVE.Location = New System.Drawing.Point(0, 0)
        Me.btnSAVE.Name = "btnSAVE"
        Me.btnSAVE.Size = New System.Drawing.Size(82, 70)
        Me.btnSAVE.TabIndex = 2
        Me.btnSAVE.Text = "Save"
        Me.btnSAVE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BodyPNL
        '
        Me.BodyPNL.BackColor = System.Drawing.Color.White
        Me.BodyPNL.Controls.Add(Me.Panel4)
        Me.BodyPNL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BodyPNL.Location = New System.Drawing.Point(0, 70)
        Me.BodyPNL.Name = "BodyPNL"
        Me.BodyPNL.Size = New System.Drawing.Size(601, 332)
        Me.BodyPNL.TabIndex = 12
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.DGrid)
        Me.Panel4.Controls.Add(Me.PanelControl1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(601, 332)
        Me.Panel4.TabIndex = 8
        '
        'DGrid
        '
        Me.DGrid.AllowUserToAddRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.LightYellow
        Me.DGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.DGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGrid.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.DGrid.ColumnHeadersHeight = 33
        Me.DGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BID, Me.BNAME, Me.BCOPY, Me.BSETDEFAULT, Me.BPRINTTYPE})
        Me.DGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGrid.GridColor = System.Drawing.Color.SteelBlue
        Me.DGrid.Location = New System.Drawing.Point(0, 29)
        Me.DGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DGrid.Name = "DGrid"
        Me.DGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.DGrid.RowHeadersVisible = False
        Me.DGrid.RowHeadersWidth = 45
        Me.DGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGrid.RowsDefaultCellStyle = DataGridViewCellStyle26
        Me.DGrid.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGrid.RowTemplate.Height = 30
        Me.DGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGrid.Size = New System.Drawing.Size(601, 303)
        Me.DGrid.TabIndex = 60
        '
        'BID
        '
        Me.BID.FillWeight = 120.0!
        Me.BID.HeaderText = "ID"
        Me.BID.Name = "BID"
        Me.BID.ReadOnly = True
        Me.BID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BNAME
        '
        Me.BNAME.HeaderText = "NAME"
        Me.BNAME.Name = "BNAME"
        Me.BNAME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BCOPY
        '
        Me.BCOPY.HeaderText = "COPY"
        Me.BCOPY.Name = "BCOPY"
        Me.BCOPY.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BSETDEFAULT
        '
        Me.BSETDEFAULT.HeaderText = "DEFAULT"
        Me.BSETDEFAULT.Name = "BSETDEFAULT"
        '
        'BPRINTTYPE
        '
        Me.BPRINTTYPE.HeaderText = "TYPE(t/d/p)"
        Me.BPRINTTYPE.Name = "BPRINTTYPE"
        Me.BPRINTTYPE.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BPRINTTYPE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BILLFOR)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.Billtype)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(601, 29)
        Me.PanelControl1.TabIndex = 59
        '
        'BILLFOR
        '
        Me.BILLFOR.ContextMenuStrip = Me.CMS_Company
        Me.BILLFOR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILLFOR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BILLFOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILLFOR.ForeColor = System.Drawing.Color.Black
        Me.BILLFOR.FormattingEnabled = True
        Me.BILLFOR.Location = New System.Drawing.Point(297, 2)
        Me.BILLFOR.Name = "BILLFOR"
        Me.BILLFOR.Size = New System.Drawing.Size(302, 26)
        Me.BILLFOR.TabIndex = 4
        Me.BILLFOR.Text = "Select"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(217, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(80, 25)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Bill for :"
        '
        'Billtype
        '
        Me.Billtype.ContextMenuStrip = Me.CMS_Company
        Me.Billtype.Dock = System.Windows.Forms.DockStyle.Left
        Me.Billtype.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Billtype.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Billtype.ForeColor = System.Drawing.Color.Black
        Me.Billtype.FormattingEnabled = True
        Me.Billtype.Items.AddRange(New Object() {"CUI", "GUI"})
        Me.Billtype.Location = New System.Drawing.Point(82, 2)
        Me.Billtype.Name = "Billtype"
        Me.Billtype.Size = New System.Drawing.Size(135, 26)
        Me.Billtype.TabIndex = 2
        Me.Billtype.Text = "Select"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 25)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Type :"
        '
        'frmVoucher_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 402)
        Me.Controls.Add(Me.BodyPNL)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVoucher_Settings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.CMS_Server.ResumeLayout(False)
        Me.CMS_Company.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.BodyPNL.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.DGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CMS_Company As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMS_LOADCOMPANY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS_Server As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMS_LOADSERVER As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BW1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TITLELabel As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BodyPNL As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSAVE As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents DGrid As LanvaTec.MyDataGridView
    Friend WithEvents BID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCOPY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BSETDEFAULT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPRINTTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BILLFOR As System.Windows.Forms.ComboBox
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Billtype As System.Windows.Forms.ComboBox
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
