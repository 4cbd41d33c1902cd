<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KOT_MASTER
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KOT_MASTER))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BTN_Waiter = New System.Windows.Forms.Button()
        Me.BTN_Tables = New System.Windows.Forms.Button()
        Me.BTN_Product = New System.Windows.Forms.Button()
        Me.CPanel = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.BTN_Waiter)
        Me.Panel1.Controls.Add(Me.BTN_Tables)
        Me.Panel1.Controls.Add(Me.BTN_Product)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(94, 640)
        Me.Panel1.TabIndex = 1
        '
        'BTN_Waiter
        '
        Me.BTN_Waiter.AutoSize = True
        Me.BTN_Waiter.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Waiter.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Waiter.FlatAppearance.BorderSize = 0
        Me.BTN_Waiter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Waiter.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Waiter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Waiter.Image = My.Resources.Resources.BALANCE
        Me.BTN_Waiter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Waiter.Location = New System.Drawing.Point(0, 165)
        Me.BTN_Waiter.Name = "BTN_Waiter"
        Me.BTN_Waiter.Size = New System.Drawing.Size(94, 77)
        Me.BTN_Waiter.TabIndex = 19
        Me.BTN_Waiter.Text = "Waiter"
        Me.BTN_Waiter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Waiter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_Waiter.UseVisualStyleBackColor = False
        '
        'BTN_Tables
        '
        Me.BTN_Tables.AutoSize = True
        Me.BTN_Tables.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Tables.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Tables.FlatAppearance.BorderSize = 0
        Me.BTN_Tables.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Tables.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Tables.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Tables.Image = My.Resources.Resources.connect
        Me.BTN_Tables.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Tables.Location = New System.Drawing.Point(0, 80)
        Me.BTN_Tables.Name = "BTN_Tables"
        Me.BTN_Tables.Size = New System.Drawing.Size(94, 85)
        Me.BTN_Tables.TabIndex = 18
        Me.BTN_Tables.Text = vbCrLf & "Tables"
        Me.BTN_Tables.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Tables.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_Tables.UseVisualStyleBackColor = False
        '
        'BTN_Product
        '
        Me.BTN_Product.AutoSize = True
        Me.BTN_Product.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Product.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Product.FlatAppearance.BorderSize = 0
        Me.BTN_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Product.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Product.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Product.Image = CType(resources.GetObject("BTN_Product.Image"), System.Drawing.Image)
        Me.BTN_Product.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Product.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Product.Name = "BTN_Product"
        Me.BTN_Product.Size = New System.Drawing.Size(94, 80)
        Me.BTN_Product.TabIndex = 7
        Me.BTN_Product.Text = vbCrLf & "Product"
        Me.BTN_Product.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Product.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_Product.UseVisualStyleBackColor = False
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
        'KOT_MASTER
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(904, 660)
        Me.Controls.Add(Me.CPanel)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KOT_MASTER"
        Me.Padding = New System.Windows.Forms.Padding(0, 10, 10, 10)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BTN_Product As System.Windows.Forms.Button
    Friend WithEvents CPanel As System.Windows.Forms.Panel
    Friend WithEvents BTN_Tables As System.Windows.Forms.Button
    Friend WithEvents BTN_Waiter As System.Windows.Forms.Button
End Class
