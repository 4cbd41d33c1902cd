' Declares this form's controls and a click handler that lets a permitted user pick a date in a
' dialog and writes it onto the TDate label in two formats.
Imports System.Math
Imports System.Data.OleDb
Imports System.Data.DataTable
Imports System.Data.SqlClient
Partial Public Class frmHOTEL_KOT_Qty
    Inherits System.Windows.Forms.Form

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
    ''' <summary>
    ''' LDate is listed in the Handles clause of TDate_Click, so clicking it opens the same date
    ''' picker as clicking TDate.
    ''' </summary>
    Private WithEvents LDate As System.Windows.Forms.Label
    Friend WithEvents PR_Search As System.Windows.Forms.Label
    Friend WithEvents LVNo As System.Windows.Forms.Label
    Friend WithEvents LStatus As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TAccount As System.Windows.Forms.Label
    Friend WithEvents LAcccountinformation As System.Windows.Forms.Label
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents TaxType As System.Windows.Forms.Label
    Friend WithEvents BTN_Hold As System.Windows.Forms.Label
    ''' <summary>
    ''' Product through Amount are text-box grid columns, each with its own field, so code can refer
    ''' to the columns by name.
    ''' </summary>
    Friend WithEvents Product As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Taxamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BTN_PRICELIST As System.Windows.Forms.Label
    ''' <summary>
    ''' TDate.Text holds the date as dd/MM/yyyy and TDate.Tag holds the same date as MM/dd/yyyy,
    ''' both set by TDate_Click.
    ''' </summary>
    Friend WithEvents TDate As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LBookingNo As System.Windows.Forms.Label
    Friend WithEvents TProduct As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TQty As System.Windows.Forms.TextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LNetamount As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LDiscount As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LAmount As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents LTerm As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PCard As System.Windows.Forms.Panel
    Friend WithEvents LBankName As System.Windows.Forms.Label
    Friend WithEvents LCardtype As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the Friend and Private fields, DGV is Public, so it can be reached from outside this
    ''' assembly.
    ''' </summary>
    Public WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents KTable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KWaiter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KAmount As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Sub TDate_Click(sender As Object, e As EventArgs) Handles LDate.Click, TDate.Click
        ' Only the exact caption "ADMIN" skips the option check below, so an administrator can
        ' always change the date.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            ' When this option equals 1, non-admin users leave here before any dialog opens, so
            ' both Text and Tag keep their earlier values.
            If MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If
        Dim f As New frmOneDatesearch
        ' The date is written only on OK; cancelling or closing the dialog leaves TDate unchanged.
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' For day 5 of month 3, Text shows 05/03 followed by the year, while Tag gets 03/05
            ' followed by the year.
            TDate.Text = Format(f.MCalender.Value, "dd/MM/yyyy")
            TDate.Tag = Format(f.MCalender.Value, "MM/dd/yyyy")
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here on
        ' both the OK and the cancel path.
        f.Dispose()
    End Sub


End Class
