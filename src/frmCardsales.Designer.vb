<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCardsales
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TInvoice = New DevExpress.XtraEditors.LabelControl()
        Me.TAmount = New DevExpress.XtraEditors.TextEdit()
        Me.TransactionNo = New DevExpress.XtraEditors.TextEdit()
        Me.Tbank = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BTNLoadcard = New System.Windows.Forms.Button()
        Me.PURL_t = New DevExpress.XtraEditors.PanelControl()
        Me.BTNCANCEL = New System.Windows.Forms.Button()
        Me.BTNVERIFY = New System.Windows.Forms.Button()
        Me.PURL = New DevExpress.XtraEditors.PanelControl()
        Me.Status = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LApproval = New System.Windows.Forms.Label()
        CType(Me.TAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PURL_t, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PURL_t.SuspendLayout()
        CType(Me.PURL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PURL.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Mode Of Bank"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(70, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 14)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Bank"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 29)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Transaction No/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phone No"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OK_Button.Location = New System.Drawing.Point(332, 264)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(106, 49)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'TInvoice
        '
        Me.TInvoice.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TInvoice.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.TInvoice.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TInvoice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TInvoice.Dock = System.Windows.Forms.DockStyle.Top
        Me.TInvoice.Location = New System.Drawing.Point(0, 0)
        Me.TInvoice.Name = "TInvoice"
        Me.TInvoice.Size = New System.Drawing.Size(450, 36)
        Me.TInvoice.TabIndex = 71
        Me.TInvoice.Text = "Bank Receipt"
        '
        'TAmount
        '
        Me.TAmount.Location = New System.Drawing.Point(122, 139)
        Me.TAmount.Name = "TAmount"
        Me.TAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAmount.Properties.Appearance.Options.UseFont = True
        Me.TAmount.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TAmount.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAmount.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TAmount.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TAmount.Properties.AppearanceFocused.Options.UseFont = True
        Me.TAmount.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TAmount.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.TAmount.Size = New System.Drawing.Size(316, 28)
        Me.TAmount.TabIndex = 2
        '
        'TransactionNo
        '
        Me.TransactionNo.Location = New System.Drawing.Point(122, 185)
        Me.TransactionNo.Name = "TransactionNo"
        Me.TransactionNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransactionNo.Properties.Appearance.Options.UseFont = True
        Me.TransactionNo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TransactionNo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransactionNo.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TransactionNo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TransactionNo.Properties.AppearanceFocused.Options.UseFont = True
        Me.TransactionNo.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TransactionNo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.TransactionNo.Size = New System.Drawing.Size(316, 28)
        Me.TransactionNo.TabIndex = 3
        '
        'Tbank
        '
        Me.Tbank.Location = New System.Drawing.Point(122, 88)
        Me.Tbank.Name = "Tbank"
        Me.Tbank.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbank.Properties.Appearance.Options.UseFont = True
        Me.Tbank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbank.Size = New System.Drawing.Size(316, 30)
        Me.Tbank.TabIndex = 1
        '
        'TMode
        '
        Me.TMode.Location = New System.Drawing.Point(122, 44)
        Me.TMode.Name = "TMode"
        Me.TMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMode.Properties.Appearance.Options.UseFont = True
        Me.TMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TMode.Size = New System.Drawing.Size(316, 30)
        Me.TMode.TabIndex = 0
        '
        'BTNLoadcard
        '
        Me.BTNLoadcard.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNLoadcard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BTNLoadcard.Location = New System.Drawing.Point(2, 2)
        Me.BTNLoadcard.Name = "BTNLoadcard"
        Me.BTNLoadcard.Size = New System.Drawing.Size(80, 45)
        Me.BTNLoadcard.TabIndex = 72
        Me.BTNLoadcard.Text = "Load " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Machine"
        '
        'PURL_t
        '
        Me.PURL_t.Controls.Add(Me.BTNCANCEL)
        Me.PURL_t.Controls.Add(Me.BTNVERIFY)
        Me.PURL_t.Controls.Add(Me.BTNLoadcard)
        Me.PURL_t.Location = New System.Drawing.Point(0, 0)
        Me.PURL_t.Name = "PURL_t"
        Me.PURL_t.Size = New System.Drawing.Size(245, 49)
        Me.PURL_t.TabIndex = 75
        '
        'BTNCANCEL
        '
        Me.BTNCANCEL.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNCANCEL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BTNCANCEL.Location = New System.Drawing.Point(162, 2)
        Me.BTNCANCEL.Name = "BTNCANCEL"
        Me.BTNCANCEL.Size = New System.Drawing.Size(80, 45)
        Me.BTNCANCEL.TabIndex = 76
        Me.BTNCANCEL.Text = "Cancel"
        '
        'BTNVERIFY
        '
        Me.BTNVERIFY.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNVERIFY.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BTNVERIFY.Location = New System.Drawing.Point(82, 2)
        Me.BTNVERIFY.Name = "BTNVERIFY"
        Me.BTNVERIFY.Size = New System.Drawing.Size(80, 45)
        Me.BTNVERIFY.TabIndex = 75
        Me.BTNVERIFY.Text = "Verify"
        '
        'PURL
        '
        Me.PURL.Controls.Add(Me.LApproval)
        Me.PURL.Controls.Add(Me.Status)
        Me.PURL.Controls.Add(Me.PURL_t)
        Me.PURL.Location = New System.Drawing.Point(12, 264)
        Me.PURL.Name = "PURL"
        Me.PURL.Size = New System.Drawing.Size(248, 98)
        Me.PURL.TabIndex = 76
        '
        'Status
        '
        Me.Status.AutoSize = True
        Me.Status.BackColor = System.Drawing.Color.Transparent
        Me.Status.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status.Location = New System.Drawing.Point(5, 52)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(44, 14)
        Me.Status.TabIndex = 76
        Me.Status.Text = "Status"
        Me.Status.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(55, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 14)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Amount"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LApproval
        '
        Me.LApproval.AutoSize = True
        Me.LApproval.BackColor = System.Drawing.Color.Transparent
        Me.LApproval.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LApproval.Location = New System.Drawing.Point(0, 82)
        Me.LApproval.Name = "LApproval"
        Me.LApproval.Size = New System.Drawing.Size(61, 14)
        Me.LApproval.TabIndex = 78
        Me.LApproval.Text = "Approval"
        Me.LApproval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmCardsales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 372)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PURL)
        Me.Controls.Add(Me.TMode)
        Me.Controls.Add(Me.Tbank)
        Me.Controls.Add(Me.TransactionNo)
        Me.Controls.Add(Me.TAmount)
        Me.Controls.Add(Me.TInvoice)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCardsales"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        CType(Me.TAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PURL_t, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PURL_t.ResumeLayout(False)
        CType(Me.PURL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PURL.ResumeLayout(False)
        Me.PURL.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents TInvoice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TransactionNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbank As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BTNLoadcard As System.Windows.Forms.Button
    Friend WithEvents PURL_t As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNCANCEL As System.Windows.Forms.Button
    Friend WithEvents BTNVERIFY As System.Windows.Forms.Button
    Friend WithEvents PURL As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LApproval As System.Windows.Forms.Label
    Friend WithEvents Status As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
