Imports System.Math
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the grid columns, a menu item and one state field for a DevExpress form. Every
    ''' control field is Friend WithEvents, so any code in the assembly can reach it. Any Handles
    ''' clause on one of these names stays bound when the field is given a new object, because
    ''' Visual Basic unhooks the handlers from the old object and attaches them to the new one.
    ''' Declaration order here has no effect on the order in which the columns appear in the grid.
    ''' </summary>
    Friend WithEvents BPurchase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPurchasereturn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BSales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BSalesreturn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BReceipt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BIssued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BManufacturer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPattern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BStyle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BFREEPRODUCT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BFREEPRODUCTQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BFSIZE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BJUMP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BLSIZE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BSteprate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPROFIT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' BSCREATE is a button column, so a click on one of its cells is raised as a cell event on
    ''' DGV. The column object itself raises no Click event.
    ''' </summary>
    Friend WithEvents BSCREATE As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so a new field spelled BComment1 would clash with
    ''' BCOMMENT1 instead of declaring a second column. The mixed casing across this series is
    ''' cosmetic only.
    ''' </summary>
    Friend WithEvents BCOMMENT1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCOMMENT2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCOMMENT3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BInclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This run of columns, from Freedescriptions down to S1Margin, lacks the B prefix used by most
    ''' fields, so a search for B-prefixed names will not find them.
    ''' </summary>
    Friend WithEvents Freedescriptions As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPLInclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FreeManualQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Margin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InclPurchase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncludeMargin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WSQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRPMargin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PackQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S1Margin As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This continues the comment-column series from BCOMMENT3, giving nine comment columns across
    ''' the two runs of declarations, numbered 1 to 9 with no gaps.
    ''' </summary>
    Friend WithEvents BComment4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BComment5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BComment6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BComment7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BComment8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BComment9 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This item is declared WithEvents like the other menu items, so any handler for it binds
    ''' through a Handles clause on this exact name.
    ''' </summary>
    Friend WithEvents BTNBatch_New_No As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' OldProduct is Nothing until something assigns it. With the String = operator, Visual Basic
    ''' treats Nothing as equal to an empty string, so OldProduct = "" is True both before the first
    ''' assignment and after an empty value is stored.
    ''' </summary>
    Private OldProduct As String
End Class
