' Sets up the main ribbon form and loads its settings. The constructor prepares skinning around
' the designer code. The Load handler restores a saved skin and then calls ENG2TAM, ReportQueries,
' PRINTERNAME_INFO and LOGOUTDETAILS in that order. LOADSETTINGS fills four option tables from
' General_Settings, and the first of them also from an optional text file. Public fields hold
' state shared across the form's partial class, and a skin picked in the gallery is saved to a
' file that the next Load reads back.
Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports Microsoft.Reporting.WinForms
Imports System
Imports System.Drawing.Printing
Imports DevExpress.XtraSpreadsheet

Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPivotGrid


Partial Public Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public AYear As String = ""
    Public EnterPrice As Integer = 0
    Public ValidDate As String = ""
    Public PreviewTABOBject As New PrintPreviewDialog
    Public TAMIL As New Hashtable
    Public ENGLISH As New Hashtable
    Public ArrWordList As New Hashtable
    Public tArrWordList As New Hashtable
    Public MVNo As String = ""
    Public PurchaseList As New ArrayList
    Public SalesList As New ArrayList
    Public InventoryList As New ArrayList
    Public ProductionList As New ArrayList
    Public CashList As New ArrayList
    Public P_NO As Integer = 0
    Public I_NO As Integer = 0
    Public s_NO As Integer = 0
    Public C_NO As Integer = 0
    Public PR_NO As Integer = 0
    Public SalesFNO As Integer = 0
    Public PurchaseFNO As Integer = 0
    Public InventoryFNO As Integer = 0
    Public ProductionFNO As Integer = 0
    Public CashFNO As Integer = 0
    Public Current_Grid_Form As String = ""
    ''' <summary>
    ''' Read by PRINTERNAME_INFO. The file sits next to the executable.
    ''' </summary>
    Private PRINTER_PATH As String = Application.StartupPath + "\PRINTER_NAME.TXT"
    ''' <summary>
    ''' Filled by LOADSETTINGS and keyed by General_Settings Description. Only table 1 also takes
    ''' entries from zgeneraloption.telvirix.
    ''' </summary>
    Public GENERAL_OPTIONS_1 As New Hashtable
    Public GENERAL_OPTIONS_2 As New Hashtable
    Public GENERAL_OPTIONS_3 As New Hashtable
    Public GENERAL_OPTIONS_4 As New Hashtable
    Public topsearch As Integer = 40
    Public Company_Prefix As String = ""
    Public Address As String = ""
    Public City As String = ""
    Public Licence As String = ""
    ''' <summary>
    ''' Filled by LoadUser with one "ID~NAME~Usertype" string per user.
    ''' </summary>
    Public UList As New ArrayList
    ''' <summary>
    ''' Clears UList first, so repeated calls replace the list instead of adding to it. For example,
    ''' ID 7, NAME X and Usertype Y become "7~X~Y". Rows whose Usertype is ADMIN are left out by the
    ''' query.
    ''' </summary>
    Public Sub LoadUser()
        UList.Clear()


        Dim Dt As DataTable = Get_Datatable("SELECT CONVERT(NVARCHAR(20),ID)+'~'+NAME+'~'+Usertype FROM MASTER_USER WHERE USERTYPE<>'ADMIN'")

        For ik As Integer = 0 To Dt.Rows.Count - 1
            UList.Add(Dt.Rows(ik)(0))
        Next

    End Sub
    ''' <summary>
    ''' InitSkins runs before InitializeComponent so that form skins are enabled before any control
    ''' is built. InitSkinGallery comes after it because it fills SK_SKINS, a control the designer
    ''' code sets up.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitSkins()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitSkinGallery()

    End Sub
    Private _CollapseMinimizedRibbon As Boolean
    Private Property CollapseMinimizedRibbon() As Boolean
        Get
            Return _CollapseMinimizedRibbon
        End Get
        Set(ByVal value As Boolean)
            _CollapseMinimizedRibbon = value
        End Set
    End Property
    Public Sub InitSkins()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle("DevExpress Style")
    End Sub
    Private Sub InitSkinGallery()
        DevExpress.XtraBars.Helpers.SkinHelper.InitSkinGallery(SK_SKINS, True)
    End Sub
    ''' <summary>
    ''' Calls Update_Database first, then clears all four tables so that a reload replaces their
    ''' contents. Each row maps Description to Value1 through Value4 in tables 1 through 4, and the
    ''' query turns NULLs into empty strings. A repeated Description would make Hashtable.Add throw
    ''' an exception that leaves this method.
    ''' </summary>
    Public Sub LOADSETTINGS()
        Update_Database()
        GENERAL_OPTIONS_1.Clear()
        GENERAL_OPTIONS_2.Clear()
        GENERAL_OPTIONS_3.Clear()
        GENERAL_OPTIONS_4.Clear()
        Dim DT As New DataTable
        DT = Get_Datatable("SELECT Description ,isNull(Value1,'') AS Value1,isNull(Value2,'') AS Value2,isNull(Value3,'') AS Value3,isNull(Value4,'') AS Value4  FROM General_Settings")
        For IK As Integer = 0 To DT.Rows.Count - 1
            GENERAL_OPTIONS_1.Add(DT.Rows(IK)(0), DT.Rows(IK)(1))
            GENERAL_OPTIONS_2.Add(DT.Rows(IK)(0), DT.Rows(IK)(2))
            GENERAL_OPTIONS_3.Add(DT.Rows(IK)(0), DT.Rows(IK)(3))
            GENERAL_OPTIONS_4.Add(DT.Rows(IK)(0), DT.Rows(IK)(4))
        Next

        Dim myphone As String = ""
        Dim sr As StreamReader
        ' If the file is missing or unreadable, myphone stays empty. Splitting it then gives a
        ' single item with no comma, so nothing is added.
        Try
            sr = New StreamReader(Application.StartupPath + "\zgeneraloption.telvirix")
            myphone = sr.ReadToEnd().ToString()

            sr.Close()
        Catch ex As Exception
        End Try

        Try
            ' The file format is "key,value~key,value". For example, "A,1~B,2" adds A="1" and
            ' B="2". Any text after a second comma is ignored. A key that already came from
            ' General_Settings or the file keeps its earlier value, and the loop goes on.
            Dim words As String() = myphone.Split("~")
            ' Loop over each word in the string.
            For x As Integer = 0 To words.Length - 1
                ' The Contains check means the split has at least two parts, so y(1) always
                ' exists.
                If words(x).Contains(",") Then
                    Dim y As String() = words(x).Split(",")
                    If Not GENERAL_OPTIONS_1.ContainsKey(y(0)) Then GENERAL_OPTIONS_1.Add(y(0), y(1))
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The form refuses to close while Menu_Logout is shown, so the user must log out first. Once
    ''' the item is hidden, the form closes normally.
    ''' </summary>
    Private Sub MAINFORM_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Menu_Logout.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
            e.Cancel = True
            MsgBox("Please Logout", , "Logout")
        End If

    End Sub

    Private Sub MAINFORM_LOAD(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' If skin.telvirix is missing, the "DevExpress Style" skin set in InitSkins stays in
            ' effect.
            Dim Skin As String
            Dim Filepath As String = Application.StartupPath + "\skin.telvirix"
            Dim sr As StreamReader = New StreamReader(Filepath)
            Skin = sr.ReadToEnd()
            ' The whole file content is used as the skin name without trimming, which matches the
            ' way SK_SKINS_GalleryItemClick writes it.
            UserLookAndFeel.Default.SetSkinStyle(Skin)
            sr.Close()
        Catch ex As Exception
        End Try
        Licence = "Licence"
        ' PATH is set before the calls below, so it is in place when they run.
        PATH = Application.StartupPath + "\temp"

        ENG2TAM()
        ReportQueries()
        PRINTERNAME_INFO()
        LOGOUTDETAILS()

    End Sub
    ''' <summary>
    ''' Only records the chosen caption, overwriting the file. The gallery set up by InitSkinGallery
    ''' switches the skin itself, and MAINFORM_LOAD reapplies the saved name at the next start.
    ''' </summary>
    Private Sub SK_SKINS_GalleryItemClick(sender As Object, e As GalleryItemClickEventArgs) Handles SK_SKINS.GalleryItemClick
        Dim skinLocal As String = e.Item.Caption
        Try

            Dim Filepath As String = Application.StartupPath + "\skin.telvirix"
            Dim sw As StreamWriter = New StreamWriter(Filepath, False)
            sw.Write(skinLocal)
            sw.Close()
        Catch ex As Exception
        End Try

    End Sub
    Private ATS As New ArrayList
    ''' <summary>
    ''' Lists every installed printer, then reads PRINTER_NAME.TXT as comma-separated names for
    ''' PRINTER1 to PRINTER5. For example, "A,B,C,D,E" sets all five in order. With "A,B", reading
    ''' AR(2) throws, the Catch ends the method, and PRINTER3 to PRINTER5 keep their earlier values.
    ''' The settings are not saved here.
    ''' </summary>
    Public Sub PRINTERNAME_INFO()
        PrinterArrayList.Clear()
        For ik As Integer = 0 To Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            PrinterArrayList.Add(Drawing.Printing.PrinterSettings.InstalledPrinters.Item(ik))
        Next
        Try

            Dim sr As StreamReader
            sr = New StreamReader(PRINTER_PATH)
            Dim AR() As String = sr.ReadToEnd.Split(",")
            sr.Close()
            My.Settings.PRINTER1 = AR(0)
            My.Settings.PRINTER2 = AR(1)
            My.Settings.PRINTER3 = AR(2)
            My.Settings.PRINTER4 = AR(3)
            My.Settings.PRINTER5 = AR(4)
        Catch ex As Exception
        End Try
    End Sub

    Public STOPCLOSE As Boolean = False
    Public M_Constr As String = ""
    ''' <summary>
    ''' Refilled from scratch on each PRINTERNAME_INFO call.
    ''' </summary>
    Public PrinterArrayList As New ArrayList
    Private HTS As New Hashtable
    Private MNU_Click As New Hashtable
    Private CompanyWise As String = ""
End Class
