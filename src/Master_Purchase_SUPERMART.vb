Imports System.Data.SqlClient
Imports System.ComponentModel
Imports CarlosAg.ExcelXmlWriter

Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Utils.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Master_Purchase_SUPERMART
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    ''' <summary>
    ''' WithEvents lets methods with a Handles clause on a field receive that control's events.
    ''' Assigning a different control to the field detaches those handlers from the old control and
    ''' attaches them to the new one. BTN_Type is a Label, which cannot take focus, so it answers
    ''' mouse clicks but not Tab or Enter.
    ''' </summary>
    Friend WithEvents BTN_Type As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents FreeQuantityLBL As System.Windows.Forms.Label
    Friend WithEvents C_Discount As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents BTNRefDate As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ContextMenuStrip shows only the items in its Items collection. The ToolStripMenuItem
    ''' fields below appear in this menu only if they are added there, and the strip opens only
    ''' where it is assigned to a control's ContextMenuStrip property.
    ''' </summary>
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Despite the BTN prefix, this is a menu item. Its Click fires from the context menu or from a
    ''' shortcut key assigned to it, not from a button on the form.
    ''' </summary>
    Friend WithEvents BTN_Newinvoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GotoVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_SinglelineBarcode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This is another Label under a BTN name, so like BTN_Type it receives Click from the mouse
    ''' only.
    ''' </summary>
    Friend WithEvents BTNNetcharges As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents TaxLBL As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents GrossLBL As System.Windows.Forms.Label
    Friend WithEvents LMrpValue As System.Windows.Forms.Label
    ''' <summary>
    ''' In the designer, a column's field name and its Name property are the same setting. Renaming
    ''' one of these fields therefore also changes the Name that any string lookup such as
    ''' Columns("Quantity") depends on, and the compiler does not catch a lookup string that no
    ''' longer matches.
    ''' </summary>
    Friend WithEvents CID As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The order of these field declarations has no effect on the grid. Columns appear in the order
    ''' they sit in the grid's Columns collection, or by DisplayIndex if that is set.
    ''' </summary>
    Friend WithEvents Salesmargin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRPMargin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Columns typed as LanvaTec.NoEnterColumn sit among standard text box columns. Whatever
    ''' instance is assigned to such a field must be of that type, or the assignment fails.
    ''' </summary>
    Friend WithEvents BENEFIT As LanvaTec.NoEnterColumn
    Friend WithEvents Product As LanvaTec.NoEnterColumn
    Friend WithEvents BatchNO As LanvaTec.NoEnterColumn
    Friend WithEvents Unit As LanvaTec.NoEnterColumn
    ''' <summary>
    ''' Cell values are Object. A cell in an unbound row that was never edited returns Nothing,
    ''' which CDbl turns into 0. A DBNull from a bound source makes CDbl throw InvalidCastException,
    ''' so reads of numeric columns like this one need both cases handled.
    ''' </summary>
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRICELIST As LanvaTec.NoEnterColumn
    Friend WithEvents UnitQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurchaseRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LOCATION As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BALANCEQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SalesRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Inclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRPRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FreeProduct As LanvaTec.NoEnterColumn
    Friend WithEvents FreeProductQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weightscale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExDuty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExDutyAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Variance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderDeliveryVNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gross As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAX As LanvaTec.NoEnterColumn
    Friend WithEvents TAXAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiffGain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OldSPLRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPattern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BStyle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' As a text box column, this holds what the user typed as text unless its ValueType is set, so
    ''' comparing expiry dates needs an explicit parse. For example, "05/06" may read as May or June
    ''' depending on the current culture.
    ''' </summary>
    Friend WithEvents BExpiryDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BMFRDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BComment3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents splinclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents deductionrate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents deductionamount1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostrate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostamount1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostrate2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostamount2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OldStockbal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CessRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cessamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalWeight As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Declared with Dim at class level, KeyValue is private to this form and starts as Nothing.
    ''' Calling a member such as .Length on it throws NullReferenceException until it is assigned.
    ''' </summary>
    Dim KeyValue As String
    ''' <summary>
    ''' Public fields such as CurrentGrid, TABLE and the Integer switches below can be set by other
    ''' forms before this one is shown. Until something sets them, a String is Nothing and an
    ''' Integer is 0.
    ''' </summary>
    Public CurrentGrid As String
    ''' <summary>
    ''' TABLE is a plain field, not a property. Setting it from another form runs no code and raises
    ''' no notification, so code that depends on it must read it after it is set.
    ''' </summary>
    Public TABLE As String
    ''' <summary>
    ''' HTAX is a Double, which stores binary fractions, so a rate like 0.1 is held only
    ''' approximately. Exact equality tests on sums of such values can come out False; for example,
    ''' 0.1 + 0.2 = 0.3 is False.
    ''' </summary>
    Dim HTAX As Double
    ''' <summary>
    ''' DateValue starts at Date.MinValue. In VB the test DateValue = Nothing is True for that
    ''' value, so an unset date and an explicitly assigned Date.MinValue look the same.
    ''' </summary>
    Dim DateValue As Date
    ''' <summary>
    ''' Unlike the public fields, BeforeDelete is declared with Dim and so is private. Only this
    ''' form's own code can change it, and it starts at 0.
    ''' </summary>
    Dim BeforeDelete As Integer
    ''' <summary>
    ''' FRMCLOSED is an ordinary field that stays False until this form's code sets it. It is not
    ''' tied to the Form's IsDisposed or Visible state.
    ''' </summary>
    Dim FRMCLOSED As Boolean
End Class
