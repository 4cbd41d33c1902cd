Partial Class frmAddCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Creditlimittxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StateTxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PINTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityTxt As LanvaTec.Tamiltxt
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Address2Txt As LanvaTec.Tamiltxt
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Address1Txt As LanvaTec.Tamiltxt
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PDescription As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Description As LanvaTec.Tamiltxt
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PCDescription As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Status As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TComPerson As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TCommission As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TPRICETYPE As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TDueDays As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Countrytxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LAcctype As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TCategory As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
End Class
