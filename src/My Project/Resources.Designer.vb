Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' Zugriff auf die Ressourcen des Programms (Resources.resx)
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BraveDor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' Logo im Info-Fenster
        ''' </summary>
        Friend ReadOnly Property Logo_RMA_Renronor() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo_RMA_Renronor"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Vorgabe der Gerätekonfiguration MOTE_GER.CFG
        ''' </summary>
        Friend ReadOnly Property MOTE_GER() As Byte()
            Get
                Return CType(ResourceManager.GetObject("MOTE_GER"), Byte())
            End Get
        End Property
    End Module
End Namespace
