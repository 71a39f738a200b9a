' The program's own resources (My.Resources): the two images CartaPorteImportForm shows in its
' check columns. Both are blank placeholders in Resources.resx.
Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("CartaPorte.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Check_Icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Check_Icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Delete_Icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Delete_Icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
