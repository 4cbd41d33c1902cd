' Declares the controls of a DevExpress ribbon form (buttons, ribbon pages and groups, a popup
' menu and static items) plus values stored on the form instance. Declaring the controls
' WithEvents lets handlers elsewhere in the partial class attach with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning a WithEvents field unhooks Handles-bound handlers from the old item and hooks
    ''' them to the new one.
    ''' </summary>
    Friend WithEvents RT_KOT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FO_FOSettlement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RT_TABLE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBN_RESTAURENT As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RPG_RESTAURANT As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RT_KOT_PRODUCT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents QI_PRODUCT_MASTER As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents QI_STOCK_STATEMENT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBN_QINVENTORY As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RPG_INVENTORY As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents appSalesorder As DevExpress.XtraBars.PopupMenu
    Friend WithEvents SI_SALES_ORDER_SUMMARYS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_ORDER_PENDING As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarStaticItem shows text but cannot be clicked like a button.
    ''' </summary>
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem5 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem6 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem20 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Until assigned, this is 0 and the strings are Nothing.
    ''' </summary>
    Public Preview_TAB_BILLLID As Integer
    Public AccountDetails As String
    Private PATH As String
    ''' <summary>
    ''' Keys and values are Object, so reads need casts, and a missing key returns Nothing instead
    ''' of throwing.
    ''' </summary>
    Private MENU_HLIST As Hashtable
    Public Property CollapseMinimizedRibbon As Boolean
    Public Can_Vas_Date As String
    Public Can_Vas_AmC_Period As Integer
    ''' <summary>
    ''' As a value type, this starts at DateTime.MinValue, never Nothing.
    ''' </summary>
    Public ServerDate As DateTime

End Class
