<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdvanceBooking
    Inherits System.Windows.Forms.Form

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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Panel4 = New System.Windows.Forms.Panel()
        fromdate = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Panel5 = New System.Windows.Forms.Panel()
        todate = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        BTN_InfoCleen = New System.Windows.Forms.Button()
        BTN_InfoCheckIN = New System.Windows.Forms.Button()
        PGrid = New System.Windows.Forms.DataGridView()
        Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Rooms = New System.Windows.Forms.DataGridViewTextBoxColumn()
        RQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Panel4.SuspendLayout()
        Panel5.SuspendLayout()
        TableLayoutPanel6.SuspendLayout()
        CType(PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Panel4.Controls.Add(fromdate)
        Panel4.Controls.Add(Label2)
        Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Panel4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Panel4.Location = New System.Drawing.Point(0, 0)
        Panel4.Name = "Panel4"
        Panel4.Padding = New System.Windows.Forms.Padding(2)
        Panel4.Size = New System.Drawing.Size(435, 24)
        Panel4.TabIndex = 1
        '
        'fromdate
        '
        fromdate.BackColor = System.Drawing.Color.Orange
        fromdate.Dock = System.Windows.Forms.DockStyle.Fill
        fromdate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fromdate.ForeColor = System.Drawing.Color.White
        fromdate.Location = New System.Drawing.Point(96, 2)
        fromdate.Name = "fromdate"
        fromdate.Size = New System.Drawing.Size(337, 20)
        fromdate.TabIndex = 1
        fromdate.Text = "CHECK OUT"
        fromdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Label2.Dock = System.Windows.Forms.DockStyle.Left
        Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.DarkBlue
        Label2.Location = New System.Drawing.Point(2, 2)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(94, 20)
        Label2.TabIndex = 0
        Label2.Text = "CHECK IN"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Panel5.Controls.Add(todate)
        Panel5.Controls.Add(Label3)
        Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Panel5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!)
        Panel5.Location = New System.Drawing.Point(0, 24)
        Panel5.Name = "Panel5"
        Panel5.Padding = New System.Windows.Forms.Padding(2)
        Panel5.Size = New System.Drawing.Size(435, 24)
        Panel5.TabIndex = 2
        '
        'todate
        '
        todate.BackColor = System.Drawing.Color.Orange
        todate.Dock = System.Windows.Forms.DockStyle.Fill
        todate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        todate.ForeColor = System.Drawing.Color.White
        todate.Location = New System.Drawing.Point(96, 2)
        todate.Name = "todate"
        todate.Size = New System.Drawing.Size(337, 20)
        todate.TabIndex = 1
        todate.Text = "CHECK OUT"
        todate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Label3.Dock = System.Windows.Forms.DockStyle.Left
        Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.DarkBlue
        Label3.Location = New System.Drawing.Point(2, 2)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(94, 20)
        Label3.TabIndex = 0
        Label3.Text = "CHECK OUT"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel6
        '
        TableLayoutPanel6.ColumnCount = 2
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel6.Controls.Add(BTN_InfoCleen, 0, 0)
        TableLayoutPanel6.Controls.Add(BTN_InfoCheckIN, 0, 0)
        TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Bottom
        TableLayoutPanel6.Location = New System.Drawing.Point(0, 281)
        TableLayoutPanel6.Name = "TableLayoutPanel6"
        TableLayoutPanel6.RowCount = 1
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        TableLayoutPanel6.Size = New System.Drawing.Size(435, 34)
        TableLayoutPanel6.TabIndex = 135
        '
        'BTN_InfoCleen
        '
        BTN_InfoCleen.BackColor = System.Drawing.Color.Red
        BTN_InfoCleen.Dock = System.Windows.Forms.DockStyle.Fill
        BTN_InfoCleen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        BTN_InfoCleen.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BTN_InfoCleen.ForeColor = System.Drawing.Color.White
        BTN_InfoCleen.Location = New System.Drawing.Point(220, 3)
        BTN_InfoCleen.Name = "BTN_InfoCleen"
        BTN_InfoCleen.Size = New System.Drawing.Size(212, 28)
        BTN_InfoCleen.TabIndex = 8
        BTN_InfoCleen.Text = "Cancel"
        BTN_InfoCleen.UseVisualStyleBackColor = False
        '
        'BTN_InfoCheckIN
        '
        BTN_InfoCheckIN.BackColor = System.Drawing.Color.Green
        BTN_InfoCheckIN.Dock = System.Windows.Forms.DockStyle.Fill
        BTN_InfoCheckIN.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        BTN_InfoCheckIN.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BTN_InfoCheckIN.ForeColor = System.Drawing.Color.White
        BTN_InfoCheckIN.Location = New System.Drawing.Point(3, 3)
        BTN_InfoCheckIN.Name = "BTN_InfoCheckIN"
        BTN_InfoCheckIN.Size = New System.Drawing.Size(211, 28)
        BTN_InfoCheckIN.TabIndex = 7
        BTN_InfoCheckIN.Text = "Ok"
        BTN_InfoCheckIN.UseVisualStyleBackColor = False
        '
        'PGrid
        '
        PGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        PGrid.AllowUserToAddRows = False
        PGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        PGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        PGrid.BackgroundColor = System.Drawing.Color.White
        PGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        PGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        PGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        PGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        PGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        PGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Qty, Rate, Rooms, RQty})
        PGrid.Cursor = System.Windows.Forms.Cursors.Hand
        PGrid.Dock = System.Windows.Forms.DockStyle.Fill
        PGrid.GridColor = System.Drawing.Color.White
        PGrid.Location = New System.Drawing.Point(0, 48)
        PGrid.Name = "PGrid"
        PGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        PGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        PGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        PGrid.RowHeadersVisible = False
        PGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        PGrid.RowTemplate.Height = 30
        PGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        PGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        PGrid.Size = New System.Drawing.Size(435, 233)
        PGrid.TabIndex = 136
        '
        'Qty
        '
        Qty.FillWeight = 20.0!
        Qty.HeaderText = "No of Rooms"
        Qty.Name = "Qty"
        Qty.ReadOnly = True
        '
        'Rate
        '
        Rate.FillWeight = 20.0!
        Rate.HeaderText = "Rate"
        Rate.Name = "Rate"
        Rate.ReadOnly = True
        '
        'Rooms
        '
        Rooms.FillWeight = 50.0!
        Rooms.HeaderText = "Rooms"
        Rooms.Name = "Rooms"
        Rooms.ReadOnly = True
        '
        'RQty
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Green
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        RQty.DefaultCellStyle = DataGridViewCellStyle3
        RQty.FillWeight = 20.0!
        RQty.HeaderText = "Need Rooms"
        RQty.Name = "RQty"
        '
        'frmAdvanceBooking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 315)
        Me.Controls.Add(PGrid)
        Me.Controls.Add(TableLayoutPanel6)
        Me.Controls.Add(Panel5)
        Me.Controls.Add(Panel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdvanceBooking"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmAdvanceBooking"
        Panel4.ResumeLayout(False)
        Panel5.ResumeLayout(False)
        TableLayoutPanel6.ResumeLayout(False)
        CType(PGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents fromdate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents todate As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BTN_InfoCleen As System.Windows.Forms.Button
    Friend WithEvents BTN_InfoCheckIN As System.Windows.Forms.Button
    Public WithEvents PGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rooms As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RQty As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
