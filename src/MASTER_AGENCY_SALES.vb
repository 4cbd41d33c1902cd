Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' WithEvents lets methods handle this control's events through a Handles clause. If another
    ''' control is assigned to the field, those handlers move to the new instance.
    ''' </summary>
    Friend WithEvents CenterPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Friend lets any code in the same assembly read or replace this field, but code in other
    ''' assemblies cannot see it. Every control field below has the same access. CGrid is typed as
    ''' MyDataGridView, so the events its handlers can use, and the members callers can reach, are
    ''' those that MyDataGridView exposes.
    ''' </summary>
    Friend WithEvents CGrid As MyDataGridView
    ''' <summary>
    ''' Panel29 and the other Panel fields hold and position the controls placed inside them. A
    ''' Panel carries no data of its own, so moving a child control into another panel changes only
    ''' layout and clipping, not values.
    ''' </summary>
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Lstatus2 As System.Windows.Forms.Label
    Friend WithEvents Lstatus As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' These action controls are Labels, not Buttons. A Label can raise Click but cannot take
    ''' keyboard focus, so Tab never lands on it.
    ''' </summary>
    Friend WithEvents BTNSearch As System.Windows.Forms.Label
    Friend WithEvents BTN_Refresh As System.Windows.Forms.Label
    Friend WithEvents BTNPrint As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    ''' <summary>
    ''' MenuStrip1 holds the menu bar. ToolsToolStripMenuItem and the fields after it are
    ''' ToolStripMenuItem objects. Each item raises its own Click event and can hold further items
    ''' in its DropDownItems collection, so a handler tied to one item is not triggered by its
    ''' siblings.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Salesorder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Purchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Estimateamount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnincentives As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Templateupdate As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator draws a dividing line between menu items and has no action to handle.
    ''' The digit in its name does not set where it appears: 5, 1, 4, 2 and 3 are declared out of
    ''' order here, and position comes from the order items are added to a menu's item collection.
    ''' </summary>
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTN_ChangeVNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Username As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Sales_Order As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Sales_Search_for_Credit_Note As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Sales_Tax_In_Basic_Rate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Doctor_Consultant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNMovetoPerforma As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' BTNReprint, BTNDELETE, BTNSave and BTNNew are Labels like BTNSearch. A Label does not react
    ''' to Enter or Space the way a focused Button does, so these actions fire only on a mouse click
    ''' or when code calls the same handler directly.
    ''' </summary>
    Friend WithEvents BTNReprint As System.Windows.Forms.Label
    Friend WithEvents BTNDELETE As System.Windows.Forms.Label
    Friend WithEvents BTNSave As System.Windows.Forms.Label
    Friend WithEvents BTNNew As System.Windows.Forms.Label
    Friend WithEvents ErrorLable As System.Windows.Forms.Label
    ''' <summary>
    ''' A ContextMenuStrip opens on right-click only over controls whose ContextMenuStrip property
    ''' refers to it, or when its Show method is called. Its items, such as BTNBarcodePrint and
    ''' CMSDelete, raise Click only while the strip is open.
    ''' </summary>
    Friend WithEvents CMsOPtion As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTNBarcodePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTNSaveTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditBatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMSDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ChangeunitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNChangeuser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocationAdjustmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ContextMenuStrip1 is a separate strip from CMsOPtion. It has its own item collection and can
    ''' be attached to different controls, so a right-click opens whichever strip that control
    ''' points to.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertManualBillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeBillPrefixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridAdjust As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PNL_SUMMARY As System.Windows.Forms.Panel
    Friend WithEvents PNL As System.Windows.Forms.Panel
    Friend WithEvents PP7 As System.Windows.Forms.Panel
    Friend WithEvents p9 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PP3 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents P5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Despite its suffix, E_Invoice_txt is a Label and not a TextBox. The user cannot type into
    ''' it, and code must set its Text to change what it shows.
    ''' </summary>
    Friend WithEvents E_Invoice_txt As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents PP8 As System.Windows.Forms.Panel
    Friend WithEvents PP9 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents PPoints As System.Windows.Forms.Panel
    Friend WithEvents Lship As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PP6 As System.Windows.Forms.Panel
    Friend WithEvents PDoctor As System.Windows.Forms.Panel
    Friend WithEvents LDoctor As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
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
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents P8 As System.Windows.Forms.Panel
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents LC4 As System.Windows.Forms.Panel
    Friend WithEvents PP5 As System.Windows.Forms.Panel
    Friend WithEvents Lc2 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents LRefund As System.Windows.Forms.Label
    Friend WithEvents LC21 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents LCARDPANEL As System.Windows.Forms.Panel
    Friend WithEvents LabelCard As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents LC1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This is the only TextBox among the amounts. The other figures on the summary panel are
    ''' Labels, which show values but do not let the user type.
    ''' </summary>
    Friend WithEvents TCashreceipt As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents PP2 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' LInvoiceamount, like the other summary figures, keeps its value only as Text. Any arithmetic
    ''' on it has to parse that text back into a number. Such a parse depends on the number format
    ''' in use: "1,234.50" reads as 1234.5 under a culture that uses a comma for thousands, but
    ''' fails or reads differently under one that uses a comma for decimals.
    ''' </summary>
    Friend WithEvents LInvoiceamount As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LTcslbl As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' BTNNetcharges sits among the summary Labels, but its handlers, like those of the Label
    ''' actions above, can react only to mouse or code-driven events, not to keyboard activation.
    ''' </summary>
    Friend WithEvents BTNNetcharges As System.Windows.Forms.Label
    Friend WithEvents panel39 As System.Windows.Forms.Panel
    Friend WithEvents LBL_Discount_II As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents LTaxable As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents LMrpValue As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents P3 As System.Windows.Forms.Panel
    Friend WithEvents LAdditional As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents LFreeQty As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents P2 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LG1 As System.Windows.Forms.Panel
    Friend WithEvents PP1 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents LBalance As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents LAcccountinformation As System.Windows.Forms.Label
    Friend WithEvents P1 As System.Windows.Forms.Panel
    Friend WithEvents LAccount As System.Windows.Forms.Label
    ''' <summary>
    ''' These BTN fields are ToolStripMenuItem objects, unlike the BTN Labels above. A
    ''' ToolStripMenuItem is not a Control, so it cannot be placed on a Panel. It shows only inside
    ''' a MenuStrip, a ContextMenuStrip or another item's drop-down.
    ''' </summary>
    Friend WithEvents BTN_TempSalesreport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNEstimatedSales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNPrinttype As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNBulkInvoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Multiple_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PSalesrep As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    ''' <summary>
    ''' SECONDPRICE is a Label, so the value it shows is display text only. Reading it as a price
    ''' needs the same parse-back as the other summary Labels.
    ''' </summary>
    Friend WithEvents SECONDPRICE As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents LPrinter As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    ''' <summary>
    ''' The order of these column fields does not set the grid's column order. That comes from the
    ''' order the columns are added to the Columns collection and from their DisplayIndex.
    ''' </summary>
    Friend WithEvents CID As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewTextBoxColumn only describes a column. It shows data once it is added to a
    ''' grid's Columns collection, and a column object can belong to only one grid at a time, so
    ''' adding it to a second grid raises an exception.
    ''' </summary>
    Friend WithEvents LCOST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' BENEFIT, Groupname, Product, BatchNO, Unit and the other NoEnterColumn fields use that type
    ''' instead of DataGridViewTextBoxColumn. Their cell editing behaviour therefore comes from
    ''' NoEnterColumn, and it can differ from the standard text columns next to them.
    ''' </summary>
    Friend WithEvents BENEFIT As LanvaTec.NoEnterColumn
    Friend WithEvents Groupname As LanvaTec.NoEnterColumn
    Friend WithEvents Product As LanvaTec.NoEnterColumn
    Friend WithEvents BatchNO As LanvaTec.NoEnterColumn
    Friend WithEvents Unit As LanvaTec.NoEnterColumn
    ''' <summary>
    ''' Each cell in a DataGridView column stores its Value as Object, and an untouched or cleared
    ''' cell can hold Nothing or DBNull. Code that reads Quantity, SalesRate or any other column
    ''' here as a number must handle those cases before converting, or the conversion throws.
    ''' </summary>
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRICELIST As LanvaTec.NoEnterColumn
    Friend WithEvents UnitQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurchaseRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Locations As System.Windows.Forms.DataGridViewTextBoxColumn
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
    ''' <summary>
    ''' Deductionrate1 with Deductionamount1, and Deductionrate2 with Deductionamount2, are four
    ''' independent columns. Nothing in these declarations links a rate column to its amount column,
    ''' so any such link has to be kept by code that writes both.
    ''' </summary>
    Friend WithEvents Deductionrate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Deductionamount1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Deductionrate2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Deductionamount2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weightscale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExDuty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExDutyAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Variance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderDeliveryVNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gross As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Othercostrate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so othercostrate2 and Othercostrate2 would be the
    ''' same identifier. The lower-case first letter here and on othercostamount2 changes nothing
    ''' about how the field is referenced.
    ''' </summary>
    Friend WithEvents othercostrate2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Othercostamount1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostamount2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAX As LanvaTec.NoEnterColumn
    Friend WithEvents TAXAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Salesman, TAX, Cess and Allocation are also NoEnterColumn instances. A change to that column
    ''' type's editing behaviour reaches each of them together.
    ''' </summary>
    Friend WithEvents Salesman As LanvaTec.NoEnterColumn
    Friend WithEvents BSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BStyle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPattern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Salesinclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WeightPlusQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Inc_GrossVat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Inc_GrossDiscount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cess As LanvaTec.NoEnterColumn
    Friend WithEvents CessAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Inc_Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Allocation As LanvaTec.NoEnterColumn
    Friend WithEvents SP_Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OldQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnderUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' TPricelist, LTCSAmount, UnitqtyLBL and Label26 are Labels, not grid columns, even though
    ''' they are declared after the column fields. Field order has no effect on where a control is
    ''' placed.
    ''' </summary>
    Friend WithEvents TPricelist As System.Windows.Forms.Label
    Friend WithEvents LTCSAmount As System.Windows.Forms.Label
    Friend WithEvents UnitqtyLBL As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label

    ''' <summary>
    ''' KeyValue is Private because it is declared with Dim at class level. As a String it starts as
    ''' Nothing, so any member that reads it before an assignment gets Nothing rather than text.
    ''' </summary>
    Dim KeyValue As String
    ''' <summary>
    ''' Public fields can be read and written from outside this form. Fields declared with Dim at
    ''' class level are Private.
    ''' </summary>
    Public CurrentGrid As String
    ''' <summary>
    ''' TABLE is a public String that starts as Nothing. Any code holding a reference to the form
    ''' can overwrite it at any time, so a read inside the form sees whatever value was assigned
    ''' last, from inside or outside.
    ''' </summary>
    Public TABLE As String
    ''' <summary>
    ''' HTAX is Double while the totals near it are Decimal, so combining them needs a conversion.
    ''' Double cannot hold most decimal fractions exactly: 0.1 + 0.2 gives 0.30000000000000004 as
    ''' Double but exactly 0.3 as Decimal.
    ''' </summary>
    Dim HTAX As Double
    ''' <summary>
    ''' A Date field starts at midnight on 1 January 0001 (Date.MinValue), not at today's date.
    ''' </summary>
    Dim DateValue As Date
    ''' <summary>
    ''' BeforeDelete is an Integer and starts at 0 until assigned. Its range is -2,147,483,648 to
    ''' 2,147,483,647. Under Visual Basic's default integer overflow checking, adding 1 to
    ''' 2,147,483,647 raises an OverflowException instead of wrapping around.
    ''' </summary>
    Dim BeforeDelete As Integer
    ''' <summary>
    ''' Boolean fields start as False until assigned.
    ''' </summary>
    Dim FRMCLOSED As Boolean
    ''' <summary>
    ''' Every name in this list is a String, not only Shipping, because the trailing As clause
    ''' applies to all of them.
    ''' </summary>
    Dim SName, SAddress1, SAddress2, SPhone, SPin, SCharges, SDeliveryDetails, SVehicle, SVerifiedBy, Shipping As String
    ''' <summary>
    ''' Both are String for the same reason as the list above.
    ''' </summary>
    Dim SOtherreferrence, SCity As String
    ''' <summary>
    ''' LDeliveryBoy_Text is declared on its own line but is a private String like the shipping
    ''' fields around it. It starts as Nothing and is not tied to any Label's Text property:
    ''' changing one does not update the other.
    ''' </summary>
    Dim LDeliveryBoy_Text As String
    ''' <summary>
    ''' All eight are String, including Distance, TransDocDate and EWayBDate. Any arithmetic or date
    ''' comparison on them needs an explicit conversion first.
    ''' </summary>
    Dim Transin, Transporter, Distance, TransMode, VehType, TransDocNo, TransDocDate, EWayBDate As String
    ''' <summary>
    ''' All three are String, so AckDate is plain text and is not checked as a date when assigned.
    ''' </summary>
    Dim SignedInvoice, SignedQR, AckDate As String
End Class
