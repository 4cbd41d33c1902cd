<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFrontoffice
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BTN_RoomBook = New System.Windows.Forms.Button()
        Me.BTN_Reserved = New System.Windows.Forms.Button()
        Me.BTN_CheckIN = New System.Windows.Forms.Button()
        Me.BTN_Checkout = New System.Windows.Forms.Button()
        Me.BTN_Clean = New System.Windows.Forms.Button()
        Me.BTN_Block = New System.Windows.Forms.Button()
        Me.BTN_Advance = New System.Windows.Forms.Button()
        Me.BTN_Statistics = New System.Windows.Forms.Button()
        Me.BTN_RoomSummary = New System.Windows.Forms.Button()
        Me.BTN_TypeSummary = New System.Windows.Forms.Button()
        Me.BTN_Miscellaneous = New System.Windows.Forms.Button()
        Me.BTN_RoomCharges = New System.Windows.Forms.Button()
        Me.CPanel = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.BTN_RoomCharges)
        Me.Panel1.Controls.Add(Me.BTN_Miscellaneous)
        Me.Panel1.Controls.Add(Me.BTN_TypeSummary)
        Me.Panel1.Controls.Add(Me.BTN_RoomSummary)
        Me.Panel1.Controls.Add(Me.BTN_Statistics)
        Me.Panel1.Controls.Add(Me.BTN_Advance)
        Me.Panel1.Controls.Add(Me.BTN_Block)
        Me.Panel1.Controls.Add(Me.BTN_Clean)
        Me.Panel1.Controls.Add(Me.BTN_Checkout)
        Me.Panel1.Controls.Add(Me.BTN_CheckIN)
        Me.Panel1.Controls.Add(Me.BTN_Reserved)
        Me.Panel1.Controls.Add(Me.BTN_RoomBook)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(110, 640)
        Me.Panel1.TabIndex = 1
        '
        'BTN_RoomBook
        '
        Me.BTN_RoomBook.BackColor = System.Drawing.Color.Transparent
        Me.BTN_RoomBook.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_RoomBook.FlatAppearance.BorderSize = 0
        Me.BTN_RoomBook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_RoomBook.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_RoomBook.ForeColor = System.Drawing.Color.White
        Me.BTN_RoomBook.Location = New System.Drawing.Point(0, 0)
        Me.BTN_RoomBook.Name = "BTN_RoomBook"
        Me.BTN_RoomBook.Size = New System.Drawing.Size(110, 50)
        Me.BTN_RoomBook.TabIndex = 0
        Me.BTN_RoomBook.Text = "Room Booking"
        Me.BTN_RoomBook.UseVisualStyleBackColor = False
        '
        'BTN_Reserved
        '
        Me.BTN_Reserved.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Reserved.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Reserved.FlatAppearance.BorderSize = 0
        Me.BTN_Reserved.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Reserved.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Reserved.ForeColor = System.Drawing.Color.White
        Me.BTN_Reserved.Location = New System.Drawing.Point(0, 50)
        Me.BTN_Reserved.Name = "BTN_Reserved"
        Me.BTN_Reserved.Size = New System.Drawing.Size(110, 50)
        Me.BTN_Reserved.TabIndex = 1
        Me.BTN_Reserved.Text = "Reserved Rooms"
        Me.BTN_Reserved.UseVisualStyleBackColor = False
        '
        'BTN_CheckIN
        '
        Me.BTN_CheckIN.BackColor = System.Drawing.Color.Transparent
        Me.BTN_CheckIN.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_CheckIN.FlatAppearance.BorderSize = 0
        Me.BTN_CheckIN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_CheckIN.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CheckIN.ForeColor = System.Drawing.Color.White
        Me.BTN_CheckIN.Location = New System.Drawing.Point(0, 100)
        Me.BTN_CheckIN.Name = "BTN_CheckIN"
        Me.BTN_CheckIN.Size = New System.Drawing.Size(110, 50)
        Me.BTN_CheckIN.TabIndex = 2
        Me.BTN_CheckIN.Text = "Check IN Rooms"
        Me.BTN_CheckIN.UseVisualStyleBackColor = False
        '
        'BTN_Checkout
        '
        Me.BTN_Checkout.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Checkout.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Checkout.FlatAppearance.BorderSize = 0
        Me.BTN_Checkout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Checkout.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Checkout.ForeColor = System.Drawing.Color.White
        Me.BTN_Checkout.Location = New System.Drawing.Point(0, 150)
        Me.BTN_Checkout.Name = "BTN_Checkout"
        Me.BTN_Checkout.Size = New System.Drawing.Size(110, 50)
        Me.BTN_Checkout.TabIndex = 3
        Me.BTN_Checkout.Text = "Checkout"
        Me.BTN_Checkout.UseVisualStyleBackColor = False
        '
        'BTN_Clean
        '
        Me.BTN_Clean.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Clean.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Clean.FlatAppearance.BorderSize = 0
        Me.BTN_Clean.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Clean.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Clean.ForeColor = System.Drawing.Color.White
        Me.BTN_Clean.Location = New System.Drawing.Point(0, 200)
        Me.BTN_Clean.Name = "BTN_Clean"
        Me.BTN_Clean.Size = New System.Drawing.Size(110, 50)
        Me.BTN_Clean.TabIndex = 4
        Me.BTN_Clean.Text = "Room Cleaning"
        Me.BTN_Clean.UseVisualStyleBackColor = False
        '
        'BTN_Block
        '
        Me.BTN_Block.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Block.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Block.FlatAppearance.BorderSize = 0
        Me.BTN_Block.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Block.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Block.ForeColor = System.Drawing.Color.White
        Me.BTN_Block.Location = New System.Drawing.Point(0, 250)
        Me.BTN_Block.Name = "BTN_Block"
        Me.BTN_Block.Size = New System.Drawing.Size(110, 50)
        Me.BTN_Block.TabIndex = 5
        Me.BTN_Block.Text = "Room Block"
        Me.BTN_Block.UseVisualStyleBackColor = False
        '
        'BTN_Advance
        '
        Me.BTN_Advance.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Advance.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Advance.FlatAppearance.BorderSize = 0
        Me.BTN_Advance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Advance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Advance.ForeColor = System.Drawing.Color.White
        Me.BTN_Advance.Location = New System.Drawing.Point(0, 300)
        Me.BTN_Advance.Name = "BTN_Advance"
        Me.BTN_Advance.Size = New System.Drawing.Size(110, 50)
        Me.BTN_Advance.TabIndex = 6
        Me.BTN_Advance.Text = "Advance Booking"
        Me.BTN_Advance.UseVisualStyleBackColor = False
        '
        'BTN_Statistics
        '
        Me.BTN_Statistics.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Statistics.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Statistics.FlatAppearance.BorderSize = 0
        Me.BTN_Statistics.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Statistics.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Statistics.ForeColor = System.Drawing.Color.White
        Me.BTN_Statistics.Location = New System.Drawing.Point(0, 350)
        Me.BTN_Statistics.Name = "BTN_Statistics"
        Me.BTN_Statistics.Size = New System.Drawing.Size(110, 50)
        Me.BTN_Statistics.TabIndex = 7
        Me.BTN_Statistics.Text = "Month Statistics"
        Me.BTN_Statistics.UseVisualStyleBackColor = False
        '
        'BTN_RoomSummary
        '
        Me.BTN_RoomSummary.BackColor = System.Drawing.Color.Transparent
        Me.BTN_RoomSummary.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_RoomSummary.FlatAppearance.BorderSize = 0
        Me.BTN_RoomSummary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_RoomSummary.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_RoomSummary.ForeColor = System.Drawing.Color.White
        Me.BTN_RoomSummary.Location = New System.Drawing.Point(0, 400)
        Me.BTN_RoomSummary.Name = "BTN_RoomSummary"
        Me.BTN_RoomSummary.Size = New System.Drawing.Size(110, 50)
        Me.BTN_RoomSummary.TabIndex = 8
        Me.BTN_RoomSummary.Text = "Room Summary"
        Me.BTN_RoomSummary.UseVisualStyleBackColor = False
        '
        'BTN_TypeSummary
        '
        Me.BTN_TypeSummary.BackColor = System.Drawing.Color.Transparent
        Me.BTN_TypeSummary.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_TypeSummary.FlatAppearance.BorderSize = 0
        Me.BTN_TypeSummary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_TypeSummary.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_TypeSummary.ForeColor = System.Drawing.Color.White
        Me.BTN_TypeSummary.Location = New System.Drawing.Point(0, 450)
        Me.BTN_TypeSummary.Name = "BTN_TypeSummary"
        Me.BTN_TypeSummary.Size = New System.Drawing.Size(110, 50)
        Me.BTN_TypeSummary.TabIndex = 9
        Me.BTN_TypeSummary.Text = "Room Type Summary"
        Me.BTN_TypeSummary.UseVisualStyleBackColor = False
        '
        'BTN_Miscellaneous
        '
        Me.BTN_Miscellaneous.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Miscellaneous.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Miscellaneous.FlatAppearance.BorderSize = 0
        Me.BTN_Miscellaneous.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Miscellaneous.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Miscellaneous.ForeColor = System.Drawing.Color.White
        Me.BTN_Miscellaneous.Location = New System.Drawing.Point(0, 500)
        Me.BTN_Miscellaneous.Name = "BTN_Miscellaneous"
        Me.BTN_Miscellaneous.Size = New System.Drawing.Size(110, 50)
        Me.BTN_Miscellaneous.TabIndex = 10
        Me.BTN_Miscellaneous.Text = "Miscellaneous"
        Me.BTN_Miscellaneous.UseVisualStyleBackColor = False
        '
        'BTN_RoomCharges
        '
        Me.BTN_RoomCharges.BackColor = System.Drawing.Color.Transparent
        Me.BTN_RoomCharges.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_RoomCharges.FlatAppearance.BorderSize = 0
        Me.BTN_RoomCharges.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_RoomCharges.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_RoomCharges.ForeColor = System.Drawing.Color.White
        Me.BTN_RoomCharges.Location = New System.Drawing.Point(0, 550)
        Me.BTN_RoomCharges.Name = "BTN_RoomCharges"
        Me.BTN_RoomCharges.Size = New System.Drawing.Size(110, 50)
        Me.BTN_RoomCharges.TabIndex = 11
        Me.BTN_RoomCharges.Text = "Room Charges"
        Me.BTN_RoomCharges.UseVisualStyleBackColor = False
        '
        'CPanel
        '
        Me.CPanel.BackColor = System.Drawing.Color.White
        Me.CPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CPanel.Location = New System.Drawing.Point(110, 10)
        Me.CPanel.Name = "CPanel"
        Me.CPanel.Size = New System.Drawing.Size(1000, 640)
        Me.CPanel.TabIndex = 2
        '
        'frmFrontoffice
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Teal
        Me.ClientSize = New System.Drawing.Size(1120, 660)
        Me.Controls.Add(Me.CPanel)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Name = "frmFrontoffice"
        Me.Padding = New System.Windows.Forms.Padding(0, 10, 10, 10)
        Me.Text = "Front Office"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CPanel As System.Windows.Forms.Panel
    Friend WithEvents BTN_RoomBook As System.Windows.Forms.Button
    Friend WithEvents BTN_Reserved As System.Windows.Forms.Button
    Friend WithEvents BTN_CheckIN As System.Windows.Forms.Button
    Friend WithEvents BTN_Checkout As System.Windows.Forms.Button
    Friend WithEvents BTN_Clean As System.Windows.Forms.Button
    Friend WithEvents BTN_Block As System.Windows.Forms.Button
    Friend WithEvents BTN_Advance As System.Windows.Forms.Button
    Friend WithEvents BTN_Statistics As System.Windows.Forms.Button
    Friend WithEvents BTN_RoomSummary As System.Windows.Forms.Button
    Friend WithEvents BTN_TypeSummary As System.Windows.Forms.Button
    Friend WithEvents BTN_Miscellaneous As System.Windows.Forms.Button
    Friend WithEvents BTN_RoomCharges As System.Windows.Forms.Button
End Class
