Partial Class Sales_Mart
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents LOldGold As DevExpress.XtraEditors.LabelControl
    Private WithEvents LOldgold_Netcharge As DevExpress.XtraEditors.LabelControl

    Public WithEvents Label30 As DevExpress.XtraEditors.LabelControl
End Class
