<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SEARCHDIALOG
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PANEL = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_OK = New System.Windows.Forms.Button()
        Me.BTN_CANCEL = New System.Windows.Forms.Button()
        Me.Panel4 = New DevExpress.XtraEditors.PanelControl()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.SEARCHTXT = New DevExpress.XtraEditors.TextEdit()
        Me.Panel11 = New DevExpress.XtraEditors.PanelControl()
        Me.TITLELabel = New DevExpress.XtraEditors.LabelControl()
        Me.Panel12 = New DevExpress.XtraEditors.PanelControl()
        Me.DGV = New LanvaTec.MyDataGridView()
        CType(Me.PANEL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PANEL.SuspendLayout()
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.SEARCHTXT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.Panel12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintDocument1
        '
        '
        'PANEL
        '
        Me.PANEL.Appearance.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.PANEL.Appearance.Options.UseBackColor = True
        Me.PANEL.Controls.Add(Me.BTN_OK)
        Me.PANEL.Controls.Add(Me.BTN_CANCEL)
        Me.PANEL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PANEL.Location = New System.Drawing.Point(0, 469)
        Me.PANEL.Name = "PANEL"
        Me.PANEL.Padding = New System.Windows.Forms.Padding(3)
        Me.PANEL.Size = New System.Drawing.Size(627, 40)
        Me.PANEL.TabIndex = 32
        '
        'BTN_OK
        '
        Me.BTN_OK.BackColor = System.Drawing.Color.Transparent
        Me.BTN_OK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_OK.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_OK.ForeColor = System.Drawing.Color.Black
        Me.BTN_OK.Image = My.Resources.Resources.success
        Me.BTN_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTN_OK.Location = New System.Drawing.Point(538, 5)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(84, 30)
        Me.BTN_OK.TabIndex = 3
        Me.BTN_OK.Text = "&Accept"
        Me.BTN_OK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_OK.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BTN_OK.UseVisualStyleBackColor = False
        '
        'BTN_CANCEL
        '
        Me.BTN_CANCEL.BackColor = System.Drawing.Color.Transparent
        Me.BTN_CANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_CANCEL.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_CANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_CANCEL.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CANCEL.ForeColor = System.Drawing.Color.Black
        Me.BTN_CANCEL.Image = My.Resources.Resources.cross_small
        Me.BTN_CANCEL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_CANCEL.Location = New System.Drawing.Point(5, 5)
        Me.BTN_CANCEL.Name = "BTN_CANCEL"
        Me.BTN_CANCEL.Size = New System.Drawing.Size(87, 30)
        Me.BTN_CANCEL.TabIndex = 2
        Me.BTN_CANCEL.Text = "Skip IT"
        Me.BTN_CANCEL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTN_CANCEL.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.Appearance.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel4.Appearance.Options.UseBackColor = True
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(622, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(5, 469)
        Me.Panel4.TabIndex = 47
        '
        'Label3
        '
        Me.Label3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(2, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 16)
        Me.Label3.TabIndex = 56
        '
        'Panel3
        '
        Me.Panel3.Appearance.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel3.Appearance.Options.UseBackColor = True
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(5, 469)
        Me.Panel3.TabIndex = 49
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(2, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 16)
        Me.Label2.TabIndex = 56
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.Controls.Add(Me.SEARCHTXT)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(617, 33)
        Me.Panel1.TabIndex = 51
        '
        'SEARCHTXT
        '
        Me.SEARCHTXT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SEARCHTXT.Location = New System.Drawing.Point(2, 2)
        Me.SEARCHTXT.Name = "SEARCHTXT"
        Me.SEARCHTXT.Properties.Appearance.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SEARCHTXT.Properties.Appearance.Options.UseFont = True
        Me.SEARCHTXT.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SEARCHTXT.Size = New System.Drawing.Size(613, 30)
        Me.SEARCHTXT.TabIndex = 13
        '
        'Panel11
        '
        Me.Panel11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.Appearance.Options.UseBackColor = True
        Me.Panel11.Controls.Add(Me.TITLELabel)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(5, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(617, 30)
        Me.Panel11.TabIndex = 50
        '
        'TITLELabel
        '
        Me.TITLELabel.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TITLELabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TITLELabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TITLELabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TITLELabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TITLELabel.Location = New System.Drawing.Point(2, 2)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(613, 26)
        Me.TITLELabel.TabIndex = 0
        Me.TITLELabel.Text = "SEARCH"
        '
        'Panel12
        '
        Me.Panel12.Appearance.BackColor = System.Drawing.Color.White
        Me.Panel12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel12.Appearance.Options.UseBackColor = True
        Me.Panel12.Appearance.Options.UseFont = True
        Me.Panel12.Controls.Add(Me.DGV)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(5, 63)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(617, 406)
        Me.Panel12.TabIndex = 52
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightYellow
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGV.ColumnHeadersHeight = 30
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.GridColor = System.Drawing.Color.SteelBlue
        Me.DGV.Location = New System.Drawing.Point(2, 2)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DGV.RowHeadersWidth = 45
        Me.DGV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Azure
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV.RowTemplate.Height = 25
        Me.DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(613, 402)
        Me.DGV.TabIndex = 3
        '
        'SEARCHDIALOG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_CANCEL
        Me.ClientSize = New System.Drawing.Size(627, 509)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.PANEL)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SEARCHDIALOG"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.PANEL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PANEL.ResumeLayout(False)
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.SEARCHTXT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        CType(Me.Panel12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PANEL As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_OK As System.Windows.Forms.Button
    Friend WithEvents BTN_CANCEL As System.Windows.Forms.Button
    Friend WithEvents Panel4 As DevExpress.XtraEditors.PanelControl
    Public WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Public WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SEARCHTXT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Panel11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TITLELabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel12 As DevExpress.XtraEditors.PanelControl
    Public WithEvents DGV As LanvaTec.MyDataGridView
End Class
