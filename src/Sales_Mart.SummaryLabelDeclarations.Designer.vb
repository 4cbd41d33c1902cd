Partial Class Sales_Mart
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
End Class
