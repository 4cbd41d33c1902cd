<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoomsBOOKING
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
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BTN_Check_IN_NOW = New System.Windows.Forms.Button()
        Me.BTN_BookNoW = New System.Windows.Forms.Button()
        Me.Floor = New System.Windows.Forms.FlowLayoutPanel()
        Me.LL = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Green
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.BTN_Check_IN_NOW)
        Me.Panel1.Controls.Add(Me.BTN_BookNoW)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.Panel1.Size = New System.Drawing.Size(910, 35)
        Me.Panel1.TabIndex = 0
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button5.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(502, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(97, 25)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "Today CheckIN"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(599, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 25)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Booking Details"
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
        Me.Label1.Text = "Reserved Rooms"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Check_IN_NOW
        '
        Me.BTN_Check_IN_NOW.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Check_IN_NOW.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Check_IN_NOW.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Check_IN_NOW.ForeColor = System.Drawing.Color.White
        Me.BTN_Check_IN_NOW.Location = New System.Drawing.Point(697, 5)
        Me.BTN_Check_IN_NOW.Name = "BTN_Check_IN_NOW"
        Me.BTN_Check_IN_NOW.Size = New System.Drawing.Size(95, 25)
        Me.BTN_Check_IN_NOW.TabIndex = 7
        Me.BTN_Check_IN_NOW.Text = "Cancel Booking"
        Me.BTN_Check_IN_NOW.UseVisualStyleBackColor = False
        '
        'BTN_BookNoW
        '
        Me.BTN_BookNoW.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_BookNoW.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BookNoW.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BTN_BookNoW.ForeColor = System.Drawing.Color.White
        Me.BTN_BookNoW.Location = New System.Drawing.Point(792, 5)
        Me.BTN_BookNoW.Name = "BTN_BookNoW"
        Me.BTN_BookNoW.Size = New System.Drawing.Size(108, 25)
        Me.BTN_BookNoW.TabIndex = 4
        Me.BTN_BookNoW.Text = "Check In Now!"
        Me.BTN_BookNoW.UseVisualStyleBackColor = False
        '
        'Floor
        '
        Me.Floor.AutoScroll = True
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
        Me.LL.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LL.ForeColor = System.Drawing.Color.Navy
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
        'frmRoomsBOOKING
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(910, 477)
        Me.Controls.Add(Me.LL)
        Me.Controls.Add(Me.Floor)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRoomsBOOKING"
        Me.Text = "frmRoomcheckin"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BTN_BookNoW As System.Windows.Forms.Button
    Friend WithEvents Floor As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LL As System.Windows.Forms.CheckBox
    Friend WithEvents BTN_Check_IN_NOW As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
