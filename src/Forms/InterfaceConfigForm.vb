' Declares the designer-side half of a ribbon form: DevExpress layout items, separators, tab
' pages, check boxes, spin and combo editors, a grid and a SQL connection user control. It also
' declares private fields for one configuration record, two database connection records and an
' assembly-check object. The controls are Friend WithEvents so event handlers can bind to them
' with Handles clauses, and the Partial keyword merges these declarations into a single form class
' at compile time.
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InterfaceConfigForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this field is WithEvents, assigning a new instance to it detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents InterfaseCtrL_SQLDatabaseConnectionXtraUserControl As LORVAVEX.MINETRA.WinForms.CTRL_SQLDatabaseConnectionXtraUserControl
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator5 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator6 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator7 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator4 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents AutoSaveProductsCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfiguracionesXtraTabPage As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A plain WinForms grid among the DevExpress editors, named through the Global-qualified
    ''' System namespace so that the enclosing Forms namespace cannot change how the type name
    ''' resolves.
    ''' </summary>
    Friend WithEvents DataGridView1 As Global.System.Windows.Forms.DataGridView
    Friend WithEvents AutoPrintPreInvoiceCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CachedRpt_Fctrk_CFDsListado1 As LORVAVEX.MINETRA.Satelites.Facturak.CachedRpt_Fctrk_CFDsListado
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VerifyCFDI33SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AutomaticSendToMailNotaCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GenericSQLPagoXtraTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AttempsSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AutomaticSendToMailPagosCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AutomaticSendToPrinterPagosCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditPrepago As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Dim at class level makes these fields Private, and with no initializer each one is Nothing
    ''' until a member assigns it, so any code reading them must allow for Nothing.
    ''' </summary>
    Dim InterfazConfig As CLS_ConfiguracionInfo
    Dim GenericSQLConn As CLS_DatabaseConnectionInfo
    Dim ImportProcessConn As CLS_DatabaseConnectionInfo

    ''' <summary>
    ''' A plain field without WithEvents, so any events this object raises cannot be bound with
    ''' Handles clauses.
    ''' </summary>
    Dim AssemblyName As AssemblyCheckBusiness
End Class
End Namespace
