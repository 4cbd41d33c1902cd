<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaxGenerate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaxGenerate))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BTN_E_Invoice = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BTNReturn = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BTN_GstBenfit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Print_BTN = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Excel_BTN = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Area_BTN = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Product_BTN = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Customers_BTN = New System.Windows.Forms.Button()
        Me.CPanel = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.BTN_E_Invoice)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.BTNReturn)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.BTN_GstBenfit)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Print_BTN)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Excel_BTN)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Area_BTN)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Product_BTN)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Customers_BTN)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(94, 646)
        Me.Panel1.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 541)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 1)
        Me.Label7.TabIndex = 24
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BTN_E_Invoice
        '
        Me.BTN_E_Invoice.AutoSize = True
        Me.BTN_E_Invoice.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_E_Invoice.FlatAppearance.BorderSize = 0
        Me.BTN_E_Invoice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_E_Invoice.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_E_Invoice.ForeColor = System.Drawing.Color.White
        Me.BTN_E_Invoice.Image = My.Resources.Resources.recent
        Me.BTN_E_Invoice.Location = New System.Drawing.Point(0, 471)
        Me.BTN_E_Invoice.Name = "BTN_E_Invoice"
        Me.BTN_E_Invoice.Size = New System.Drawing.Size(94, 70)
        Me.BTN_E_Invoice.TabIndex = 23
        Me.BTN_E_Invoice.Text = "E_Invoice"
        Me.BTN_E_Invoice.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_E_Invoice.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_E_Invoice.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(0, 470)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 1)
        Me.Label6.TabIndex = 22
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BTNReturn
        '
        Me.BTNReturn.AutoSize = True
        Me.BTNReturn.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNReturn.FlatAppearance.BorderSize = 0
        Me.BTNReturn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNReturn.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNReturn.ForeColor = System.Drawing.Color.White
        Me.BTNReturn.Image = My.Resources.Resources.recent
        Me.BTNReturn.Location = New System.Drawing.Point(0, 400)
        Me.BTNReturn.Name = "BTNReturn"
        Me.BTNReturn.Size = New System.Drawing.Size(94, 70)
        Me.BTNReturn.TabIndex = 21
        Me.BTNReturn.Text = "GST Return"
        Me.BTNReturn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTNReturn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTNReturn.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(0, 626)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 1)
        Me.Label5.TabIndex = 20
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BTN_GstBenfit
        '
        Me.BTN_GstBenfit.AutoSize = True
        Me.BTN_GstBenfit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BTN_GstBenfit.FlatAppearance.BorderSize = 0
        Me.BTN_GstBenfit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_GstBenfit.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_GstBenfit.ForeColor = System.Drawing.Color.White
        Me.BTN_GstBenfit.Location = New System.Drawing.Point(0, 627)
        Me.BTN_GstBenfit.Name = "BTN_GstBenfit"
        Me.BTN_GstBenfit.Size = New System.Drawing.Size(94, 19)
        Me.BTN_GstBenfit.TabIndex = 19
        Me.BTN_GstBenfit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_GstBenfit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_GstBenfit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 399)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 1)
        Me.Label3.TabIndex = 18
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Print_BTN
        '
        Me.Print_BTN.AutoSize = True
        Me.Print_BTN.Dock = System.Windows.Forms.DockStyle.Top
        Me.Print_BTN.FlatAppearance.BorderSize = 0
        Me.Print_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Print_BTN.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_BTN.ForeColor = System.Drawing.Color.White
        Me.Print_BTN.Image = My.Resources.Resources.reportopen
        Me.Print_BTN.Location = New System.Drawing.Point(0, 329)
        Me.Print_BTN.Name = "Print_BTN"
        Me.Print_BTN.Size = New System.Drawing.Size(94, 70)
        Me.Print_BTN.TabIndex = 17
        Me.Print_BTN.Text = "Print"
        Me.Print_BTN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Print_BTN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Print_BTN.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 328)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 1)
        Me.Label4.TabIndex = 16
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Excel_BTN
        '
        Me.Excel_BTN.AutoSize = True
        Me.Excel_BTN.Dock = System.Windows.Forms.DockStyle.Top
        Me.Excel_BTN.FlatAppearance.BorderSize = 0
        Me.Excel_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Excel_BTN.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Excel_BTN.ForeColor = System.Drawing.Color.White
        Me.Excel_BTN.Image = CType(resources.GetObject("Excel_BTN.Image"), System.Drawing.Image)
        Me.Excel_BTN.Location = New System.Drawing.Point(0, 258)
        Me.Excel_BTN.Name = "Excel_BTN"
        Me.Excel_BTN.Size = New System.Drawing.Size(94, 70)
        Me.Excel_BTN.TabIndex = 15
        Me.Excel_BTN.Text = "Excel"
        Me.Excel_BTN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Excel_BTN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Excel_BTN.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 257)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 1)
        Me.Label2.TabIndex = 12
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Area_BTN
        '
        Me.Area_BTN.AutoSize = True
        Me.Area_BTN.Dock = System.Windows.Forms.DockStyle.Top
        Me.Area_BTN.FlatAppearance.BorderSize = 0
        Me.Area_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Area_BTN.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Area_BTN.ForeColor = System.Drawing.Color.White
        Me.Area_BTN.Image = CType(resources.GetObject("Area_BTN.Image"), System.Drawing.Image)
        Me.Area_BTN.Location = New System.Drawing.Point(0, 172)
        Me.Area_BTN.Name = "Area_BTN"
        Me.Area_BTN.Size = New System.Drawing.Size(94, 85)
        Me.Area_BTN.TabIndex = 11
        Me.Area_BTN.Text = "Month Return (GSTR3B)"
        Me.Area_BTN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Area_BTN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Area_BTN.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 171)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 1)
        Me.Label1.TabIndex = 10
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Product_BTN
        '
        Me.Product_BTN.AutoSize = True
        Me.Product_BTN.Dock = System.Windows.Forms.DockStyle.Top
        Me.Product_BTN.FlatAppearance.BorderSize = 0
        Me.Product_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Product_BTN.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Product_BTN.ForeColor = System.Drawing.Color.White
        Me.Product_BTN.Image = CType(resources.GetObject("Product_BTN.Image"), System.Drawing.Image)
        Me.Product_BTN.Location = New System.Drawing.Point(0, 86)
        Me.Product_BTN.Name = "Product_BTN"
        Me.Product_BTN.Size = New System.Drawing.Size(94, 85)
        Me.Product_BTN.TabIndex = 9
        Me.Product_BTN.Text = "Purchase Tax (GSTR2B)"
        Me.Product_BTN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Product_BTN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Product_BTN.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(0, 85)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 1)
        Me.Label8.TabIndex = 8
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Customers_BTN
        '
        Me.Customers_BTN.AutoSize = True
        Me.Customers_BTN.Dock = System.Windows.Forms.DockStyle.Top
        Me.Customers_BTN.FlatAppearance.BorderSize = 0
        Me.Customers_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Customers_BTN.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Customers_BTN.ForeColor = System.Drawing.Color.White
        Me.Customers_BTN.Image = CType(resources.GetObject("Customers_BTN.Image"), System.Drawing.Image)
        Me.Customers_BTN.Location = New System.Drawing.Point(0, 0)
        Me.Customers_BTN.Name = "Customers_BTN"
        Me.Customers_BTN.Size = New System.Drawing.Size(94, 85)
        Me.Customers_BTN.TabIndex = 7
        Me.Customers_BTN.Text = "Sales Tax (GSTR1B)"
        Me.Customers_BTN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Customers_BTN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Customers_BTN.UseVisualStyleBackColor = True
        '
        'CPanel
        '
        Me.CPanel.BackColor = System.Drawing.Color.White
        Me.CPanel.BackgroundImage = CType(resources.GetObject("CPanel.BackgroundImage"), System.Drawing.Image)
        Me.CPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CPanel.Location = New System.Drawing.Point(94, 15)
        Me.CPanel.Name = "CPanel"
        Me.CPanel.Size = New System.Drawing.Size(810, 646)
        Me.CPanel.TabIndex = 2
        '
        'TaxGenerate
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.ClientSize = New System.Drawing.Size(904, 661)
        Me.Controls.Add(Me.CPanel)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TaxGenerate"
        Me.Padding = New System.Windows.Forms.Padding(0, 15, 0, 0)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AndroidUpdate"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Customers_BTN As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Area_BTN As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Product_BTN As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CPanel As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Excel_BTN As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Print_BTN As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BTN_GstBenfit As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BTNReturn As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BTN_E_Invoice As System.Windows.Forms.Button
End Class
