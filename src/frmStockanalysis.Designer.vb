<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockanalysis
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.StockledgerAnalysisBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NORLAVIKDataSet = New LanvaTec.NORLAVIKDataSet()
        Me.Stockledger_AnalysisTableAdapter = New LanvaTec.NORLAVIKDataSetTableAdapters.Stockledger_AnalysisTableAdapter()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BTNRefresh = New System.Windows.Forms.Button()
        Me.Reportname = New DevExpress.XtraEditors.LabelControl()
        Me.BTNPreview = New System.Windows.Forms.Button()
        Me.PivotGridControl1 = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.fieldCategory1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldBrand1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldGroupname1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldProduct1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldImages1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldBatchNo1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldHSN1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldRate1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldLocation1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldCompany1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldReceipt1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldIssued1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldTax1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldExpiry1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldStock1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldValue1 = New DevExpress.XtraPivotGrid.PivotGridField()
        CType(Me.StockledgerAnalysisBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NORLAVIKDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StockledgerAnalysisBindingSource
        '
        Me.StockledgerAnalysisBindingSource.DataMember = "Stockledger_Analysis"
        Me.StockledgerAnalysisBindingSource.DataSource = Me.NORLAVIKDataSet
        '
        'NORLAVIKDataSet
        '
        Me.NORLAVIKDataSet.DataSetName = "NORLAVIKDataSet"
        Me.NORLAVIKDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Stockledger_AnalysisTableAdapter
        '
        Me.Stockledger_AnalysisTableAdapter.ClearBeforeFill = True
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.BTNRefresh)
        Me.PanelControl1.Controls.Add(Me.Reportname)
        Me.PanelControl1.Controls.Add(Me.BTNPreview)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1054, 26)
        Me.PanelControl1.TabIndex = 1
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNRefresh.Location = New System.Drawing.Point(874, 0)
        Me.BTNRefresh.Name = "BTNRefresh"
        Me.BTNRefresh.Size = New System.Drawing.Size(90, 26)
        Me.BTNRefresh.TabIndex = 2
        Me.BTNRefresh.Text = "Refresh"
        Me.BTNRefresh.UseVisualStyleBackColor = True
        '
        'Reportname
        '
        Me.Reportname.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reportname.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Reportname.Dock = System.Windows.Forms.DockStyle.Left
        Me.Reportname.Location = New System.Drawing.Point(0, 0)
        Me.Reportname.Name = "Reportname"
        Me.Reportname.Size = New System.Drawing.Size(277, 26)
        Me.Reportname.TabIndex = 1
        Me.Reportname.Text = "Stock Analysis"
        '
        'BTNPreview
        '
        Me.BTNPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNPreview.Location = New System.Drawing.Point(964, 0)
        Me.BTNPreview.Name = "BTNPreview"
        Me.BTNPreview.Size = New System.Drawing.Size(90, 26)
        Me.BTNPreview.TabIndex = 0
        Me.BTNPreview.Text = "Preview"
        Me.BTNPreview.UseVisualStyleBackColor = True
        '
        'PivotGridControl1
        '
        Me.PivotGridControl1.DataSource = Me.StockledgerAnalysisBindingSource
        Me.PivotGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridControl1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldCategory1, Me.fieldBrand1, Me.fieldGroupname1, Me.fieldProduct1, Me.fieldImages1, Me.fieldBatchNo1, Me.fieldHSN1, Me.fieldRate1, Me.fieldLocation1, Me.fieldCompany1, Me.fieldReceipt1, Me.fieldIssued1, Me.fieldTax1, Me.fieldExpiry1, Me.fieldStock1, Me.fieldValue1})
        Me.PivotGridControl1.Location = New System.Drawing.Point(0, 26)
        Me.PivotGridControl1.Name = "PivotGridControl1"
        Me.PivotGridControl1.Size = New System.Drawing.Size(1054, 432)
        Me.PivotGridControl1.TabIndex = 2
        '
        'fieldCategory1
        '
        Me.fieldCategory1.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldCategory1.AreaIndex = 0
        Me.fieldCategory1.FieldName = "Category"
        Me.fieldCategory1.Name = "fieldCategory1"
        '
        'fieldBrand1
        '
        Me.fieldBrand1.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldBrand1.AreaIndex = 1
        Me.fieldBrand1.FieldName = "Brand"
        Me.fieldBrand1.Name = "fieldBrand1"
        '
        'fieldGroupname1
        '
        Me.fieldGroupname1.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldGroupname1.AreaIndex = 2
        Me.fieldGroupname1.FieldName = "Groupname"
        Me.fieldGroupname1.Name = "fieldGroupname1"
        '
        'fieldProduct1
        '
        Me.fieldProduct1.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldProduct1.AreaIndex = 3
        Me.fieldProduct1.FieldName = "Product"
        Me.fieldProduct1.Name = "fieldProduct1"
        Me.fieldProduct1.Width = 200
        '
        'fieldImages1
        '
        Me.fieldImages1.AreaIndex = 0
        Me.fieldImages1.FieldName = "Images"
        Me.fieldImages1.Name = "fieldImages1"
        '
        'fieldBatchNo1
        '
        Me.fieldBatchNo1.AreaIndex = 1
        Me.fieldBatchNo1.FieldName = "BatchNo"
        Me.fieldBatchNo1.Name = "fieldBatchNo1"
        '
        'fieldHSN1
        '
        Me.fieldHSN1.AreaIndex = 2
        Me.fieldHSN1.FieldName = "HSN"
        Me.fieldHSN1.Name = "fieldHSN1"
        '
        'fieldRate1
        '
        Me.fieldRate1.AreaIndex = 3
        Me.fieldRate1.CellFormat.FormatString = """""{N2}"""""
        Me.fieldRate1.FieldName = "Rate"
        Me.fieldRate1.Name = "fieldRate1"
        '
        'fieldLocation1
        '
        Me.fieldLocation1.AreaIndex = 4
        Me.fieldLocation1.FieldName = "Location"
        Me.fieldLocation1.Name = "fieldLocation1"
        '
        'fieldCompany1
        '
        Me.fieldCompany1.AreaIndex = 5
        Me.fieldCompany1.FieldName = "Company"
        Me.fieldCompany1.Name = "fieldCompany1"
        '
        'fieldReceipt1
        '
        Me.fieldReceipt1.AreaIndex = 6
        Me.fieldReceipt1.CellFormat.FormatString = """""{N2}"""""
        Me.fieldReceipt1.FieldName = "Receipt"
        Me.fieldReceipt1.Name = "fieldReceipt1"
        '
        'fieldIssued1
        '
        Me.fieldIssued1.AreaIndex = 7
        Me.fieldIssued1.CellFormat.FormatString = """""{N2}"""""
        Me.fieldIssued1.FieldName = "Issued"
        Me.fieldIssued1.Name = "fieldIssued1"
        '
        'fieldTax1
        '
        Me.fieldTax1.AreaIndex = 8
        Me.fieldTax1.FieldName = "Tax"
        Me.fieldTax1.Name = "fieldTax1"
        '
        'fieldExpiry1
        '
        Me.fieldExpiry1.AreaIndex = 9
        Me.fieldExpiry1.FieldName = "Expiry"
        Me.fieldExpiry1.Name = "fieldExpiry1"
        '
        'fieldStock1
        '
        Me.fieldStock1.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldStock1.AreaIndex = 0
        Me.fieldStock1.CellFormat.FormatString = """""{N2}"""""
        Me.fieldStock1.FieldName = "Stock"
        Me.fieldStock1.Name = "fieldStock1"
        '
        'fieldValue1
        '
        Me.fieldValue1.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldValue1.AreaIndex = 1
        Me.fieldValue1.CellFormat.FormatString = """""{N2}"""""
        Me.fieldValue1.FieldName = "Value"
        Me.fieldValue1.Name = "fieldValue1"
        '
        'frmStockanalysis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1054, 458)
        Me.Controls.Add(Me.PivotGridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmStockanalysis"
        Me.Text = "frmStockanalysis"
        CType(Me.StockledgerAnalysisBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NORLAVIKDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NORLAVIKDataSet As LanvaTec.NORLAVIKDataSet
    Friend WithEvents StockledgerAnalysisBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Stockledger_AnalysisTableAdapter As LanvaTec.NORLAVIKDataSetTableAdapters.Stockledger_AnalysisTableAdapter
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNRefresh As System.Windows.Forms.Button
    Friend WithEvents Reportname As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNPreview As System.Windows.Forms.Button
    Friend WithEvents PivotGridControl1 As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents fieldCategory1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldBrand1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldGroupname1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldProduct1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldImages1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldBatchNo1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldHSN1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldRate1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldLocation1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldCompany1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldReceipt1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldIssued1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldTax1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldExpiry1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldStock1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldValue1 As DevExpress.XtraPivotGrid.PivotGridField
End Class
