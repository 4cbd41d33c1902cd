' Declares the form's controls as WithEvents fields so Handles clauses in this partial class can
' bind to them, and handles clicks on the date caption and date value by letting the user pick a
' new date. The click handler first checks the user type and a general option, and may return
' before any dialog opens. It then shows a date dialog modally and writes the chosen date into
' TDate in two orders: day-first in Text for display and month-first in Tag. Option Strict Off
' lets the late-bound option value be compared with 1 without a cast.
Option Strict Off
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.XtraReports.UI

Partial Public Class frmHOTEL_KOT
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each control is a WithEvents field so a Handles clause, such as the one on TDate_Click
    ''' below, can attach to its events.
    ''' </summary>
    Friend WithEvents LSalesman As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LTable As System.Windows.Forms.TextBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TPricelist As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents BTNNew As System.Windows.Forms.Label
    Friend WithEvents BTN_Save As System.Windows.Forms.Label
    Friend WithEvents DeleteBTN As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents LDate As System.Windows.Forms.Label
    Friend WithEvents PR_Search As System.Windows.Forms.Label
    Friend WithEvents LVNo As System.Windows.Forms.Label
    Friend WithEvents LStatus As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LCompany As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TAccount As System.Windows.Forms.Label
    Friend WithEvents LAcccountinformation As System.Windows.Forms.Label
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents TaxType As System.Windows.Forms.Label
    Friend WithEvents BTN_Hold As System.Windows.Forms.Label
    Friend WithEvents Product As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Taxamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BTN_PRICELIST As System.Windows.Forms.Label
    Friend WithEvents TDate As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LBookingNo As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LNetamount As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LDiscount As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LAmount As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    ''' <summary>
    ''' DGV is Public while most other controls are Friend or Private, so it can be reached from
    ''' outside the assembly as well.
    ''' </summary>
    Public WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents KTable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KWaiter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TProduct As System.Windows.Forms.TextBox
    Friend WithEvents LQty As System.Windows.Forms.Label
    Friend WithEvents TQty As System.Windows.Forms.TextBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents LTerm As System.Windows.Forms.Label
    Friend WithEvents PCard As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LCardAmount As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents LBalance As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Cashreceipt As System.Windows.Forms.Label

    ''' <summary>
    ''' Handles both LDate and TDate, so clicking either the caption or the value opens the same
    ''' picker.
    ''' </summary>
    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LDate.Click, TDate.Click
        ' Users whose type caption is ADMIN skip the option check entirely. Any other user is
        ' stopped only when the option value equals 1; any other value lets the change go ahead.
        If My.Forms.MAINFORM.Usertype.Caption <> "ADMIN" Then If My.Forms.MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        Dim objsearch As New frmOneDatesearch
        ' Only an OK result changes the date. Cancelling or closing the dialog leaves both Text
        ' and Tag as they were.
        If objsearch.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Text and Tag hold the same date in different orders. For example, day 5 of month 3
            ' becomes 05/03/yyyy in Text and 03/05/yyyy in Tag, so both must be set together.
            TDate.Text = Format(objsearch.MCalender.Value, "dd/MM/yyyy") : TDate.Tag = Format(objsearch.MCalender.Value, "MM/dd/yyyy")
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' whichever button closed it.
        objsearch.Dispose()
    End Sub

End Class
