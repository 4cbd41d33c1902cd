<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoomsTodayCheckout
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
        Me.BTN_Todaycheckout = New System.Windows.Forms.Button()
        Me.Todate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Fromdate = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BTN_LastCheckout = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BTNSearch = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Floor = New System.Windows.Forms.FlowLayoutPanel()
        Me.LL = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Green
        Me.Panel1.Controls.Add(Me.BTN_Todaycheckout)
        Me.Panel1.Controls.Add(Me.Todate)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Fromdate)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.BTN_LastCheckout)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.BTNSearch)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.Panel1.Size = New System.Drawing.Size(982, 35)
        Me.Panel1.TabIndex = 0
        '
        'BTN_Todaycheckout
        '
        Me.BTN_Todaycheckout.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Todaycheckout.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Todaycheckout.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BTN_Todaycheckout.ForeColor = System.Drawing.Color.White
        Me.BTN_Todaycheckout.Location = New System.Drawing.Point(335, 5)
        Me.BTN_Todaycheckout.Name = "BTN_Todaycheckout"
        Me.BTN_Todaycheckout.Size = New System.Drawing.Size(106, 25)
        Me.BTN_Todaycheckout.TabIndex = 32
        Me.BTN_Todaycheckout.Text = "Today Checkout"
        Me.BTN_Todaycheckout.UseVisualStyleBackColor = False
        '
        'Todate
        '
        Me.Todate.AutoSize = True
        Me.Todate.Dock = System.Windows.Forms.DockStyle.Left
        Me.Todate.Font = New System.Drawing.Font("Nina", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Todate.ForeColor = System.Drawing.Color.White
        Me.Todate.Location = New System.Drawing.Point(350, 5)
        Me.Todate.Name = "Todate"
        Me.Todate.Size = New System.Drawing.Size(58, 19)
        Me.Todate.TabIndex = 31
        Me.Todate.Text = "Todate"
        Me.Todate.Visible = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Harlow Solid Italic", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(320, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 25)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "To"
        Me.Label2.Visible = False
        '
        'Fromdate
        '
        Me.Fromdate.AutoSize = True
        Me.Fromdate.Dock = System.Windows.Forms.DockStyle.Left
        Me.Fromdate.Font = New System.Drawing.Font("Nina", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fromdate.ForeColor = System.Drawing.Color.White
        Me.Fromdate.Location = New System.Drawing.Point(240, 5)
        Me.Fromdate.Name = "Fromdate"
        Me.Fromdate.Size = New System.Drawing.Size(80, 19)
        Me.Fromdate.TabIndex = 29
        Me.Fromdate.Text = "From date"
        Me.Fromdate.Visible = False
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Harlow Solid Italic", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(151, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 25)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Date From"
        Me.Label3.Visible = False
        '
        'BTN_LastCheckout
        '
        Me.BTN_LastCheckout.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_LastCheckout.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_LastCheckout.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BTN_LastCheckout.ForeColor = System.Drawing.Color.White
        Me.BTN_LastCheckout.Location = New System.Drawing.Point(441, 5)
        Me.BTN_LastCheckout.Name = "BTN_LastCheckout"
        Me.BTN_LastCheckout.Size = New System.Drawing.Size(106, 25)
        Me.BTN_LastCheckout.TabIndex = 23
        Me.BTN_LastCheckout.Text = "Last Checkout"
        Me.BTN_LastCheckout.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button3.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(547, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(109, 25)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Cancel_Checkout"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(656, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 25)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Re_SET_Check_IN"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'BTNSearch
        '
        Me.BTNSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTNSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNSearch.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearch.ForeColor = System.Drawing.Color.White
        Me.BTNSearch.Location = New System.Drawing.Point(776, 5)
        Me.BTNSearch.Name = "BTNSearch"
        Me.BTNSearch.Size = New System.Drawing.Size(97, 25)
        Me.BTNSearch.TabIndex = 15
        Me.BTNSearch.Text = "Re-Print!"
        Me.BTNSearch.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(873, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(99, 25)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "View Details"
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
        Me.Label1.Size = New System.Drawing.Size(141, 25)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Today Checkout Rooms..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Floor
        '
        Me.Floor.AutoSize = True
        Me.Floor.BackColor = System.Drawing.Color.White
        Me.Floor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Floor.Location = New System.Drawing.Point(0, 35)
        Me.Floor.Name = "Floor"
        Me.Floor.Padding = New System.Windows.Forms.Padding(5)
        Me.Floor.Size = New System.Drawing.Size(982, 442)
        Me.Floor.TabIndex = 1
        Me.Floor.Tag = "1"
        '
        'LL
        '
        Me.LL.AutoSize = True
        Me.LL.BackColor = System.Drawing.Color.Transparent
        Me.LL.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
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
        'frmRoomsTodayCheckout
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(982, 477)
        Me.Controls.Add(Me.LL)
        Me.Controls.Add(Me.Floor)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRoomsTodayCheckout"
        Me.Text = "frmRoomcheckin"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Floor As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LL As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents BTNSearch As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Todate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Fromdate As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BTN_LastCheckout As System.Windows.Forms.Button
    Friend WithEvents BTN_Todaycheckout As System.Windows.Forms.Button
End Class
