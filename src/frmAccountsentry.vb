' Declares a DevExpress form's controls and the public and private state that goes with it: panels
' and combo boxes for bank, payment mode, company and location, plus labels for account balance,
' bill count, bill amount and damaged bills. The public string and integer fields hold payment
' details such as bank name, cheque number, UPI service and card type, which other code can set or
' read directly. The constructor builds the controls, and Dispose releases the component container
' before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAccountsentry
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning one of these fields attaches any handlers that declare Handles on
    ''' it, and reassigning it detaches them from the old control.
    ''' </summary>
    Friend WithEvents PBank As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TBankName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl9 As System.Windows.Forms.Panel
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNPrint As System.Windows.Forms.Button
    Friend WithEvents TRemarks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PCompany As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Company As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LContaBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LAccountbalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PLocation As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TLocation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LBillwise As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbill As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BillCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbillamount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LBilldetails As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LDamagedamount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LDamagedbills As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Fields with no initializer start at the type default, so the strings are Nothing and the
    ''' integers are 0 until something assigns them.
    ''' </summary>
    Public BankName As String
    Public ChequeNo As String
    Public Term As String
    Public UPIService As String
    Public CardType As String
    Public Type As String
    Public Product As String
    Public Bank As Integer
    Public Account As Integer
    Public ID As Integer
    Public AccountType As Integer = 0
    Public LOCATION_WISE_ACCOUNT_MAINTAIN As Integer = 0
    Public Stopload As Boolean = False
    ''' <summary>
    ''' These start as an empty string or 0 rather than Nothing, so a reader before assignment gets
    ''' a usable value.
    ''' </summary>
    Private COMPANY_WISE_ACCOUNT_TYPE As String = ""
    Public PrintStatus As String = ""
    Private Bal As Decimal = 0
    Public Query As String = ""
    Private MBW As Integer = 0
    Private MBT As String = ""

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents controls exist and their handlers are
    ''' wired before any other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing True), and
            ' only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
