' Declares the controls and working fields of a DevExpress XtraForm as one part of a partial
' class. Its child controls are PanelControl fields, each followed by one SimpleButton. Every
' control is declared WithEvents, so handlers in the class can attach to it with Handles clauses.
' Each field is Nothing until the control is created and assigned, so no handler or method may
' touch one before then.
Imports System.Data.SqlClient
Imports System
Imports System.Threading
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid
Imports Newtonsoft.Json
Imports CarlosAg.ExcelXmlWriter
Imports System.Net.NetworkInformation
Imports System.IO.Ports
Imports QRCoder
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Panels and buttons come in pairs, the panel first and its button second. When adding or
    ''' removing a button, keep its panel next to it.
    ''' </summary>
    Friend WithEvents PanelControl28 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents C_Y_DeliveryInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl16 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents C_U_Salesman As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl22 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F12_Hold As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl24 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F11_PointsDiscount As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl23 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F10_Coupen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl21 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F9_Wallet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl20 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F8_Sales_return As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl19 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F7_Cheque As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl18 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F6_UPI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl17 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F5_ProductSearch As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Unlike its PanelControlNN neighbours, this panel takes its name from F4_Credit, so look it
    ''' up by this name.
    ''' </summary>
    Friend WithEvents P_F4_Credit As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F4_Credit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl15 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F3_Card As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl14 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F2_Cash As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents F1_Customer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl32 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Dim at class level makes these fields Private. DT and BFont start as Nothing and DateValue
    ''' as the default Date, so each must be assigned before it is read.
    ''' </summary>
    Dim DT As DataTable
    Dim DateValue As Date
    Dim BFont As Drawing.Font

End Class
