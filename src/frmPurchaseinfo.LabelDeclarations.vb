' Declares part of the purchase form's label fields, mostly DevExpress LabelControls with one
' standard WinForms Label. All are WithEvents, so methods of this class can bind their events with
' Handles clauses. The Public ones can also be read or changed from outside the form.
Partial Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This empty Paint handler has no Handles clause, so it runs only if it is attached to an
    ''' event at run time.
    ''' </summary>
    Private Sub PanelControl17_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

    End Sub
    Private WithEvents DiscountLB As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This is the only standard WinForms Label here, so it has the WinForms Label members rather
    ''' than the DevExpress ones.
    ''' </summary>
    Private WithEvents EstNetamountLBL As System.Windows.Forms.Label
    Private WithEvents BTNNEw As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Public, so code outside the form can set this label's text or visibility.
    ''' </summary>
    Public WithEvents TAccount As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Private WithEvents F4_Invoicedetails As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LNetvalue As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LTCS As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label40 As DevExpress.XtraEditors.LabelControl
End Class
