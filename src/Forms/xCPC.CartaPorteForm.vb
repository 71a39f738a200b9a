Imports DevExpress.XtraLayout

Namespace Forms
Partial Public Class CartaPorteForm
    Inherits NASA.CONSOFT.WinForms.eBookGeneralRibbonForm

End Class
End Namespace
