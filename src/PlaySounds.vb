''' <summary>
''' Plays a sound file either through the winmm PlaySound call, which reports success, or through
''' the framework audio player, which reports nothing.
''' </summary>
Public Class PlaySounds

    Private Const SND_FILENAME = &H20000

    Private Declare Auto Function PlaySound Lib "winmm.dll" ( _
      ByVal lpszSoundName As String, _
      ByVal hModule As Integer, _
      ByVal dwFlags As Integer _
    ) As Integer

    Public Shared Function PlayWav(ByVal fileFullPath As String) As Boolean
        Dim lRes As Integer = 0

        Try
            lRes = PlaySound(fileFullPath, 0, SND_FILENAME)
        Catch

        End Try

        ' If the call throws, lRes stays 0, so False is returned.
        Return (lRes <> 0)
    End Function

    Public Shared Sub PlaySound(ByVal fileFullPath As String)
        Try
            My.Computer.Audio.Play(fileFullPath)
        Catch ex As Exception

        End Try
    End Sub
End Class
