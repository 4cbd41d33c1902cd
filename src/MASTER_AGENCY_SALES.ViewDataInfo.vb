' Resets the form's ViewData flag and then hands TABLE and the current invoice text to VIEWRowAdd,
' as part of the partial MASTER_AGENCY_SALES form.
Imports LanvaTec.MainModule_General
Imports LanvaTec.MainModule
Imports DevExpress.XtraEditors.Repository
Imports System.Math
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports DevExpress.XtraGrid
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Utils.Menu
Imports System.Windows.Forms
Imports DevExpress.Utils.Drawing
Imports DevExpress.Data
Imports DevExpress.XtraPreviewRibbonFormEx
Imports QRCoder
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraRichEdit.Menu
Imports DevExpress.XtraCharts
Imports DevExpress.Charts.Model
Imports DevExpress.XtraCharts.Native

Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes no arguments and reads the form's own TABLE and TInvoice.
    ''' </summary>
    Public Sub ViewDataInfo()
        ' Cleared before the call, so any code reached through VIEWRowAdd that reads ViewData sees
        ' False.
        ViewData = False
        ' TInvoice.Text is read at call time, and the last argument is always an empty string
        ' here.
        VIEWRowAdd(TABLE, TInvoice.Text, "")
    End Sub

End Class
