Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields declared WithEvents let handlers use Handles clauses. Assigning a new object to such
    ''' a field moves those handlers from the old object to the new one, and setting it to Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A column object can sit in only one DataGridView's Columns collection at a time. Adding a
    ''' column that is still held by another grid throws InvalidOperationException, so these column
    ''' objects cannot be shared between grids.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This field is declared as NoEnterColumn rather than as the base column type, so any members
    ''' that NoEnterColumn adds can be reached through it without a cast.
    ''' </summary>
    Friend WithEvents NoEnterColumn1 As NoEnterColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Friend lets any code in the same assembly read and replace these control fields. Another
    ''' form that holds a reference to this one can therefore change these controls directly,
    ''' bypassing this form's own code.
    ''' </summary>
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' TextBox.Text gives an empty string when nothing has been typed, and CDbl or CDate on an
    ''' empty string throws InvalidCastException. Input read from these boxes needs an empty check
    ''' before it is converted.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A ContextMenuStrip opens on right-click only for controls whose ContextMenuStrip property
    ''' points at it, and code can also open it with Show. Its items raise their own Click events.
    ''' </summary>
    Friend WithEvents CMsOPtion As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTNBarcodePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSDelete As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators are entries in the same Items collection as the menu items. Code that walks a
    ''' menu's Items or indexes them by position counts the separators too.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditBatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' These numbered names say nothing about a column's role, so find every use before renaming or
    ''' removing one. A Handles clause that names a removed WithEvents field stops compiling.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A ToolStripMenuItem raises Click whether it is chosen with the mouse or the keyboard.
    ''' Setting Enabled to False is what stops the click.
    ''' </summary>
    Friend WithEvents BTNSaveTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Docked panels claim their edges in an order set by their position in the parent's Controls
    ''' collection. Reordering that collection changes which panel takes an edge first, and that
    ''' changes the sizes left over for the others.
    ''' </summary>
    Friend WithEvents CenterPanel As System.Windows.Forms.Panel
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents PNL_SUMMARY As System.Windows.Forms.Panel
    Friend WithEvents ChangeunitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNChangeuser As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This second context menu is separate from CMsOPtion. A ToolStripItem belongs to only one
    ''' strip at a time, so adding an item to one menu removes it from the other.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertManualBillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeBillPrefixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocationAdjustmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Setting Visible to False on a Panel also hides every control inside it, whatever the
    ''' children's own Visible settings are.
    ''' </summary>
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents PNL As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents PP8 As System.Windows.Forms.Panel
    Friend WithEvents PPoints As System.Windows.Forms.Panel
    ''' <summary>
    ''' A Label's Text is a string, so a number shown in it has to be formatted when written and
    ''' parsed if it is read back. Parsing follows the current culture's decimal and group
    ''' separators.
    ''' </summary>
    Friend WithEvents Lship As System.Windows.Forms.Label
    Friend WithEvents LPoint1 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PP6 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PPointscustomer As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' TPricelist is a Label, unlike the TextBox TCashreceipt, so the user cannot edit it. Only
    ''' code sets its Text.
    ''' </summary>
    Friend WithEvents TPricelist As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents P8 As System.Windows.Forms.Panel
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents LC4 As System.Windows.Forms.Panel
    Friend WithEvents PP5 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents PP2 As System.Windows.Forms.Panel
    Friend WithEvents P2 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LG1 As System.Windows.Forms.Panel
    Friend WithEvents PP1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Field names are matched exactly by the code and the Handles clauses that refer to them.
    ''' Changing the spelling here means renaming every one of those references as well.
    ''' </summary>
    Friend WithEvents LAcccountinformation As System.Windows.Forms.Label
    Friend WithEvents P1 As System.Windows.Forms.Panel
    Friend WithEvents LAccount As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The toolbar actions are Labels. Labels cannot take focus, so Tab never reaches them and they
    ''' only respond to the mouse or to key handling at form level.
    ''' </summary>
    Friend WithEvents BTNSearch As System.Windows.Forms.Label
    ''' <summary>
    ''' Label has no PerformClick method. Code that needs to run the same action as a click on one
    ''' of these Labels has to call the handler, or the method it uses, directly.
    ''' </summary>
    Friend WithEvents BTN_Refresh As System.Windows.Forms.Label
    Friend WithEvents BTNCancel As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A MenuStrip stays on screen while it is visible. The two ContextMenuStrip fields appear only
    ''' when opened.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Purchaseorder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Materialreceipt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Estimateamount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnincentives As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Templateupdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTN_ChangeVNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Username As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Sales_Order As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Save, delete and new are also Labels. Setting a Label's Enabled to False stops its Click
    ''' event and draws its text greyed, which is how one of these actions can be blocked.
    ''' </summary>
    Friend WithEvents BTNDELETE As System.Windows.Forms.Label
    Friend WithEvents BTNSave As System.Windows.Forms.Label
    Friend WithEvents BTNNew As System.Windows.Forms.Label
    ''' <summary>
    ''' The name is used as spelled. A Label keeps its message until code replaces or clears the
    ''' Text, and nothing in a Label resets it on its own.
    ''' </summary>
    Friend WithEvents ErrorLable As System.Windows.Forms.Label
    Friend WithEvents BTN_Doctor_Consultant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDoctor As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolStripMenuItem can hold a Checked state. It toggles Checked by itself only when
    ''' CheckOnClick is True; otherwise code has to set Checked.
    ''' </summary>
    Friend WithEvents BTN_Sales_Tax_In_Basic_Rate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lstatus As System.Windows.Forms.Label
    Friend WithEvents Lstatus2 As System.Windows.Forms.Label
    Friend WithEvents BTNMovetoPerforma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Multiple_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridAdjust As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PP7 As System.Windows.Forms.Panel
    ''' <summary>
    ''' From here the types are written without a namespace. Each short name means whatever type the
    ''' imports in effect resolve it to, so importing another namespace with a Panel or Label type
    ''' would make these references ambiguous.
    ''' </summary>
    Friend WithEvents p9 As Panel
    Friend WithEvents Label48 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PP3 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Label44 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Panel23 As Panel
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents P5 As Panel
    ''' <summary>
    ''' Despite its name, E_Invoice_txt is a Label and not a text box, so the user cannot type into
    ''' it.
    ''' </summary>
    Friend WithEvents E_Invoice_txt As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Panel32 As Panel
    ''' <summary>
    ''' Each column gets its own field so code can refer to the column by name rather than by
    ''' position, which keeps working if the column order changes.
    ''' </summary>
    Friend WithEvents CID As DataGridViewTextBoxColumn
    Friend WithEvents PID As DataGridViewTextBoxColumn
    Friend WithEvents Company As DataGridViewTextBoxColumn
    Friend WithEvents Barcode As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridView can mix column types. The NoEnterColumn columns among these sit alongside
    ''' ordinary text box columns in the same grid.
    ''' </summary>
    Friend WithEvents BENEFIT As NoEnterColumn
    Friend WithEvents Groupname As NoEnterColumn
    Friend WithEvents Product As NoEnterColumn
    Friend WithEvents BatchNO As NoEnterColumn
    Friend WithEvents Unit As NoEnterColumn
    ''' <summary>
    ''' Cell values are held as Object and can be Nothing or DBNull when empty. Arithmetic on
    ''' quantity, rate and amount cells needs a check before the value is converted.
    ''' </summary>
    Friend WithEvents Quantity As DataGridViewTextBoxColumn
    Friend WithEvents PRICELIST As NoEnterColumn
    Friend WithEvents UnitQty As DataGridViewTextBoxColumn
    Friend WithEvents PurchaseRate As DataGridViewTextBoxColumn
    Friend WithEvents Locations As DataGridViewTextBoxColumn
    Friend WithEvents BALANCEQTY As DataGridViewTextBoxColumn
    Friend WithEvents CODE As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Looking up a cell by a string such as Cells("SalesRate") uses the column's Name property,
    ''' not this field. The two match only if the column's Name was set to the same text.
    ''' </summary>
    Friend WithEvents SalesRate As DataGridViewTextBoxColumn
    Friend WithEvents Inclrate As DataGridViewTextBoxColumn
    Friend WithEvents MRPRate As DataGridViewTextBoxColumn
    Friend WithEvents Package As DataGridViewTextBoxColumn
    Friend WithEvents FreeProduct As NoEnterColumn
    Friend WithEvents FreeProductQty As DataGridViewTextBoxColumn
    Friend WithEvents DiscountRate As DataGridViewTextBoxColumn
    Friend WithEvents DiscountAmount As DataGridViewTextBoxColumn
    Friend WithEvents Deductionrate1 As DataGridViewTextBoxColumn
    Friend WithEvents Deductionamount1 As DataGridViewTextBoxColumn
    Friend WithEvents Weight As DataGridViewTextBoxColumn
    Friend WithEvents Deductionrate2 As DataGridViewTextBoxColumn
    Friend WithEvents Deductionamount2 As DataGridViewTextBoxColumn
    Friend WithEvents Weightscale As DataGridViewTextBoxColumn
    Friend WithEvents Description As DataGridViewTextBoxColumn
    Friend WithEvents ExDuty As DataGridViewTextBoxColumn
    Friend WithEvents ExDutyAmount As DataGridViewTextBoxColumn
    Friend WithEvents Variance As DataGridViewTextBoxColumn
    Friend WithEvents OrderDeliveryVNo As DataGridViewTextBoxColumn
    ''' <summary>
    ''' ReadOnly, Visible and Frozen set on a column apply to every cell in that column. A single
    ''' cell can still be made ReadOnly on its own.
    ''' </summary>
    Friend WithEvents Gross As DataGridViewTextBoxColumn
    Friend WithEvents Othercostrate1 As DataGridViewTextBoxColumn
    Friend WithEvents othercostrate2 As DataGridViewTextBoxColumn
    Friend WithEvents Othercostamount1 As DataGridViewTextBoxColumn
    Friend WithEvents othercostamount2 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' TAX and Cess are NoEnterColumn columns, while their amount columns are plain text box
    ''' columns, so the two kinds of column in each pair are different types.
    ''' </summary>
    Friend WithEvents TAX As NoEnterColumn
    Friend WithEvents TAXAmount As DataGridViewTextBoxColumn
    Friend WithEvents NetAmount As DataGridViewTextBoxColumn
    Friend WithEvents Salesman As NoEnterColumn
    Friend WithEvents BSize As DataGridViewTextBoxColumn
    Friend WithEvents BColor As DataGridViewTextBoxColumn
    Friend WithEvents BStyle As DataGridViewTextBoxColumn
    Friend WithEvents BPattern As DataGridViewTextBoxColumn
    Friend WithEvents Remarks1 As DataGridViewTextBoxColumn
    Friend WithEvents Remarks2 As DataGridViewTextBoxColumn
    Friend WithEvents BDescription As DataGridViewTextBoxColumn
    Friend WithEvents BWeight As DataGridViewTextBoxColumn
    Friend WithEvents Salesinclrate As DataGridViewTextBoxColumn
    Friend WithEvents WeightPlusQty As DataGridViewTextBoxColumn
    Friend WithEvents Inc_GrossVat As DataGridViewTextBoxColumn
    Friend WithEvents Inc_GrossDiscount As DataGridViewTextBoxColumn
    Friend WithEvents Cess As NoEnterColumn
    Friend WithEvents CessAmount As DataGridViewTextBoxColumn
    Friend WithEvents Inc_Rate As DataGridViewTextBoxColumn
    Friend WithEvents Allocation As NoEnterColumn
    Friend WithEvents SP_Rate As DataGridViewTextBoxColumn
    ''' <summary>
    ''' OldQty is an ordinary text box column like the others. Its field gives no guarantee about
    ''' what the cells hold until code fills them.
    ''' </summary>
    Friend WithEvents OldQty As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Nested Panels pass Enabled down to their children. Disabling an outer Panel makes every
    ''' control inside it inert, even controls whose own Enabled is True.
    ''' </summary>
    Friend WithEvents Lc2 As Panel
    Friend WithEvents Label42 As Label
    Friend WithEvents LRefund As Label
    Friend WithEvents LC21 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents LCARDPANEL As Panel
    Friend WithEvents LabelCard As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents LC1 As Panel
    ''' <summary>
    ''' Unlike the Label fields around it, this is a TextBox. Its Text holds whatever the user
    ''' types, so it has to be parsed before it is used as an amount.
    ''' </summary>
    Friend WithEvents TCashreceipt As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Panel22 As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label30 As Label
    Friend WithEvents Label7 As Label
    ''' <summary>
    ''' A ToolStripMenuItem with a long name is reached the same way as any other. Only its Text
    ''' decides what the user sees in the menu.
    ''' </summary>
    Friend WithEvents BTN_Sales_Search_for_Credit_Note As ToolStripMenuItem
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents LTcslbl As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Label46 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Panel5 As Panel
    ''' <summary>
    ''' Despite its BTN prefix, BTNNetcharges is a Label like the toolbar actions, so it takes
    ''' clicks but never takes focus.
    ''' </summary>
    Friend WithEvents BTNNetcharges As Label
    Friend WithEvents panel39 As Panel
    Friend WithEvents LBL_Discount_II As Label
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Label38 As Label
    Friend WithEvents Panel34 As Panel
    ''' <summary>
    ''' Totals shown in Labels such as LTaxable hold only display text. Computing further figures
    ''' from the formatted text can lose precision that the underlying value still had.
    ''' </summary>
    Friend WithEvents LTaxable As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Panel15 As Panel
    Friend WithEvents LMrpValue As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents P3 As Panel
    Friend WithEvents Label19 As Label
    Friend WithEvents Panel26 As Panel
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Panel35 As Panel
    ''' <summary>
    ''' UnitqtyLBL and LFreeQty are display Labels. Updating the grid does not change their Text
    ''' unless code writes to them again.
    ''' </summary>
    Friend WithEvents UnitqtyLBL As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Panel18 As Panel
    Friend WithEvents LFreeQty As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Panel19 As Panel
    Friend WithEvents Label34 As Label
    Friend WithEvents Label36 As Label

    ''' <summary>
    ''' Dim at class level declares a Private field. A String field starts as Nothing rather than an
    ''' empty string, so calling a method such as Length on it before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Dim KeyValue As String
    ''' <summary>
    ''' Public fields can be set by any other code before the form is shown, and nothing checks the
    ''' values when they are assigned.
    ''' </summary>
    Public CurrentGrid As String
    ''' <summary>
    ''' TABLE starts as Nothing. In Visual Basic a comparison with = treats Nothing as equal to an
    ''' empty string, but calling a method on the field while it is Nothing throws.
    ''' </summary>
    Public TABLE As String
    ''' <summary>
    ''' A Double stores binary fractions, so a rate such as 0.1 is not held exactly. Values taken
    ''' from here into the Decimal totals need explicit rounding to give the same figures.
    ''' </summary>
    Dim HTAX As Double
    ''' <summary>
    ''' This field starts at Date.MinValue, which is outside the range of SQL Server's datetime
    ''' type. It has to be assigned before it is sent as a datetime parameter.
    ''' </summary>
    Dim DateValue As Date
    ''' <summary>
    ''' An Integer field starts at 0. Zero cannot be told apart from a count that was actually set
    ''' to 0.
    ''' </summary>
    Dim BeforeDelete As Integer
    ''' <summary>
    ''' This starts as False and stays False until the code sets it.
    ''' </summary>
    Dim FRMCLOSED As Boolean

    ''' <summary>
    ''' Shipping starts as Nothing. Concatenating it with &amp; treats Nothing as empty text, while
    ''' calling a string method on it before it is assigned throws.
    ''' </summary>
    Dim Shipping As String
    ''' <summary>
    ''' LDeliveryBoy_Text is a private String, separate from any control's Text, so changing it does
    ''' not update anything on screen.
    ''' </summary>
    Dim LDeliveryBoy_Text As String
End Class
