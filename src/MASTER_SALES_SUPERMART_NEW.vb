Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Data.Odbc
Imports DevExpress.XtraEditors.Repository
Imports CarlosAg.ExcelXmlWriter
Imports Newtonsoft.Json
Imports System.Security.Permissions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column below is Friend WithEvents, so any method of this partial class can handle its
    ''' events with a Handles clause, and assigning a new column object to a field moves those
    ''' handlers to the new object.
    ''' </summary>
    Friend WithEvents SalesRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Inclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRPRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FreeProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FreeProductQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountRate As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Cell values in these text box columns are typed as Object, so arithmetic on an amount needs
    ''' a conversion that copes with an empty cell holding Nothing or DBNull.
    ''' </summary>
    Friend WithEvents DiscountAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weightscale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExDuty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExDutyAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Variance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderDeliveryVNo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Friend access lets any code in the same assembly, not only this form, read and change these
    ''' column objects.
    ''' </summary>
    Friend WithEvents Gross As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Othercostrate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostrate2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Othercostamount1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostamount2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The order of these declarations does not set the order of columns on screen; that comes from
    ''' how columns are added to the grid and their DisplayIndex.
    ''' </summary>
    Friend WithEvents Salesman As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BStyle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPattern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPLInclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeliveryItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OwnDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SDMessage As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Controls placed inside this panel move, hide and are disposed together with it.
    ''' </summary>
    Friend WithEvents Panel14 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Nothing until a table is assigned; reading Rows before that throws NullReferenceException.
    ''' </summary>
    Private DT As System.Data.DataTable
    ''' <summary>
    ''' Starts as Date.MinValue, not the current date, until assigned.
    ''' </summary>
    Private DateValue As Date
    ''' <summary>
    ''' Font wraps a GDI handle; when this field is reassigned, the old Font is released only when
    ''' disposed or finalized.
    ''' </summary>
    Private BFont As System.Drawing.Font
    ''' <summary>
    ''' These strings start as Nothing rather than an empty string; &amp; treats Nothing as empty,
    ''' but calling a method such as Trim on an unassigned field throws NullReferenceException.
    ''' </summary>
    Private SName As String
    Private SAddress1 As String
    Private SAddress2 As String
    Private SPhone As String
    ''' <summary>
    ''' These are plain string fields, not controls, so assigning them shows nothing on screen
    ''' unless other code copies the value into a control.
    ''' </summary>
    Private EWayBilltxt_Text As String
    Private IRNCode_Text As String
    Private SCity_Text As String
    Private AckNotxt_Text As String
    Private SPin As String
    Private SCharges As String
    Private SDeliveryDetails As String
    Private SVehicle As String
    Private SVerifiedBy As String
    Private Shipping As String
    Private SOtherreferrence As String
    Private Transin As String
    Private Transporter As String
    ''' <summary>
    ''' Distance is kept as text, so numeric use needs parsing, and a value like "12.5" parses
    ''' differently under cultures that use a comma as decimal separator.
    ''' </summary>
    Private Distance As String
    Private TransMode As String
    Private VehType As String
    Private TransDocNo As String
    ''' <summary>
    ''' These dates are stored as strings, so their format is whatever the assigning code wrote, and
    ''' comparing them orders by text rather than by calendar.
    ''' </summary>
    Private TransDocDate As String
    Private EWayBDate As String
    Private SignedInvoice As String
    Private SignedQR As String
    Private AckDate As String
End Class
