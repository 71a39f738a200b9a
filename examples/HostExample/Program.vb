' The host's part: the ERP opens a new waybill (pre-invoice) capture for a transport type.
' Arguments (optional): operation types ("5,1"), series ("'CP'"), transport type (1 road ... 4 rail).
Imports CartaPorte.Classes
Imports CartaPorteCore.General.CLS_Enumeradores

Module Program
    <STAThread>
    Sub Main(args As String())
        System.Windows.Forms.Application.EnableVisualStyles()
        Dim tipo = If(args.Length > 2, CType(CInt(args(2)), eTipoTransporte), eTipoTransporte.Federal)
        Dim result = CLS_PerformOption.PerformFormNuevaPrefactura(If(args.Length > 0, args(0), ""), If(args.Length > 1, args(1), ""), tipo)
        Console.WriteLine("PerformFormNuevaPrefactura: " & result.ToString())
    End Sub
End Module
