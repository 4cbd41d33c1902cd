<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoomCheckIN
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_Cancel_CheckIN = New System.Windows.Forms.Button()
        Me.BTN_Change_Room = New System.Windows.Forms.Button()
        Me.BTN_PartialCheckout = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BTN_CheckOUT = New System.Windows.Forms.Button()
        Me.Floor = New System.Windows.Forms.FlowLayoutPanel()
        Me.LL = New System.Windows.Forms.CheckBox()
        Me.BTN_Change_Guest = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Green
        Me.Panel1.Controls.Add(Me.BTN_Change_Guest)
        Me.Panel1.Controls.Add(Me.btn_Cancel_CheckIN)
        Me.Panel1.Controls.Add(Me.BTN_Change_Room)
        Me.Panel1.Controls.Add(Me.BTN_PartialCheckout)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.BTN_CheckOUT)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.Panel1.Size = New System.Drawing.Size(910, 35)
        Me.Panel1.TabIndex = 0
        '
        'btn_Cancel_CheckIN
        '
        Me.btn_Cancel_CheckIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Cancel_CheckIN.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_Cancel_CheckIN.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btn_Cancel_CheckIN.ForeColor = System.Drawing.Color.White
        Me.btn_Cancel_CheckIN.Location = New System.Drawing.Point(212, 5)
        Me.btn_Cancel_CheckIN.Name = "btn_Cancel_CheckIN"
        Me.btn_Cancel_CheckIN.Size = New System.Drawing.Size(109, 25)
        Me.btn_Cancel_CheckIN.TabIndex = 18
        Me.btn_Cancel_CheckIN.Text = "Cancel_Checkin"
        Me.btn_Cancel_CheckIN.UseVisualStyleBackColor = False
        '
        'BTN_Change_Room
        '
        Me.BTN_Change_Room.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Change_Room.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Change_Room.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BTN_Change_Room.ForeColor = System.Drawing.Color.White
        Me.BTN_Change_Room.Location = New System.Drawing.Point(321, 5)
        Me.BTN_Change_Room.Name = "BTN_Change_Room"
        Me.BTN_Change_Room.Size = New System.Drawing.Size(113, 25)
        Me.BTN_Change_Room.TabIndex = 14
        Me.BTN_Change_Room.Text = "Change Room"
        Me.BTN_Change_Room.UseVisualStyleBackColor = False
        '
        'BTN_PartialCheckout
        '
        Me.BTN_PartialCheckout.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_PartialCheckout.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PartialCheckout.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BTN_PartialCheckout.ForeColor = System.Drawing.Color.White
        Me.BTN_PartialCheckout.Location = New System.Drawing.Point(434, 5)
        Me.BTN_PartialCheckout.Name = "BTN_PartialCheckout"
        Me.BTN_PartialCheckout.Size = New System.Drawing.Size(113, 25)
        Me.BTN_PartialCheckout.TabIndex = 13
        Me.BTN_PartialCheckout.Text = "Patial CheckOUT"
        Me.BTN_PartialCheckout.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button3.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(547, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(156, 25)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "Approximate Checkout Time"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(703, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 25)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Check IN Details"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Nina", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(10, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(478, 25)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Check IN Rooms"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_CheckOUT
        '
        Me.BTN_CheckOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_CheckOUT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_CheckOUT.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BTN_CheckOUT.ForeColor = System.Drawing.Color.White
        Me.BTN_CheckOUT.Location = New System.Drawing.Point(807, 5)
        Me.BTN_CheckOUT.Name = "BTN_CheckOUT"
        Me.BTN_CheckOUT.Size = New System.Drawing.Size(93, 25)
        Me.BTN_CheckOUT.TabIndex = 4
        Me.BTN_CheckOUT.Text = "Check OUT!"
        Me.BTN_CheckOUT.UseVisualStyleBackColor = False
        '
        'Floor
        '
        Me.Floor.AutoSize = True
        Me.Floor.BackColor = System.Drawing.Color.White
        Me.Floor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Floor.Location = New System.Drawing.Point(0, 35)
        Me.Floor.Name = "Floor"
        Me.Floor.Padding = New System.Windows.Forms.Padding(5)
        Me.Floor.Size = New System.Drawing.Size(910, 442)
        Me.Floor.TabIndex = 1
        Me.Floor.Tag = "1"
        '
        'LL
        '
        Me.LL.AutoSize = True
        Me.LL.BackColor = System.Drawing.Color.Transparent
        Me.LL.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LL.ForeColor = System.Drawing.Color.DarkGreen
        Me.LL.Location = New System.Drawing.Point(792, 442)
        Me.LL.Margin = New System.Windows.Forms.Padding(10)
        Me.LL.Name = "LL"
        Me.LL.Padding = New System.Windows.Forms.Padding(30, 0, 30, 0)
        Me.LL.Size = New System.Drawing.Size(156, 20)
        Me.LL.TabIndex = 6
        Me.LL.Text = "CheckBox1"
        Me.LL.UseVisualStyleBackColor = False
        Me.LL.Visible = False
        '
        'BTN_Change_Guest
        '
        Me.BTN_Change_Guest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Change_Guest.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Change_Guest.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BTN_Change_Guest.ForeColor = System.Drawing.Color.White
        Me.BTN_Change_Guest.Location = New System.Drawing.Point(99, 5)
        Me.BTN_Change_Guest.Name = "BTN_Change_Guest"
        Me.BTN_Change_Guest.Size = New System.Drawing.Size(113, 25)
        Me.BTN_Change_Guest.TabIndex = 19
        Me.BTN_Change_Guest.Text = "Change Guest"
        Me.BTN_Change_Guest.UseVisualStyleBackColor = False
        '
        'frmRoomCheckIN
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(910, 477)
        Me.Controls.Add(Me.LL)
        Me.Controls.Add(Me.Floor)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRoomCheckIN"
        Me.Text = "frmRoomcheckin"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BTN_CheckOUT As System.Windows.Forms.Button
    Friend WithEvents Floor As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LL As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents BTN_PartialCheckout As System.Windows.Forms.Button
    Friend WithEvents BTN_Change_Room As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel_CheckIN As System.Windows.Forms.Button
    Friend WithEvents BTN_Change_Guest As System.Windows.Forms.Button
End Class
