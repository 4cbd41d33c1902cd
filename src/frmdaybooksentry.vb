' Declares a DevExpress form's public settings fields, a private balance field, and the
' designer-managed control fields. The constructor builds the controls through
' InitializeComponent. Dispose releases the designer's component container before the base form's
' own cleanup.
Imports System.Data.SqlClient
Imports QRCoder
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmdaybooksentry
    Inherits DevExpress.XtraEditors.XtraForm

#Region "declaration"
    ''' <summary>
    ''' Class-level Public fields, so any code holding a reference to the form can read or set them.
    ''' </summary>
    Public BankName, ChequeNo, Term, UPIService, CardType, Type, Product As String
    Public Bank, Account, ID As Integer

    Public AccountType As Integer = 0
    Public LOCATION_WISE_ACCOUNT_MAINTAIN As Integer = 0
    Public Stopload As Boolean = False
    ''' <summary>
    ''' Declared with Dim at class level, so it is Private to the form and starts as an empty
    ''' string.
    ''' </summary>
    Dim COMPANY_WISE_ACCOUNT_TYPE As String = ""
    Public PrintStatus As String = ""
#End Region
    ''' <summary>
    ''' Private and starts at zero until code assigns it.
    ''' </summary>
    Dim Bal As Decimal = 0

    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it
    ''' creates and assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components is Nothing if the designer never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, Handles clauses attach to whatever control is currently assigned, so
    ''' reassigning a field moves its handlers to the new control.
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

End Class
