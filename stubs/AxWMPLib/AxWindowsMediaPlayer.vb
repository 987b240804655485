' Stand-in for the Windows Media Player control (a device): keeps its URL and plays nothing.
Imports System.ComponentModel

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>The media file or address to play; kept as given, nothing is played.</summary>
        <DefaultValue("")> Public Property URL As String = ""

        ''' <summary>The designer's saved settings of the player; kept as given.</summary>
        <Browsable(False)> Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
