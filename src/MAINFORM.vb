' Declares part of the main ribbon form: bar button items and a popup menu exposed WithEvents,
' plus public and private fields holding form-wide state.
Imports DevExpress.XtraBars
Imports System.IO


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MAINFORM
  Inherits DevExpress.XtraBars.Ribbon.RibbonForm

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' WithEvents lets handlers that use Handles clauses elsewhere in this partial class attach to
  ''' these items' events.
  ''' </summary>
  Friend WithEvents PR_PRODUCT_MOVENT_ANALYSIS As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents AC_TRIAL_BALANCE_SUMMARY As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents AC_TRIAL_BALANCE_DETAILED As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents Pop_Trialbalance As DevExpress.XtraBars.PopupMenu
  Friend WithEvents SI_SALES_DAYPROFITSUMMARY As DevExpress.XtraBars.BarButtonItem

  Public Preview_TAB_BILLLID As Integer
  Public AccountDetails As String
  Private PATH As String
  Private MENU_HLIST As Hashtable
  Public Can_Vas_Date As String
  Public Can_Vas_AmC_Period As Integer
  Public ServerDate As DateTime
End Class
