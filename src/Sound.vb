Imports System.IO


Public Class Sound
    Sub StartRecording()

        ' Later commands reach the device only through the alias recsound, so this open must run
        ' before record, save or close.
        mcisendstring("open new Type waveaudio Alias recsound", "", 0, 0)
        mcisendstring("record recsound", "", 0, 0)
    End Sub


    'save the recording
    Sub StopSave(ByVal address As String)
        Try
            ' address is quoted, so a path with spaces stays one argument.
            If mcisendstring("save recsound """ & address & """", "", 0, 0) <> 0 Then Throw New IOException("The recording could not be saved to " & address)
        Catch ex As Exception
            ' The recording stays open for another StopSave or a cancel.
            Throw
        End Try
        ' Runs once the save succeeded, releasing the alias so StartRecording can open it again.
        mcisendstring("close recsound", "", 0, 0)
        My.Computer.Audio.Stop()


    End Sub
    Sub cancel()
        mcisendstring("close recsound", "", 0, 0)
        My.Computer.Audio.Stop()
    End Sub
    Sub Play(ByVal address As String)
        My.Computer.Audio.Play(address, Microsoft.VisualBasic.AudioPlayMode.Background)
    End Sub
    Public Declare Function mcisendstring Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, _
       ByVal lpstrReturnString As String, _
       ByVal uReturnLength As Integer, _
       ByVal hwndCallback As Integer) As Integer
End Class
