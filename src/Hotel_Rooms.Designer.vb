<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hotel_Rooms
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hotel_Rooms))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BTN_RoomsMaster = New System.Windows.Forms.Button()
        Me.BTN_RoomsCategory = New System.Windows.Forms.Button()
        Me.CPanel = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.BTN_RoomsMaster)
        Me.Panel1.Controls.Add(Me.BTN_RoomsCategory)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(94, 640)
        Me.Panel1.TabIndex = 1
        '
        'BTN_RoomsMaster
        '
        Me.BTN_RoomsMaster.AutoSize = True
        Me.BTN_RoomsMaster.BackColor = System.Drawing.Color.Transparent
        Me.BTN_RoomsMaster.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_RoomsMaster.FlatAppearance.BorderSize = 0
        Me.BTN_RoomsMaster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_RoomsMaster.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_RoomsMaster.ForeColor = System.Drawing.Color.White
        Me.BTN_RoomsMaster.Image = My.Resources.Resources.connect
        Me.BTN_RoomsMaster.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_RoomsMaster.Location = New System.Drawing.Point(0, 80)
        Me.BTN_RoomsMaster.Name = "BTN_RoomsMaster"
        Me.BTN_RoomsMaster.Size = New System.Drawing.Size(94, 85)
        Me.BTN_RoomsMaster.TabIndex = 18
        Me.BTN_RoomsMaster.Text = vbCrLf & "Rooms Master "
        Me.BTN_RoomsMaster.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_RoomsMaster.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_RoomsMaster.UseVisualStyleBackColor = False
        '
        'BTN_RoomsCategory
        '
        Me.BTN_RoomsCategory.AutoSize = True
        Me.BTN_RoomsCategory.BackColor = System.Drawing.Color.Transparent
        Me.BTN_RoomsCategory.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_RoomsCategory.FlatAppearance.BorderSize = 0
        Me.BTN_RoomsCategory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_RoomsCategory.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_RoomsCategory.ForeColor = System.Drawing.Color.White
        Me.BTN_RoomsCategory.Image = CType(resources.GetObject("BTN_RoomsCategory.Image"), System.Drawing.Image)
        Me.BTN_RoomsCategory.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_RoomsCategory.Location = New System.Drawing.Point(0, 0)
        Me.BTN_RoomsCategory.Name = "BTN_RoomsCategory"
        Me.BTN_RoomsCategory.Size = New System.Drawing.Size(94, 80)
        Me.BTN_RoomsCategory.TabIndex = 7
        Me.BTN_RoomsCategory.Text = "Rooms Charges"
        Me.BTN_RoomsCategory.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_RoomsCategory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_RoomsCategory.UseVisualStyleBackColor = False
        '
        'CPanel
        '
        Me.CPanel.BackColor = System.Drawing.Color.White
        Me.CPanel.BackgroundImage = CType(resources.GetObject("CPanel.BackgroundImage"), System.Drawing.Image)
        Me.CPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CPanel.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPanel.Location = New System.Drawing.Point(94, 10)
        Me.CPanel.Name = "CPanel"
        Me.CPanel.Size = New System.Drawing.Size(800, 640)
        Me.CPanel.TabIndex = 2
        '
        'Hotel_Rooms
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Teal
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(904, 660)
        Me.Controls.Add(Me.CPanel)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HOTEL_MASTER"
        Me.Padding = New System.Windows.Forms.Padding(0, 10, 10, 10)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel 
    Friend WithEvents BTN_RoomsCategory As System.Windows.Forms.Button 
    Friend WithEvents CPanel As System.Windows.Forms.Panel
    Friend WithEvents BTN_RoomsMaster As System.Windows.Forms.Button
End Class
