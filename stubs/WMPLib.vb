' Stand-in for the Windows Media Player library (WMPLib), a COM player that is not here.
' play() raises MediaError when the file at URL can't be played; otherwise it plays the WAV file
' through System.Media.SoundPlayer off the caller's thread and raises PlayStateChange(1) when it
' has finished.
Imports System.Media
Imports System.Threading

Namespace WMPLib

    Public Class WindowsMediaPlayer
        Public Event MediaError(pMediaObject As Object)
        Public Event PlayStateChange(NewState As Integer)

        Public Property URL As String
        Public ReadOnly Property settings As New PlayerSettings()
        Public ReadOnly Property controls As PlayerControls

        Private sound As SoundPlayer

        Public Sub New()
            controls = New PlayerControls(Me)
        End Sub

        Friend Sub Play()
            Try
                If Not IO.File.Exists(URL) Then Throw New IO.FileNotFoundException(URL)
                sound = New SoundPlayer(URL)
                sound.Load()
            Catch ex As Exception
                RaiseEvent MediaError(URL)
                Exit Sub
            End Try
            Dim playing = sound
            Dim worker As New Thread(
                Sub()
                    Try
                        playing.PlaySync()
                    Catch ex As Exception
                        RaiseEvent MediaError(URL)
                        Exit Sub
                    End Try
                    RaiseEvent PlayStateChange(1)
                End Sub) With {.IsBackground = True}
            worker.Start()
        End Sub

        Public Sub close()
            If sound IsNot Nothing Then sound.Stop()
        End Sub
    End Class

    Public Class PlayerSettings
        Public Property volume As Integer
    End Class

    Public Class PlayerControls
        Private ReadOnly player As WindowsMediaPlayer

        Friend Sub New(player As WindowsMediaPlayer)
            Me.player = player
        End Sub

        Public Sub play()
            player.Play()
        End Sub
    End Class

End Namespace
