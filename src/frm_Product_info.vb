' Declares part of a DevExpress XtraForm for product information: the WithEvents controls and grid
' columns whose events the class can handle, plus the form-level state fields its other parts
' share. Construction runs InitializeComponent, and disposal releases the components container
' before handing off to the base form.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Product_info
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class attach to these controls'
    ''' events, and Friend keeps them reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents ProductType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lable As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupNameTxt As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SRepRateTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SMRateTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents POSRateTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LSRepRateTxt As System.Windows.Forms.Label
    Friend WithEvents LSMRateTxt As System.Windows.Forms.Label
    Friend WithEvents LPOSRateTxt As System.Windows.Forms.Label
    ''' <summary>
    ''' These are text-box columns, so every cell edits and shows its value as text, and any rate
    ''' arithmetic needs an explicit conversion.
    ''' </summary>
    Friend WithEvents UNITTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UNIT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnderUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BasicRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurDiscount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PURCHASERATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPINCLRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MARGINRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MARGINAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DISCOUNTRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DISCOUNTAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALESRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALESRATE1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALESRATE2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALESRATE3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRPRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FREEPRODUCT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FREEPRODUCTQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COMMENTS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SRatePer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SRate1Per As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SRate2Per As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SRate3Per As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' KeyValue has no initializer and starts as Nothing. VB's = "" comparison treats Nothing and
    ''' an empty string alike, but calling a method on it would throw.
    ''' </summary>
    Dim KeyValue As String
    Dim PartyID As String = ""
    ''' <summary>
    ''' Both row indexes start at 0, so before any selection they point at the first row rather than
    ''' at no row.
    ''' </summary>
    Dim RowIndex As Integer = 0
    Dim PGridRowIndex As Integer = 0
    Dim IdStatus As Boolean = True
    Dim ImageList As System.Windows.Forms.ImageList
    Dim FormKeyDown As Boolean = True
    ''' <summary>
    ''' TNode is a non-generic Hashtable, so its keys and values are Object and need casting when
    ''' read back. It is created with the form, so it is never Nothing.
    ''' </summary>
    Dim TNode As New Hashtable
    Dim TStop As Boolean = False
    Public NameData As String = ""
    Dim PRODUCT_RATE_CALCULATION As String = ""
    Dim TREEAFTER As Boolean = False
    Dim COPYText As String = ""
    Dim WEditMode As Boolean = False
    Dim PRODUCT_RATE_VALIDATION As Integer = 0
    ''' <summary>
    ''' CStr(0) gives the string "0", so this starts as the text form of the integer field above it.
    ''' </summary>
    Dim PRODUCT_RATE_VALIDATION_V As String = CStr(0)

    ''' <summary>
    ''' The designer initialization runs first, so code added after it can rely on the declared
    ''' controls existing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not for finalization. components
        ' stays Nothing when no component needed the container, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's own controls and handle are always
        ' released.
        MyBase.Dispose(disposing)
    End Sub
End Class
