Partial Class Sales_Mart
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents PGrid As System.Windows.Forms.DataGridView
End Class
