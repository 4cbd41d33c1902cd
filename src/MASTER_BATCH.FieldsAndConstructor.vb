' Holds the state of a batch master form, a DevExpress XtraForm declared in partial class files:
' query strings, flags and counters kept as fields, many Public and so settable from outside the
' form. The constructor builds the designer controls, and Dispose frees the designer's component
' container before always handing off to the base form.
Imports System.Data.SqlClient
Imports DevExpress
Imports DevExpress.XtraEditors
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim STRURL As String = ""
    Dim QUERY As String = ""
    Dim QRY As String = ""
    Dim GridSearch As Boolean = False
    Public Table_Name As String = ""
    Dim ExpiryProduct As Boolean = False
    ''' <summary>
    ''' The Integer literal 0 is converted to the String "0", and the same happens for UserID.
    ''' </summary>
    Public CompanyID As String = 0
    Public UserID As String = 0
    Public VNo As String = ""
    Public BatchIdinfo As String = ""
    Public RawMaterial As Boolean = False
    Public Cancel_Stop_Enter As Boolean = False
    Public Callbatchfrom As String = ""
    Public Panel_Search_V As Boolean = True
    Public BATCH_SALES_MARGIN_CALCULATE As String = ""
    Public BATCH_SALES_MARGIN_CALCULATE2 As String = ""
    Private ACCOUNTNO As String = ""

    Public DUPLICATEBATCH As Boolean = False
    Public BARCODESTRING As String = ""
    Private Firstload As Integer = 0
    Public Autobatch_Assign As Boolean = False
    Private ModeChange As Boolean = False
    Private S_txt_count As Integer = 0
    Private be As Integer = 0
    Public double_batch_from_sales As Boolean = False
    Private FirstOpenCheck As Integer = 0
    Private ALTERNATE_BARCODE As String = ""
    Public GridName As String = ""
    '' OPTION PRODUCT SHOW..
    Private PRODUCT_OPTION As String = ""
    Public NoTop As Boolean = False
    Public FirstStop As Boolean = False
    Public Changeproduct As Boolean = False
    Private replicatework As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so that the controls exist before anything touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs MyBase.Dispose even if disposing the components throws.
        Try
            ' The component container is freed only on an explicit Dispose call, and only if the
            ' designer created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
