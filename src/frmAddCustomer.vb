' Declares a DevExpress XtraForm: public fields a caller can set before showing the form, a
' constructor that builds the controls, a Dispose override that releases the designer's component
' container, and WithEvents fields for every tab page, panel, label, editor and button. The form
' has two TabNavigationPage fields, Account and Salary, inside TabPane1. OK_Button and
' Cancel_Button are the form's action buttons. Because each control field is WithEvents, any
' Handles clause naming a control is bound when that field is assigned.
Imports DevExpress.XtraBars

Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Net.Mail
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These public fields can be set between construction and showing the form. Until a caller
    ''' sets them, the strings are empty and the integers are zero.
    ''' </summary>
    Public Groupinfo As String = ""
    Public ID As Integer = 0
    Public AccountType As Integer = 0

    Public Root As String = ""
    ''' <summary>
    ''' This field is private and starts empty, so only code inside this class can give it a value.
    ''' </summary>
    Private COMPANY_WISE_ACCOUNT_TYPE As String = ""

    ''' <summary>
    ''' InitializeComponent must run before any code touches the control fields, because until then
    ''' every one of them is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base XtraForm cleanup still runs, even if disposing the
        ' component container throws.
        Try
            ' The container is released only on explicit disposal (disposing True), not on a
            ' finalizer pass. The IsNot Nothing check covers a form whose container was never
            ' created.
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
    ''' Assigning a new control to any of these WithEvents fields moves its Handles-bound event
    ''' handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents TabPane1 As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents Account As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Phone1txt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel5 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Parenttxt is a ComboBoxEdit, not a TextEdit, so its value is picked from the control's item
    ''' list.
    ''' </summary>
    Friend WithEvents Parenttxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Shortnametxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Fullnametxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Salary As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' joindate, releavedate, TMarriagedate and TBirthdate are DateEdit controls, so each holds a
    ''' date value rather than free text.
    ''' </summary>
    Friend WithEvents joindate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents regularbata As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' basicsalary and regularbata are plain TextEdit controls, so their amounts arrive as strings
    ''' and must be parsed before any arithmetic.
    ''' </summary>
    Friend WithEvents basicsalary As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents releavedate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' job1 to job4 are TimeEdit controls, each holding a time-of-day value.
    ''' </summary>
    Friend WithEvents job4 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents job3 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents job2 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents job1 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TMarriagedate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TBirthdate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Phone2txt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel15 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanNotxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel14 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents AadharNotxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Emailidtxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Banktxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Registnotxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel9 As DevExpress.XtraEditors.PanelControl

End Class
