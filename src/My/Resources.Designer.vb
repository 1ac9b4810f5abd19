Option Strict On
Option Explicit On

Namespace My.Resources

    ' The program's images, from Resources.resx beside this file.
    Friend Module Resources

        Friend ReadOnly Property logo() As Global.System.Drawing.Bitmap
            Get
                Dim Manager As New Global.System.Resources.ResourceManager("Windowsapplication1.Resources", GetType(Resources).Assembly)
                Return CType(Manager.GetObject("logo"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
