Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WinSvrAlerterConfigrator.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property control_play_blue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("control_play_blue"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property control_stop_blue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("control_stop_blue"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exit_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrench() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrench"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
