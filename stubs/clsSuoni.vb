' Stand-in for clsSuoni of LibIvana, the outside library that plays the program's sounds, which
' can't be had here. It hands the work to System.Media.SoundPlayer, with the program's Windows
' paths (suoni\si.wav) turned to this machine's separator.
Namespace LibIvana

    Public Class clsSuoni

        Private Lettore As New System.Media.SoundPlayer()

        ''' <summary>
        ''' The wav file that Play plays.
        ''' </summary>
        Public Property FileName As String

        ''' <summary>
        ''' Plays FileName without blocking the window.
        ''' </summary>
        Public Sub Play()
            Lettore.SoundLocation = FileName.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Lettore.Play()
        End Sub

        ''' <summary>
        ''' Stops what this player is playing.
        ''' </summary>
        Public Sub Stoppa()
            Lettore.Stop()
        End Sub

    End Class

End Namespace
