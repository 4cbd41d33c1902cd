' Holds the shared state of a DevExpress form partial class: a data table, four report button text
' fields, a public report id with three public Boolean flags, and two Windows message constants.
Imports System.Data.SqlClient
Imports System.Windows.Forms.Cursor
Imports DevExpress.XtraBars
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private RefDTT As DataTable

    Private Reportbutton_Original, Reportbutton_AccessibleDescription, Reportbutton_Description, Reportbutton_DescriptionName As String

    Public reportid As String
    Public pfdate As Boolean
    Public ptdate As Boolean
    Public ptext1 As Boolean

    ''' <summary>
    ''' &amp;HA1 and &amp;H2 are the Win32 values for the non-client left-button-down message and
    ''' the caption hit-test code.
    ''' </summary>
    Public Const WM_LBLKeyDown As Integer = &HA1
    Public Const HTCaption As Integer = &H2

End Class
