Partial Class MASTER_SALES_SUPERMART_NEW3
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents Label3 As Label
    Private WithEvents Label4 As Label
    Private WithEvents LSalesbill As Label
    Private WithEvents Label14 As Label
    Public WithEvents Label21 As Label
    Private WithEvents LTaxType As Label
    Private WithEvents TPricelist As Label
    Private WithEvents Label1 As Label
    Private WithEvents LCurrentpoints As Label
    Private WithEvents Label12 As Label
    Private WithEvents Label89 As Label
    Private WithEvents LBalancepoint As Label
    Public WithEvents Label27 As Label
    Private WithEvents PLPhone As Label
    Private WithEvents Label67 As Label
    Private WithEvents PLPlace As Label
    Private WithEvents Label77 As Label
    Public WithEvents Label78 As Label
    Private WithEvents LPointsCustomer As Label
    Private WithEvents Label6 As Label
    Private WithEvents SECONDPRICE As Label
    Private WithEvents LSalesman As Label
    Private WithEvents Ls22 As Label
    Public WithEvents Label24 As Label
End Class
