' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer), which
' can't run here. It keeps what it is given and plays nothing.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State
        Public Property URL As String
        Public ReadOnly Property settings As New PlayerSettings
        Public ReadOnly Property Ctlcontrols As New PlayerControls

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Class PlayerSettings
            Public Property volume As Integer
        End Class

        Public Class PlayerControls
            Public Property Stopped As Boolean

            Public Sub [stop]()
                Stopped = True
            End Sub
        End Class
    End Class
End Namespace
