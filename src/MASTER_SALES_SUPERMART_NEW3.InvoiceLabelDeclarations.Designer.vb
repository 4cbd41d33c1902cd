Partial Class MASTER_SALES_SUPERMART_NEW3
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents Label56 As System.Windows.Forms.Label
    Private WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Private WithEvents LLastInvoice As System.Windows.Forms.Label
    Private WithEvents LLastBill As System.Windows.Forms.Label
    Public WithEvents Label52 As System.Windows.Forms.Label
    Private WithEvents TDate As System.Windows.Forms.Label
    Private WithEvents Label81 As System.Windows.Forms.Label
End Class
