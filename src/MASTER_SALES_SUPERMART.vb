' Declares one part of a Windows Forms form class: the controls it holds and the form-level state
' that its other parts read and write. The WithEvents fields hold text boxes, labels, panels, a
' menu strip, DevExpress LabelControls and DataGridViewTextBoxColumn objects. Handles clauses can
' bind event handlers to these fields, and assigning a new object to one of them moves those
' handlers to that object. The Dim fields are private and shared by every method of the class. The
' Public ones can be set from other forms. None is initialized here, so each starts as Nothing,
' zero or the default date.
Imports CarlosAg.ExcelXmlWriter
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI

Imports DevExpress.PivotGrid
Imports DevExpress.XtraPivotGrid
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports System.Threading
Imports DevExpress.XtraReports.Parameters

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' TRate, TDiscount and TMrp are plain WinForms TextBoxes, so their Text is a String that must
    ''' be parsed before any arithmetic; Decimal.TryParse avoids an exception when the text is empty
    ''' or not numeric.
    ''' </summary>
    Friend WithEvents TRate As TextBox
    Friend WithEvents TDiscount As TextBox
    Friend WithEvents TMrp As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel18 As Panel
    Friend WithEvents LStatus As Label
    Friend WithEvents ErrorLable As Label
    Friend WithEvents Panel24 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents BTN_WeightSticker As Label
    ''' <summary>
    ''' These actions are LabelControl objects rather than Buttons, so they raise Click but do not
    ''' implement IButtonControl and cannot serve as a form's AcceptButton or CancelButton; renaming
    ''' one also breaks any Handles clause that names it.
    ''' </summary>
    Friend WithEvents BTN_Refresh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNCancel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNReprint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNPrint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNDELETE As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNSave As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNNew As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel28 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents Panel30 As Panel
    Friend WithEvents BTNSearch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents Label30 As Label
    ''' <summary>
    ''' Each column field keeps a typed reference to one grid column, so code can reach cells by
    ''' column rather than by position, and reordering columns does not change which cell is read; a
    ''' cell's Value is an Object and needs conversion before use.
    ''' </summary>
    Friend WithEvents CID As DataGridViewTextBoxColumn
    Friend WithEvents Cess As DataGridViewTextBoxColumn
    Friend WithEvents Cessamount As DataGridViewTextBoxColumn
    Friend WithEvents SP_Rate As DataGridViewTextBoxColumn
    Friend WithEvents PID As DataGridViewTextBoxColumn
    Friend WithEvents Company As DataGridViewTextBoxColumn
    Friend WithEvents Barcode As DataGridViewTextBoxColumn
    Friend WithEvents BENEFIT As DataGridViewTextBoxColumn
    Friend WithEvents Product As DataGridViewTextBoxColumn
    Friend WithEvents BatchNO As DataGridViewTextBoxColumn
    Friend WithEvents Unit As DataGridViewTextBoxColumn
    Friend WithEvents Quantity As DataGridViewTextBoxColumn
    Friend WithEvents PRICELIST As DataGridViewTextBoxColumn
    Friend WithEvents UnitQty As DataGridViewTextBoxColumn
    Friend WithEvents PurchaseRate As DataGridViewTextBoxColumn
    Friend WithEvents LOCATION As DataGridViewTextBoxColumn
    Friend WithEvents BALANCEQTY As DataGridViewTextBoxColumn
    Friend WithEvents CODE As DataGridViewTextBoxColumn
    Friend WithEvents SalesRate As DataGridViewTextBoxColumn
    Friend WithEvents Inclrate As DataGridViewTextBoxColumn
    Friend WithEvents MRPRate As DataGridViewTextBoxColumn
    Friend WithEvents Package As DataGridViewTextBoxColumn
    Friend WithEvents FreeProduct As DataGridViewTextBoxColumn
    Friend WithEvents FreeProductQty As DataGridViewTextBoxColumn
    Friend WithEvents DiscountRate As DataGridViewTextBoxColumn
    Friend WithEvents DiscountAmount As DataGridViewTextBoxColumn
    Friend WithEvents Weight As DataGridViewTextBoxColumn
    Friend WithEvents Weightscale As DataGridViewTextBoxColumn
    Friend WithEvents Description As DataGridViewTextBoxColumn
    Friend WithEvents ExDuty As DataGridViewTextBoxColumn
    Friend WithEvents ExDutyAmount As DataGridViewTextBoxColumn
    Friend WithEvents Variance As DataGridViewTextBoxColumn
    Friend WithEvents OrderDeliveryVNo As DataGridViewTextBoxColumn
    Friend WithEvents Gross As DataGridViewTextBoxColumn
    Friend WithEvents Othercostrate1 As DataGridViewTextBoxColumn
    Friend WithEvents othercostrate2 As DataGridViewTextBoxColumn
    Friend WithEvents Othercostamount1 As DataGridViewTextBoxColumn
    Friend WithEvents othercostamount2 As DataGridViewTextBoxColumn
    Friend WithEvents TAX As DataGridViewTextBoxColumn
    Friend WithEvents TAXAmount As DataGridViewTextBoxColumn
    Friend WithEvents NetAmount As DataGridViewTextBoxColumn
    Friend WithEvents Salesman As DataGridViewTextBoxColumn
    Friend WithEvents BSize As DataGridViewTextBoxColumn
    Friend WithEvents BColor As DataGridViewTextBoxColumn
    Friend WithEvents BStyle As DataGridViewTextBoxColumn
    Friend WithEvents BPattern As DataGridViewTextBoxColumn
    Friend WithEvents Remarks1 As DataGridViewTextBoxColumn
    Friend WithEvents BDescription As DataGridViewTextBoxColumn
    Friend WithEvents BWeight As DataGridViewTextBoxColumn
    Friend WithEvents SPLInclrate As DataGridViewTextBoxColumn
    Friend WithEvents DeliveryItem As DataGridViewTextBoxColumn
    Friend WithEvents OwnDescription As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As DataGridViewTextBoxColumn
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents LPoint1 As Label
    Friend WithEvents Label9 As Label

    ''' <summary>
    ''' DT stays Nothing until assigned, so touching its Rows or Columns before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim DT As DataTable
    Dim DateValue As Date
    Dim Action As String
    Public TABLE As String
    Dim VIEWDATA As String
    ''' <summary>
    ''' BarcodeTxt is Decimal, so a barcode stored here loses any leading zeros, and a code
    ''' containing letters cannot be held at all.
    ''' </summary>
    Dim BarcodeTxt As Decimal
    Public ORIGINALTABLE As String
    ''' <summary>
    ''' These Integer settings, like the ones that follow, start at 0, so a check that treats a
    ''' nonzero value as enabled sees each option as off until it is assigned.
    ''' </summary>
    Dim WRSFORMAT, PRICELIST_COUNT, Pricelist_Change_Each_Sales_Row, NOT_ALLOW_RATE_TYPE_WHOLESALE_RETAILSALE_PRICE_ONLY As Integer
    Dim CREDIT_NOT_ALLOW_CASHRECEIPT As Integer

    Dim NO_NEED_SALES_CASHRECEIPT As Integer
    Dim BARCODE_TO_QTY_999 As Integer
    Dim ALLOW_UNHOLD_TO_ALL_USER As Integer
    Dim ALL_BARCODE_FOCUS_QTY As Integer
    Dim ALERT_PURCHASERATE_LESS_SALESRATE As Integer
    Dim CREDIT_LIMIT, COUPEN_SALES As Integer
    Dim ALLOW_NEGATIVE_DISCOUNT As Integer
    ''' <summary>
    ''' CreditCard, GPay, Transno and Voucher start as Nothing, not as empty strings;
    ''' String.IsNullOrEmpty covers both cases.
    ''' </summary>
    Dim CreditCard As String
    Dim GPay As String
    Dim Transno As String
    Dim Voucher, Manual_Tamil_Dummy_Product As String
    Dim NOT_ALLOW_NEGATIVE_QUANTITY As Integer
    Dim ALLOW_WHOLE_SALE_QTY As Integer
    '----Weight Scale Reading variable----
    Dim BaudRate As Integer
    Dim DataBit As Integer
    Dim Portname As String
    Dim VEGITABLEREAD As Integer
    ''' <summary>
    ''' Q needs a New Queue(Of String) before Enqueue or Dequeue is called. Queue(Of T) is not
    ''' thread-safe, so filling it on one thread while another thread reads it needs a lock.
    ''' </summary>
    Private Q As Queue(Of String)
    '--------------------------------------

    Dim W_S_Value As Decimal 'Weighing scale Value
    Dim Roundoff As Integer

    Dim Delivery_Boy_Option As Integer 'Deliveryboy compulsary or not 1-yes 0-no

    Dim Barcode_Weighing_Sticker As Integer 'Barcode for product which doesn't has own barcode 1-yes 0-No
    Dim Barcode_Sep As String 'Barcode starting sticker eg. 21,22 etc.. 
    Dim Wei_Sep_Scan_Sticker As Integer 'Barcode Weight sep readingfrom weight scale 1-yes 0-no
    ''' <summary>
    ''' Font is IDisposable, so replacing BFont without disposing the old Font keeps its GDI handle
    ''' until finalization.
    ''' </summary>
    Dim BFont As System.Drawing.Font 'font size for barcode
    ''' <summary>
    ''' Grossamount is Decimal, so sums of prices stay exact in base ten; for example, 0.1 plus 0.2
    ''' gives exactly 0.3, whereas with Double the result is slightly off.
    ''' </summary>
    Dim Grossamount As Decimal
    ''' <summary>
    ''' Editvno and Editmode are Public, so a caller can set them after constructing the form.
    ''' Values set before the form is first shown are already in place when its Load event runs.
    ''' </summary>
    Public Editvno As String
    Public Editmode As String
    Dim Point_Balance As Decimal 'Point balance
    Dim Point_Header_Balance As Decimal 'Point balance
    Dim Customer_accountType As Integer
    Dim MODE As String
    Private DeliveryPackages As String
    ''' <summary>
    ''' NRow starts at 0, which is also a valid DataGridView row index, so a value of 0 alone cannot
    ''' signal that no row has been chosen.
    ''' </summary>
    Private NRow As Integer

    Private Bankname As String
    Private BankID As Integer

End Class
