Partial Class MASTER_SALES_SUPERMART_NEW3
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents TPrinter As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Salestype As System.Windows.Forms.Label
    Private WithEvents LPrinter As System.Windows.Forms.Label
End Class
