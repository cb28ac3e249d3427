' Stand-in for the Windows Media Player 6.4 ActiveX control (msdxm.ocx, wrapped as
' AxMediaPlayer.AxMediaPlayer and MediaPlayer.MPDisplaySizeConstants), which cannot be had here:
' there is no COM, and Mono's AxHost refuses to be created. It is a plain label that shows the
' name of the file it is given and plays nothing.
Imports System.Windows.Forms

Namespace AxMediaPlayer

    Public Class AxMediaPlayer
        Inherits Label

        ' The form that holds the player and the player's saved state (AxHost's members); kept only.
        Public Property ContainingControl As ContainerControl
        Public Property OcxState As AxHost.State
        Public Property AutoStart As Boolean
        Public Property DisplaySize As Global.MediaPlayer.MPDisplaySizeConstants

        Public Sub New()
            TextAlign = Drawing.ContentAlignment.MiddleCenter
        End Sub

        Public Property FileName() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Sub [Stop]()
        End Sub

    End Class

End Namespace

Namespace MediaPlayer

    Public Enum MPDisplaySizeConstants
        mpDefaultSize = 0
    End Enum

End Namespace
