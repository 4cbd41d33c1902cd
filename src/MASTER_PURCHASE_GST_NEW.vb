' Declares, as one part of a partial Windows Forms class, the grid column objects and a handful of
' form-level state fields; nothing here runs on its own. Each column field is Friend and
' WithEvents, so other code in the same assembly can reach it, and methods with Handles clauses
' can attach to its events through this field. The Imports make members of System.Math, such as
' Round, callable without qualification, and bring both the OleDb and SqlClient data types into
' scope for the rest of the class.
Imports System.Data.OleDb
Imports System.Math
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Most columns are standard DataGridViewTextBoxColumn objects, while some are declared as
    ''' LanvaTec.NoEnterColumn, so replacing a column's type means changing its declaration here and
    ''' keeping any code that depends on that type consistent.
    ''' </summary>
    Friend WithEvents DLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cess As LanvaTec.NoEnterColumn
    Friend WithEvents CessAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Allocation As LanvaTec.NoEnterColumn
    Friend WithEvents BDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Groupname As LanvaTec.NoEnterColumn
    Friend WithEvents BENEFIT As LanvaTec.NoEnterColumn
    Friend WithEvents Product As LanvaTec.NoEnterColumn
    Friend WithEvents BatchNO As LanvaTec.NoEnterColumn
    Friend WithEvents Unit As LanvaTec.NoEnterColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRICELIST As LanvaTec.NoEnterColumn
    Friend WithEvents UnitQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurchaseRate As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents Taxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAX As LanvaTec.NoEnterColumn
    Friend WithEvents TAXAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPattern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BStyle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BExpiryDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BMFRDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BComment3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents splinclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents deductionrate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents deductionrate2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents deductionamount1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents deductionamount2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostrate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostamount1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostrate2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents othercostamount2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WeightPlusQty As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' SN is written without the System.Windows.Forms qualifier used by the other columns, so it
    ''' resolves through whatever imports are in scope for this project rather than through the
    ''' Imports at the top of this file.
    ''' </summary>
    Friend WithEvents SN As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim fields are Private to this class, and each one starts at its type's default
    ''' value until something assigns it.
    ''' </summary>
    Dim KeyValue As String
    ''' <summary>
    ''' Both names share the single As String clause, so CurrentGrid and TABLE are each a Public
    ''' String, readable and writable from outside the form, and both start as Nothing rather than
    ''' an empty string.
    ''' </summary>
    Public CurrentGrid, TABLE As String
    ''' <summary>
    ''' A Double field starts at 0, so any arithmetic that reads it before it is assigned will use
    ''' zero.
    ''' </summary>
    Dim HTAX As Double
    ''' <summary>
    ''' Starts at the default Date, midnight on 1 January of year 1, until assigned.
    ''' </summary>
    Dim DateValue As Date
    Dim BeforeDelete As Integer
    ''' <summary>
    ''' A Boolean field starts False when the form is constructed.
    ''' </summary>
    Dim FRMCLOSED As Boolean

End Class
