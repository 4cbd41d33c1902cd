' Sets up the main ribbon form at startup and holds state shared with the rest of the form: skin
' handling, general settings, the user list and printer names. The constructor registers skins
' before InitializeComponent builds the controls, then binds the skin gallery. Load reapplies the
' skin saved in skin.telvirix, which the gallery click handler rewrites. LOADSETTINGS fills four
' parallel hashtables keyed by the Description column of General_Settings, then adds extra keys
' from a tilde-separated file to the first table only. PRINTERNAME_INFO lists the installed
' printers and copies up to five saved names into My.Settings, and swallowed file errors leave
' defaults in place.
Imports System.Drawing.Printing
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraDataLayout
Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private WithEvents ribbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar

    Public AYear As String = ""
    Public EnterPrice As Integer = 0
    Public ValidDate As String = ""

    Public PreviewTABOBject As PrintPreviewDialog = New PrintPreviewDialog()
    Public TAMIL As Hashtable = New Hashtable()
    Public ENGLISH As Hashtable = New Hashtable()
    Public ArrWordList As Hashtable = New Hashtable()
    Public tArrWordList As Hashtable = New Hashtable()
    Public MVNo As String = "" 'VoucherNumberFromVouchers
    Public PurchaseList As ArrayList = New ArrayList()
    Public SalesList As ArrayList = New ArrayList()
    Public InventoryList As ArrayList = New ArrayList()
    Public ProductionList As ArrayList = New ArrayList()
    Public CashList As ArrayList = New ArrayList()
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
    ''' Read by PRINTERNAME_INFO; the path is resolved once, when the form is constructed, relative
    ''' to the executable's folder.
    ''' </summary>
    Private PRINTER_PATH As String = Application.StartupPath + "\PRINTER_NAME.TXT"
    Public GENERAL_OPTIONS_1 As Hashtable = New Hashtable()
    Public GENERAL_OPTIONS_2 As Hashtable = New Hashtable()
    Public GENERAL_OPTIONS_3 As Hashtable = New Hashtable()
    Public GENERAL_OPTIONS_4 As Hashtable = New Hashtable()
    Public topsearch As Integer = 40
    Public Company_Prefix As String = ""
    Public Address As String = ""
    Public City As String = ""
    Public Licence As String = ""
    Public UList As ArrayList = New ArrayList()

    Public Sub LoadUser()
        Dim DT As DataTable
        UList.Clear()
        ' Each entry is one string of the form id~name~type, so ID 7 becomes "7~name~type". ADMIN
        ' users are left out, and the list is cleared first so repeat calls don't duplicate
        ' entries.
        DT = Get_Datatable("SELECT CONVERT(NVARCHAR(20),ID)+'~'+NAME+'~'+Usertype FROM MASTER_USER WHERE USERTYPE<>'ADMIN'")
        For i = 0 To DT.Rows.Count - 1
            UList.Add(DT.Rows(i)(0))
        Next
    End Sub
    Public Sub New()
        ' Skins are registered and the default style is set before InitializeComponent, so the
        ' controls are created with skin support already enabled. The gallery needs SK_SKINS,
        ' which exists only after InitializeComponent.
        InitSkins()
        InitializeComponent()
        InitSkinGallery()
    End Sub

    ''The skin defines the user interface appearance. Call the method to initialize skin support.
    Public Sub InitSkins()
        SkinManager.EnableFormSkins()
        BonusSkins.Register()
        UserLookAndFeel.Default.SetSkinStyle("DevExpress Style")
    End Sub

    Private Sub InitSkinGallery()
        SkinHelper.InitSkinGallery(Me.SK_SKINS, True)
    End Sub

    Public Sub LOADSETTINGS()
        Update_Database()
        GENERAL_OPTIONS_1.Clear()
        GENERAL_OPTIONS_2.Clear()
        GENERAL_OPTIONS_3.Clear()
        GENERAL_OPTIONS_4.Clear()
        Dim dt As New DataTable

        ' isNull turns NULL values into empty strings, so no key maps to DBNull. Hashtable.Add
        ' throws on a repeated key and this loop has no Try, so each Description must be unique.
        dt = Get_Datatable("SELECT Description ,isNull(Value1,'') AS Value1,isNull(Value2,'') AS Value2,isNull(Value3,'') AS Value3,isNull(Value4,'') AS Value4  FROM General_Settings")
        For i = 0 To dt.Rows.Count - 1
            GENERAL_OPTIONS_1.Add(dt.Rows(i)(0), dt.Rows(i)(1))
            GENERAL_OPTIONS_2.Add(dt.Rows(i)(0), dt.Rows(i)(2))
            GENERAL_OPTIONS_3.Add(dt.Rows(i)(0), dt.Rows(i)(3))
            GENERAL_OPTIONS_4.Add(dt.Rows(i)(0), dt.Rows(i)(4))
        Next

        Dim str As String = ""
        Try


            ' If the file is missing or unreadable, the error is swallowed and str stays empty. An
            ' empty string splits into one entry without a comma, so nothing is added.
            Dim strreader As New StreamReader(Application.StartupPath & "\zgeneraloption.telvirix")

            str = strreader.ReadToEnd.ToString
            strreader.Close()
        Catch ex As Exception

        End Try

        Try

            Dim sts() As String = str.Split("~"c)
            ' A key already loaded from the database or the file keeps its earlier value, and the
            ' loop goes on with the entries after it.
            For l = 0 To sts.Length - 1
                ' Entries without a comma are skipped, and only the first two comma-separated
                ' parts are used. For example, "A,1~B,2,9" adds A as "1" and B as "2", both to
                ' GENERAL_OPTIONS_1 only.
                If sts(l).Contains(",") Then
                    Dim stw() As String = sts(l).Split(","c)
                    If Not GENERAL_OPTIONS_1.ContainsKey(stw(0)) Then GENERAL_OPTIONS_1.Add(stw(0), stw(1))
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MAINFORM_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' Closing is refused while the logout item is visible, so the form can only close after
        ' that item has been hidden.
        If Menu_Logout.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
            e.Cancel = True
            MsgBox("Please Logout", MsgBoxStyle.OkOnly, Title:="Logout")
        End If

    End Sub

    Private Sub MAINFORM_LOAD(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' A missing or unreadable skin file is ignored, which leaves the "DevExpress Style"
            ' set in InitSkins.
            Dim PATH As String = Application.StartupPath & "\skin.telvirix"
            Dim dtrd As New StreamReader(PATH)
            Dim dsf As String = dtrd.ReadToEnd()
            UserLookAndFeel.Default.SetSkinStyle(dsf)
            dtrd.Close()
        Catch ex As Exception

        End Try

        Licence = "Licence"
        ' This PATH is not the local declared inside the Try above, because that local's scope
        ' ended with the block.
        PATH = Application.StartupPath & "\temp"
        Call ENG2TAM()
        Call ReportQueries()
        Call PRINTERNAME_INFO()
        Call LOGOUTDETAILS()
    End Sub

    Private Sub SK_SKINS_GalleryItemClick(sender As System.Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles SK_SKINS.GalleryItemClick
        Dim skin As String = e.Item.Caption
        Try
            Dim PATH As String = Application.StartupPath & "\skin.telvirix"
            ' False overwrites the file, so it only ever holds the last clicked skin caption,
            ' which MAINFORM_LOAD reads back on the next start.
            Dim dtrd As New StreamWriter(PATH, False)
            dtrd.Write(skin)
            dtrd.Close()
        Catch ex As Exception

        End Try

    End Sub

    Public STOPCLOSE As Boolean = False
    Public M_Constr As String = ""


    Public Sub PRINTERNAME_INFO()

        Me.PrinterArrayList.Clear()
        ' PrinterArrayList is rebuilt from scratch on each call, so it reflects the printers
        ' installed at that moment.
        For i = 0 To PrinterSettings.InstalledPrinters.Count - 1
            Me.PrinterArrayList.Add(PrinterSettings.InstalledPrinters(i))
        Next

        Try
            Dim printers() As String
            Dim printer_Reader As New StreamReader(PRINTER_PATH)
            Dim Contents As String = printer_Reader.ReadToEnd()
            printer_Reader.Close()
            ' The file holds comma-separated names in PRINTER1 to PRINTER5 order. With fewer than
            ' five, such as "P1,P2", PRINTER1 and PRINTER2 are set, then the read of printers(2)
            ' throws and is caught. PRINTER3 to PRINTER5 keep their previous values.
            printers = Contents.Split(","c)
            My.Settings.PRINTER1 = printers(0)
            My.Settings.PRINTER2 = printers(1)
            My.Settings.PRINTER3 = printers(2)
            My.Settings.PRINTER4 = printers(3)
            My.Settings.PRINTER5 = printers(4)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' It is declared after its first use in the source, but as a field initializer it is created
    ''' before the constructor body runs, so PRINTERNAME_INFO never sees it as Nothing.
    ''' </summary>
    Public PrinterArrayList As ArrayList = New ArrayList()

#Region " Purchase "

    Dim HTS As Hashtable = New Hashtable()
    Dim MNU_Click As Hashtable = New Hashtable()
    'vARIABLES DECLARATION

    Private CompanyWise As String = ""
    Dim ATS As ArrayList = New ArrayList()

#End Region


End Class
