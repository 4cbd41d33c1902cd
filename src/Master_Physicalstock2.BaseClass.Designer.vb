Partial Class Master_Physicalstock2
    Inherits DevExpress.XtraEditors.XtraForm

End Class
