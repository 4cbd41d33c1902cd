Partial Public Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the stored options when the form opens: every General_Settings row (LOADDATA) and the
    ''' user names for the per-user cash search option (Dataload).
    ''' </summary>
    Private Sub Agency_GENERALOPTION_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LOADDATA()
        Dataload()
    End Sub
End Class
