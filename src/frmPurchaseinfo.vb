Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Wizard
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in any part of this partial class attach to these controls with a
    ''' Handles clause. Assigning a new instance to one of these fields moves those handlers to the
    ''' new object and detaches them from the old one.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' LayoutControl1 sizes and places the controls it hosts through layout items. A
    ''' LayoutControlItem field such as LayoutControlItem1 to LayoutControlItem5 binds one control
    ''' to a cell of the layout, and TLG is a LayoutControlGroup, which holds items and can nest
    ''' other groups.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TLG As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Each ToolStripMenuItem field raises Click when its entry is chosen, so its action lives in a
    ''' method that handles that event. The ToolStripSeparator fields only draw a dividing line and
    ''' carry no action.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTNSaveTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNFill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridAdjustToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNBarcodePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_SinglelineBarcode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridAdjustmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMSDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditBatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ContextMenuStrip2 is a separate menu from ContextMenuStrip1, and BTN_Newinvoice is declared
    ''' as a ToolStripMenuItem like the other menu entries.
    ''' </summary>
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTN_Newinvoice As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' TDate and LabelControl2 are DevExpress LabelControl instances, so they show text set through
    ''' their Text property and take no typed input from the user.
    ''' </summary>
    Friend WithEvents TDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' BTNDelete, BTNReprint, BTNPrint and BTNSave are typed as LabelControl, not as a button
    ''' class. Whatever they do must come from handlers on their mouse events such as Click, since a
    ''' label has no button behaviour of its own.
    ''' </summary>
    Friend WithEvents BTNDelete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNReprint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNPrint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNSave As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' PanelControl4 and PanelControl5 are DevExpress panels, while Panel7 to Panel46 below are
    ''' plain Windows Forms panels. The numbers in these names need not be consecutive and say
    ''' nothing about position or order on the form.
    ''' </summary>
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' GroupControl1 and GroupControl4 are DevExpress group boxes that draw a caption over the
    ''' controls placed inside them.
    ''' </summary>
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These column fields belong to a Windows Forms DataGridView, not to the DevExpress XtraGrid
    ''' that the Imports also bring in. A cell in a DataGridViewTextBoxColumn holds an Object, so
    ''' code reading a cell value must convert it and handle Nothing on a row whose cell was never
    ''' set.
    ''' </summary>
    Friend WithEvents PID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' BENEFIT, Product, BatchNO, Unit, PRICELIST, FreeProduct and TAX are declared with the type
    ''' LanvaTec.NoEnterColumn, so their cells follow that type and not the standard text box
    ''' column.
    ''' </summary>
    Friend WithEvents BENEFIT As LanvaTec.NoEnterColumn
    Friend WithEvents Product As LanvaTec.NoEnterColumn
    Friend WithEvents BatchNO As LanvaTec.NoEnterColumn
    Friend WithEvents Unit As LanvaTec.NoEnterColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRICELIST As LanvaTec.NoEnterColumn
    Friend WithEvents UnitQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurchaseRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    ''' BExpiryDate and BMFRDate are text box columns. Unless a column's ValueType is set, a value
    ''' typed into its cell may arrive as text, so date work on these cells needs an explicit
    ''' conversion.
    ''' </summary>
    Friend WithEvents BExpiryDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BMFRDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BComment3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents splinclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The numbered rate and amount columns are separate fields, one per column. A further pair,
    ''' such as a third other cost, needs its own field and its own column.
    ''' </summary>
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
    Friend WithEvents BALANCEQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Panel13 and the labels after it sit at form level, like the other controls.
    ''' LabelControl.Text is a String, so any figure shown in GrossLBL, DiscountLBL or
    ''' CashDiscounttxt is held as text and must be parsed before it is used in arithmetic.
    ''' </summary>
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrossLBL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiscountLBL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CashDiscounttxt As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' BTN_Refresh is also a LabelControl, so a refresh can only be started from a handler on one
    ''' of its events.
    ''' </summary>
    Friend WithEvents BTN_Refresh As DevExpress.XtraEditors.LabelControl

#Region "PUBLICDECLARATIONS"

    ''' <summary>
    ''' In VB.NET the As clause covers every name in the list, so KeyValue and PartyID are both
    ''' String. Both start as Nothing, not as an empty string.
    ''' </summary>
    Dim KeyValue As String
    ''' <summary>
    ''' Public fields in this group can be read and written by any code holding a reference to this
    ''' form, not only by this class.
    ''' </summary>
    Public CurrentGrid As String
    ''' <summary>
    ''' CurrentGrid and TABLE are Nothing until some code assigns them. Calling a method such as
    ''' Trim on either one before then throws NullReferenceException, while VB's = operator compares
    ''' Nothing as equal to an empty string.
    ''' </summary>
    Public TABLE As String
    ''' <summary>
    ''' HTAX is a Double, so fractional amounts such as 0.1 are held as the nearest binary value,
    ''' not exactly.
    ''' </summary>
    Dim HTAX As Double
    ''' <summary>
    ''' A Date can't hold null. Until assigned, DateValue is Date.MinValue, and a test of DateValue
    ''' = Nothing is True only for that value.
    ''' </summary>
    Dim DateValue As Date
    ''' <summary>
    ''' A Dim field at class level is Private, so these two Integers can be reached from any part of
    ''' this partial class but not from other classes. Both start at 0.
    ''' </summary>
    Dim BTN_Local_UserID_Tag As Integer
    Dim BTN_Local_CompanyID_Tag As Integer

    ''' <summary>
    ''' BeforeDelete starts at 0. With the default integer overflow checks on, arithmetic that takes
    ''' it beyond Integer.MaxValue raises OverflowException instead of wrapping.
    ''' </summary>
    Dim BeforeDelete As Integer
    ''' <summary>
    ''' FRMCLOSED is False on every new instance. It keeps no value from an earlier instance of this
    ''' form.
    ''' </summary>
    Dim FRMCLOSED As Boolean

#End Region

End Class
