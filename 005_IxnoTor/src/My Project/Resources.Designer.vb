Option Strict On
Option Explicit On

Namespace My.Resources

    ' The program's resources (Resources.resx): the printer picture on the main form.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("IxnoTor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property impressora() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("impressora"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
