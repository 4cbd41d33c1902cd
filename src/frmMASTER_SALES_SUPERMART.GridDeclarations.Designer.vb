Partial Class frmMASTER_SALES_SUPERMART
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents CGrid As System.Windows.Forms.DataGridView
    Public WithEvents PGrid As System.Windows.Forms.DataGridView
End Class
