Partial Class frmMASTER_SALES_SUPERMART
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents TLQty As System.Windows.Forms.Label
    Private WithEvents TLRate As System.Windows.Forms.Label
    Private WithEvents TLDisc As System.Windows.Forms.Label
    Private WithEvents TLMRP As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents LAcccountinformation As System.Windows.Forms.Label
    Private WithEvents LDeliveryBoy As System.Windows.Forms.Label
    Private WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Private WithEvents TAccount As System.Windows.Forms.Label
    Private WithEvents Label78 As System.Windows.Forms.Label
    Public WithEvents Label77 As System.Windows.Forms.Label
    Private WithEvents LAddress As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents LName As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents BTN_Cashcustomer As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label75 As System.Windows.Forms.Label
    Private WithEvents LPointsvalue As System.Windows.Forms.Label
    Private WithEvents Label18 As System.Windows.Forms.Label
    Private WithEvents LBalancepoint As System.Windows.Forms.Label
    Private WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label72 As System.Windows.Forms.Label
    Private WithEvents LIssuedpoints As System.Windows.Forms.Label
    Private WithEvents Label74 As System.Windows.Forms.Label
    Private WithEvents LCurrentpoints As System.Windows.Forms.Label
End Class
