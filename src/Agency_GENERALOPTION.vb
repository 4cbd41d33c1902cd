' Declares the controls of a DevExpress XtraForm settings screen, where options are grouped inside
' panels that pair an input with a button, mostly a check box, combo box or text box, often with a
' caption label. Friend WithEvents lets methods declared with Handles clauses respond to these
' controls' events, and other code in the same assembly can read and set them directly.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BTN_Accounts_Entry_Options As System.Windows.Forms.Button
    Friend WithEvents Panel193 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' These three combo boxes all share the sales-disable prefix and a single button, so that one
    ''' button's handler is where all three values would be read together.
    ''' </summary>
    Friend WithEvents TXT_SALES_DISABLE_OPTIONS_1 As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_SALES_DISABLE_OPTIONS_2 As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_SALES_DISABLE_OPTIONS_3 As System.Windows.Forms.ComboBox
    Friend WithEvents BTN_SALES_DISABLE_OPTIONS As System.Windows.Forms.Button
    Friend WithEvents Panel197 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A TextBox accepts any text, so this credit-days value is not limited to digits by the
    ''' control itself.
    ''' </summary>
    Friend WithEvents TXT_DEFAULT_CREDIT_DAYS As System.Windows.Forms.TextBox
    Friend WithEvents BTN_DEFAULT_CREDIT_DAYS As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Panel198 As System.Windows.Forms.Panel
    Friend WithEvents CMB_DASHBOARD_HIDE As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents BTN_DASHBOARD_HIDE As System.Windows.Forms.Button
    Friend WithEvents Panel199 As System.Windows.Forms.Panel
    Friend WithEvents BTN_ALLOW_WHOLE_SALE_QTY As System.Windows.Forms.Button
    Friend WithEvents CHK_ALLOW_WHOLE_SALE_QTY As System.Windows.Forms.CheckBox
    Friend WithEvents Panel200 As System.Windows.Forms.Panel
    Friend WithEvents CMB_DAYBOOK_ENTRY As System.Windows.Forms.ComboBox
    Friend WithEvents BTN_DAYBOOK_ENTRY As System.Windows.Forms.Button
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Panel201 As System.Windows.Forms.Panel
    Friend WithEvents Panel202 As System.Windows.Forms.Panel
    Friend WithEvents CHK_MANUAL_BILL_WISE As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Despite its TXT_ prefix this field is a ComboBox, paired with the check box above under one
    ''' button.
    ''' </summary>
    Friend WithEvents TXT_MANUAL_BILL_WISE As System.Windows.Forms.ComboBox
    Friend WithEvents BTN_MANUAL_BILL_WISE As System.Windows.Forms.Button
    Friend WithEvents Panel203 As System.Windows.Forms.Panel
    Friend WithEvents CMB_PRODUCT_OPTION As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents BTN_PRODUCT_OPTION As System.Windows.Forms.Button
    Friend WithEvents Panel204 As System.Windows.Forms.Panel
    Friend WithEvents BTN_NOT_ALLOW_NEGATIVE_QUANTITY As System.Windows.Forms.Button
    Friend WithEvents CHK_NOT_ALLOW_NEGATIVE_QUANTITY As System.Windows.Forms.CheckBox
    Friend WithEvents Panel205 As System.Windows.Forms.Panel
    Friend WithEvents BTN_CARD_MACHINE_INTEGERATION As System.Windows.Forms.Button
    Friend WithEvents CHK_CARD_MACHINE_INTEGERATION As System.Windows.Forms.CheckBox
    Friend WithEvents Panel206 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' This group mixes DevExpress editors with WinForms controls, so they expose different
    ''' members; CHK_…2 is a ComboBox and CMB_…2 is a TextBox, so rely on the declared types, not
    ''' the prefixes.
    ''' </summary>
    Friend WithEvents BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2 As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Dim at class level makes this Private, and an ArrayList stores items as Object, so values
    ''' must be cast when read.
    ''' </summary>
    Dim TL As ArrayList
End Class
