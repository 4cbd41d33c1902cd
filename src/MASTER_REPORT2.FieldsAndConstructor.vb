' Holds the per-instance state of a DevExpress report form, with strings set to empty, numbers to
' zero and two collections created empty, plus the constructor that builds the designer controls
' and the Dispose override that releases them.
Imports System.Data.SqlClient
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraEditors
Imports Newtonsoft
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet
Imports CarlosAg.ExcelXmlWriter

Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

#Region "Report Dialog Box & Variable Declaration"
    '----- Report Dialog Box Variable
    Dim OnlineCompanyID As Integer = 0
    Dim U_Entry As Decimal = 0
    Dim L_Entry As Decimal = 0
    Dim C_Row As Integer = 0
    Dim fromDate As String = ""
    Dim Todate As String = ""
    Dim ProcessType As String = ""
    ''' <summary>
    ''' Created with the form, so each instance starts with its own empty table instead of Nothing.
    ''' </summary>
    Dim Dt As New DataTable
    Dim TaxString As String = ""
    Public SubTitle As String = ""
    Dim ConFormat As String = ""
    Dim ValueColumns As String = ""
    Dim textname1 As String = ""
    Dim textname2 As String = ""
    Dim textname3 As String = ""
    Dim textname4 As String = ""
    Dim textname5 As String = ""
    Dim textname6 As String = ""
    Dim textname7 As String = ""
    Dim textname8 As String = ""
    Dim textname9 As String = ""
    Dim fromdateV As String = ""
    Dim todateV As String = ""
    Dim Report_Name As String = ""
    Dim RefQuery As String = ""
    Public Invoicevalue As String = ""
    Public GST_Condition As String = ""
    ''' <summary>
    ''' Also created per instance, so lookups on a fresh form find no keys rather than failing on
    ''' Nothing.
    ''' </summary>
    Dim List As New Hashtable
    Public Dia_String As String = ""
    Dim COMPANY_WISE_ACCOUNT_TYPE As String = ""
    Dim ReportTag As String = ""
    Dim V As Integer = 0
    Dim APIMessage As String = ""
#End Region

    ''' <summary>
    ''' InitializeComponent must run first here, or the designer controls stay uncreated.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is only released on explicit disposal, and the Nothing check
        ' covers forms whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
