<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoomBOOK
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
        Me.BTNSearch = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BTN_BlockNow = New System.Windows.Forms.Button()
        Me.BTN_CleanNow = New System.Windows.Forms.Button()
        Me.BTN_BookNoW = New System.Windows.Forms.Button()
        Me.Todate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Fromdate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LL = New System.Windows.Forms.RadioButton()
        Me.Floor1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Floor2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Floor3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Floor4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Floor5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Floor1.SuspendLayout()
        Me.Floor2.SuspendLayout()
        Me.Floor3.SuspendLayout()
        Me.Floor4.SuspendLayout()
        Me.Floor5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Green
        Me.Panel1.Controls.Add(Me.BTNSearch)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.BTN_BlockNow)
        Me.Panel1.Controls.Add(Me.BTN_CleanNow)
        Me.Panel1.Controls.Add(Me.BTN_BookNoW)
        Me.Panel1.Controls.Add(Me.Todate)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Fromdate)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.Panel1.Size = New System.Drawing.Size(996, 35)
        Me.Panel1.TabIndex = 0
        '
        'BTNSearch
        '
        Me.BTNSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTNSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSearch.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearch.ForeColor = System.Drawing.Color.White
        Me.BTNSearch.Location = New System.Drawing.Point(267, 5)
        Me.BTNSearch.Name = "BTNSearch"
        Me.BTNSearch.Size = New System.Drawing.Size(97, 25)
        Me.BTNSearch.TabIndex = 8
        Me.BTNSearch.Text = "Search Now!"
        Me.BTNSearch.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(598, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 25)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Check In Now!"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'BTN_BlockNow
        '
        Me.BTN_BlockNow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_BlockNow.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BlockNow.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BlockNow.ForeColor = System.Drawing.Color.White
        Me.BTN_BlockNow.Location = New System.Drawing.Point(695, 5)
        Me.BTN_BlockNow.Name = "BTN_BlockNow"
        Me.BTN_BlockNow.Size = New System.Drawing.Size(97, 25)
        Me.BTN_BlockNow.TabIndex = 6
        Me.BTN_BlockNow.Text = "Block Now!"
        Me.BTN_BlockNow.UseVisualStyleBackColor = False
        '
        'BTN_CleanNow
        '
        Me.BTN_CleanNow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_CleanNow.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_CleanNow.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CleanNow.ForeColor = System.Drawing.Color.White
        Me.BTN_CleanNow.Location = New System.Drawing.Point(792, 5)
        Me.BTN_CleanNow.Name = "BTN_CleanNow"
        Me.BTN_CleanNow.Size = New System.Drawing.Size(97, 25)
        Me.BTN_CleanNow.TabIndex = 5
        Me.BTN_CleanNow.Text = "Clean Now!"
        Me.BTN_CleanNow.UseVisualStyleBackColor = False
        '
        'BTN_BookNoW
        '
        Me.BTN_BookNoW.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_BookNoW.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BookNoW.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BookNoW.ForeColor = System.Drawing.Color.White
        Me.BTN_BookNoW.Location = New System.Drawing.Point(889, 5)
        Me.BTN_BookNoW.Name = "BTN_BookNoW"
        Me.BTN_BookNoW.Size = New System.Drawing.Size(97, 25)
        Me.BTN_BookNoW.TabIndex = 4
        Me.BTN_BookNoW.Text = "Book Now!"
        Me.BTN_BookNoW.UseVisualStyleBackColor = False
        '
        'Todate
        '
        Me.Todate.AutoSize = True
        Me.Todate.Dock = System.Windows.Forms.DockStyle.Left
        Me.Todate.Font = New System.Drawing.Font("Nina", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Todate.ForeColor = System.Drawing.Color.White
        Me.Todate.Location = New System.Drawing.Point(209, 5)
        Me.Todate.Name = "Todate"
        Me.Todate.Size = New System.Drawing.Size(58, 19)
        Me.Todate.TabIndex = 3
        Me.Todate.Text = "Todate"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Harlow Solid Italic", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(179, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "To"
        '
        'Fromdate
        '
        Me.Fromdate.AutoSize = True
        Me.Fromdate.Dock = System.Windows.Forms.DockStyle.Left
        Me.Fromdate.Font = New System.Drawing.Font("Nina", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fromdate.ForeColor = System.Drawing.Color.White
        Me.Fromdate.Location = New System.Drawing.Point(99, 5)
        Me.Fromdate.Name = "Fromdate"
        Me.Fromdate.Size = New System.Drawing.Size(80, 19)
        Me.Fromdate.TabIndex = 1
        Me.Fromdate.Text = "From date"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Harlow Solid Italic", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(10, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date From"
        '
        'LL
        '
        Me.LL.AutoSize = True
        Me.LL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LL.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LL.Location = New System.Drawing.Point(649, 384)
        Me.LL.Margin = New System.Windows.Forms.Padding(10)
        Me.LL.Name = "LL"
        Me.LL.Padding = New System.Windows.Forms.Padding(30, 0, 30, 0)
        Me.LL.Size = New System.Drawing.Size(149, 19)
        Me.LL.TabIndex = 6
        Me.LL.Text = "CheckBox1"
        Me.LL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LL.UseVisualStyleBackColor = False
        Me.LL.Visible = False
        '
        'Floor1
        '
        Me.Floor1.AutoSize = True
        Me.Floor1.BackColor = System.Drawing.Color.Honeydew
        Me.Floor1.Controls.Add(Me.Label3)
        Me.Floor1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Floor1.Location = New System.Drawing.Point(0, 35)
        Me.Floor1.Name = "Floor1"
        Me.Floor1.Size = New System.Drawing.Size(996, 20)
        Me.Floor1.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Harlow Solid Italic", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Label1"
        '
        'Floor2
        '
        Me.Floor2.AutoSize = True
        Me.Floor2.BackColor = System.Drawing.Color.MistyRose
        Me.Floor2.Controls.Add(Me.Label4)
        Me.Floor2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Floor2.Location = New System.Drawing.Point(0, 55)
        Me.Floor2.Name = "Floor2"
        Me.Floor2.Size = New System.Drawing.Size(996, 13)
        Me.Floor2.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Label2"
        '
        'Floor3
        '
        Me.Floor3.AutoSize = True
        Me.Floor3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Floor3.Controls.Add(Me.Label5)
        Me.Floor3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Floor3.Location = New System.Drawing.Point(0, 68)
        Me.Floor3.Name = "Floor3"
        Me.Floor3.Size = New System.Drawing.Size(996, 13)
        Me.Floor3.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Label3"
        '
        'Floor4
        '
        Me.Floor4.AutoSize = True
        Me.Floor4.BackColor = System.Drawing.Color.Transparent
        Me.Floor4.Controls.Add(Me.Label6)
        Me.Floor4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Floor4.Location = New System.Drawing.Point(0, 81)
        Me.Floor4.Name = "Floor4"
        Me.Floor4.Size = New System.Drawing.Size(996, 13)
        Me.Floor4.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Label4"
        '
        'Floor5
        '
        Me.Floor5.AutoSize = True
        Me.Floor5.BackColor = System.Drawing.Color.Transparent
        Me.Floor5.Controls.Add(Me.Label7)
        Me.Floor5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Floor5.Location = New System.Drawing.Point(0, 94)
        Me.Floor5.Name = "Floor5"
        Me.Floor5.Size = New System.Drawing.Size(996, 13)
        Me.Floor5.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Label5"
        '
        'frmRoomBOOK
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(996, 477)
        Me.Controls.Add(Me.Floor5)
        Me.Controls.Add(Me.Floor4)
        Me.Controls.Add(Me.Floor3)
        Me.Controls.Add(Me.Floor2)
        Me.Controls.Add(Me.Floor1)
        Me.Controls.Add(Me.LL)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRoomBOOK"
        Me.Text = "frmRoomcheckin"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Floor1.ResumeLayout(False)
        Me.Floor1.PerformLayout()
        Me.Floor2.ResumeLayout(False)
        Me.Floor2.PerformLayout()
        Me.Floor3.ResumeLayout(False)
        Me.Floor3.PerformLayout()
        Me.Floor4.ResumeLayout(False)
        Me.Floor4.PerformLayout()
        Me.Floor5.ResumeLayout(False)
        Me.Floor5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Fromdate As System.Windows.Forms.Label
    Friend WithEvents BTN_BookNoW As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LL As System.Windows.Forms.RadioButton
    Friend WithEvents BTN_BlockNow As System.Windows.Forms.Button
    Friend WithEvents BTN_CleanNow As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Todate As System.Windows.Forms.Label
    Friend WithEvents Floor1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Floor2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Floor3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Floor4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Floor5 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BTNSearch As System.Windows.Forms.Button
End Class
