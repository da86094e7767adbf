Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The program's resources (Resources.resx): the report window's icon.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("GasenJidoTyouryoku.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property icon() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("icon"), System.Drawing.Icon)
            End Get
        End Property

    End Module

End Namespace
