Namespace Forms
Partial Class InterfaceConfigForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents SmallImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents SaveBarLargeButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GeneralRibbonPage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents PrincipalRibbonPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GeneralXtraTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GeneralXtraTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GenericSQLXtraTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents InterfaseTypeComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents InterfaseTypeLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DefaultMailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AutomaticSendToMailFacturaCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AutoSaveClientsCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AutoStartCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TempDirectoryButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents OutputDirectoryButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents InputDirectoryButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents AutomaticSendToPrinterFacturaCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SucursalPrefixTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AutomaticSendToPrinterNotaCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SucursalPrefixLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents InputDirectoryLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OutputDirectoryLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TempDirectoryLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DefaultMailLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumberOfCopiesNotasSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents NumberOfCopiesFacturaSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PrinterNameNotasTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrinterNameFacturaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrinterNameFacturaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrinterNameNotasLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumberOfCopiesFacturaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumberOfCopiesNotasLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ValidateDatabaseSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CreateDatabaseSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents FeedBackProcessSimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FeedBackProcessComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ImportProcessConfigSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportProcessComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ImportProcessLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FeedBackProcessLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents InstructionsLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
