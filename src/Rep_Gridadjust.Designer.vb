<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rep_Gridadjust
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
        Me.GridName = New System.Windows.Forms.TextBox()
        Me.BTN_SHOW = New System.Windows.Forms.Button()
        Me.DGV = New LanvaTec.MyDataGridView()
        Me.Field = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Visiblity = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Display_At = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Readonlyfield = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BTN_SAVE = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Grid"
        '
        'GridName
        '
        Me.GridName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GridName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridName.Location = New System.Drawing.Point(60, 12)
        Me.GridName.Name = "GridName"
        Me.GridName.Size = New System.Drawing.Size(374, 26)
        Me.GridName.TabIndex = 0
        '
        'BTN_SHOW
        '
        Me.BTN_SHOW.BackColor = System.Drawing.Color.Transparent
        Me.BTN_SHOW.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_SHOW.ForeColor = System.Drawing.Color.Black
        Me.BTN_SHOW.Location = New System.Drawing.Point(440, 11)
        Me.BTN_SHOW.Name = "BTN_SHOW"
        Me.BTN_SHOW.Size = New System.Drawing.Size(108, 28)
        Me.BTN_SHOW.TabIndex = 1
        Me.BTN_SHOW.Text = "show"
        Me.BTN_SHOW.UseVisualStyleBackColor = False
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.Beige
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Field, Me.LabelName, Me.FieldWidth, Me.Visiblity, Me.Display_At, Me.Readonlyfield})
        Me.DGV.GridColor = System.Drawing.Color.SteelBlue
        Me.DGV.Location = New System.Drawing.Point(9, 48)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New System.Drawing.Size(539, 340)
        Me.DGV.TabIndex = 2
        '
        'Field
        '
        Me.Field.FillWeight = 25.0!
        Me.Field.HeaderText = "Field"
        Me.Field.Name = "Field"
        Me.Field.ReadOnly = True
        Me.Field.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LabelName
        '
        Me.LabelName.FillWeight = 30.0!
        Me.LabelName.HeaderText = "Caption"
        Me.LabelName.Name = "LabelName"
        Me.LabelName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FieldWidth
        '
        Me.FieldWidth.FillWeight = 12.0!
        Me.FieldWidth.HeaderText = "Width"
        Me.FieldWidth.Name = "FieldWidth"
        Me.FieldWidth.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Visiblity
        '
        Me.Visiblity.FillWeight = 10.0!
        Me.Visiblity.HeaderText = "Visible"
        Me.Visiblity.Name = "Visiblity"
        '
        'Display_At
        '
        Me.Display_At.FillWeight = 12.0!
        Me.Display_At.HeaderText = "Order"
        Me.Display_At.Name = "Display_At"
        Me.Display_At.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Readonlyfield
        '
        Me.Readonlyfield.FillWeight = 11.0!
        Me.Readonlyfield.HeaderText = "Read Only"
        Me.Readonlyfield.Name = "Readonlyfield"
        '
        'BTN_SAVE
        '
        Me.BTN_SAVE.BackColor = System.Drawing.Color.Transparent
        Me.BTN_SAVE.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_SAVE.ForeColor = System.Drawing.Color.Black
        Me.BTN_SAVE.Location = New System.Drawing.Point(326, 396)
        Me.BTN_SAVE.Name = "BTN_SAVE"
        Me.BTN_SAVE.Size = New System.Drawing.Size(108, 28)
        Me.BTN_SAVE.TabIndex = 3
        Me.BTN_SAVE.Text = "save"
        Me.BTN_SAVE.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.BackColor = System.Drawing.Color.Transparent
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold)
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Location = New System.Drawing.Point(440, 396)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(108, 28)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'Rep_Gridadjust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(557, 432)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.BTN_SAVE)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.BTN_SHOW)
        Me.Controls.Add(Me.GridName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Rep_Gridadjust"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Grid Adjust"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridName As System.Windows.Forms.TextBox
    Friend WithEvents BTN_SHOW As System.Windows.Forms.Button
    Friend WithEvents DGV As LanvaTec.MyDataGridView
    Friend WithEvents Field As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FieldWidth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Visiblity As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Display_At As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Readonlyfield As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents BTN_SAVE As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
