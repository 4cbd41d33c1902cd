<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRooms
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
        Me.LblRoomNoTxt = New DevExpress.XtraEditors.LabelControl()
        Me.RoomNoTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LblFloorTxt = New DevExpress.XtraEditors.LabelControl()
        Me.FloorTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LblTypeTxt = New DevExpress.XtraEditors.LabelControl()
        Me.TypeTxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblRoomTypeTxt = New DevExpress.XtraEditors.LabelControl()
        Me.RoomTypeTxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_Delete = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Save = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_New = New DevExpress.XtraEditors.SimpleButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.RRoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RFloor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RRoomType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFields
        '
        Me.PanelFields.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFields.Name = "PanelFields"
        Me.PanelFields.Size = New System.Drawing.Size(640, 138)
        '
        'LblRoomNoTxt
        '
        Me.LblRoomNoTxt.Location = New System.Drawing.Point(12, 13)
        Me.LblRoomNoTxt.Name = "LblRoomNoTxt"
        Me.LblRoomNoTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblRoomNoTxt.Text = "Room No"
        '
        'RoomNoTxt
        '
        Me.RoomNoTxt.Location = New System.Drawing.Point(130, 10)
        Me.RoomNoTxt.Name = "RoomNoTxt"
        Me.RoomNoTxt.Size = New System.Drawing.Size(490, 22)
        Me.RoomNoTxt.TabIndex = 0
        Me.PanelFields.Controls.Add(Me.LblRoomNoTxt)
        Me.PanelFields.Controls.Add(Me.RoomNoTxt)
        '
        'LblFloorTxt
        '
        Me.LblFloorTxt.Location = New System.Drawing.Point(12, 43)
        Me.LblFloorTxt.Name = "LblFloorTxt"
        Me.LblFloorTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblFloorTxt.Text = "Floor"
        '
        'FloorTxt
        '
        Me.FloorTxt.Location = New System.Drawing.Point(130, 40)
        Me.FloorTxt.Name = "FloorTxt"
        Me.FloorTxt.Size = New System.Drawing.Size(490, 22)
        Me.FloorTxt.TabIndex = 1
        Me.PanelFields.Controls.Add(Me.LblFloorTxt)
        Me.PanelFields.Controls.Add(Me.FloorTxt)
        '
        'LblTypeTxt
        '
        Me.LblTypeTxt.Location = New System.Drawing.Point(12, 73)
        Me.LblTypeTxt.Name = "LblTypeTxt"
        Me.LblTypeTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblTypeTxt.Text = "Room Charge"
        '
        'TypeTxt
        '
        Me.TypeTxt.Location = New System.Drawing.Point(130, 70)
        Me.TypeTxt.Name = "TypeTxt"
        Me.TypeTxt.Size = New System.Drawing.Size(490, 22)
        Me.TypeTxt.TabIndex = 2
        Me.PanelFields.Controls.Add(Me.LblTypeTxt)
        Me.PanelFields.Controls.Add(Me.TypeTxt)
        '
        'LblRoomTypeTxt
        '
        Me.LblRoomTypeTxt.Location = New System.Drawing.Point(12, 103)
        Me.LblRoomTypeTxt.Name = "LblRoomTypeTxt"
        Me.LblRoomTypeTxt.Size = New System.Drawing.Size(110, 16)
        Me.LblRoomTypeTxt.Text = "Room Type"
        '
        'RoomTypeTxt
        '
        Me.RoomTypeTxt.Location = New System.Drawing.Point(130, 100)
        Me.RoomTypeTxt.Name = "RoomTypeTxt"
        Me.RoomTypeTxt.Size = New System.Drawing.Size(490, 22)
        Me.RoomTypeTxt.TabIndex = 3
        Me.RoomTypeTxt.Properties.Items.AddRange(New Object() {"ROOM", "HALL"})
        Me.PanelFields.Controls.Add(Me.LblRoomTypeTxt)
        Me.PanelFields.Controls.Add(Me.RoomTypeTxt)
        '
        'PanelButtons
        '
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(640, 44)
        '
        'BTN_Delete
        '
        Me.BTN_Delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_Delete.Location = New System.Drawing.Point(528, 9)
        Me.BTN_Delete.Name = "BTN_Delete"
        Me.BTN_Delete.Size = New System.Drawing.Size(92, 26)
        Me.BTN_Delete.TabIndex = 4
        Me.BTN_Delete.Text = "Delete"
        Me.PanelButtons.Controls.Add(Me.BTN_Delete)
        '
        'BTN_Save
        '
        Me.BTN_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_Save.Location = New System.Drawing.Point(428, 9)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(92, 26)
        Me.BTN_Save.TabIndex = 5
        Me.BTN_Save.Text = "Save"
        Me.PanelButtons.Controls.Add(Me.BTN_Save)
        '
        'BTN_New
        '
        Me.BTN_New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_New.Location = New System.Drawing.Point(328, 9)
        Me.BTN_New.Name = "BTN_New"
        Me.BTN_New.Size = New System.Drawing.Size(92, 26)
        Me.BTN_New.TabIndex = 6
        Me.BTN_New.Text = "New"
        Me.PanelButtons.Controls.Add(Me.BTN_New)
        '
        'RRoomNo
        '
        Me.RRoomNo.HeaderText = "Room No"
        Me.RRoomNo.Name = "RRoomNo"
        Me.RRoomNo.ReadOnly = True
        '
        'RFloor
        '
        Me.RFloor.HeaderText = "Floor"
        Me.RFloor.Name = "RFloor"
        Me.RFloor.ReadOnly = True
        '
        'RCharge
        '
        Me.RCharge.HeaderText = "Room Charge"
        Me.RCharge.Name = "RCharge"
        Me.RCharge.ReadOnly = True
        '
        'RRoomType
        '
        Me.RRoomType.HeaderText = "Room Type"
        Me.RRoomType.Name = "RRoomType"
        Me.RRoomType.ReadOnly = True
        '
        'RStatus
        '
        Me.RStatus.HeaderText = "Status"
        Me.RStatus.Name = "RStatus"
        Me.RStatus.ReadOnly = True
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RRoomNo, Me.RFloor, Me.RCharge, Me.RRoomType, Me.RStatus})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV.TabIndex = 7
        '
        'frmRooms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 460)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelFields)
        Me.Controls.Add(Me.PanelButtons)
        Me.Name = "frmRooms"
        Me.Text = "Rooms"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelFields As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblRoomNoTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RoomNoTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblFloorTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FloorTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTypeTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeTxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblRoomTypeTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RoomTypeTxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_Delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_New As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents RRoomNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RFloor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RCharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRoomType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RStatus As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
