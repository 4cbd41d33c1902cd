Partial Class MASTER_SALES_GST_NEWS
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents Salestype As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ErrorLable As System.Windows.Forms.Label
    Private WithEvents LabelCard As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents LInvoiceamount As System.Windows.Forms.Label
    Private WithEvents LInvoicevalue As System.Windows.Forms.Label
    Private WithEvents LDoctor As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
End Class
