Partial Class frmMASTER_SALES_SUPERMART
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents LMrpValue As System.Windows.Forms.Label
    Private WithEvents Label31 As System.Windows.Forms.Label
    Private WithEvents LTax As System.Windows.Forms.Label
    Private WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents LFreeQty As System.Windows.Forms.Label
    Private WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents LDiscount As System.Windows.Forms.Label
    Private WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Private WithEvents LUnitQty As System.Windows.Forms.Label
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents LQty As System.Windows.Forms.Label
    Private WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents TInvoice As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
End Class
