' Sound records, saves and cancels through the MCI stand-in in stubs/winmm, and plays through
' Mono's ALSA sound.
Public Class SoundTests

    Private Shared Function Temp(name As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), name)
    End Function

    ' Records for at least ms milliseconds to path, and gives the samples of the WAV file saved there.
    Private Shared Function Record(path As String, ms As Integer) As Integer
        Dim s As New Sound()
        s.StartRecording()
        Threading.Thread.Sleep(ms)
        s.StopSave(path)
        Dim wav As Byte() = IO.File.ReadAllBytes(path)
        Assert.Equal("RIFFWAVEfmt ", Text.Encoding.ASCII.GetString(wav, 0, 4) & Text.Encoding.ASCII.GetString(wav, 8, 8))
        Return BitConverter.ToInt32(wav, 40)
    End Function

    <Fact>
    Sub StopSaveWritesAWavAsLongAsTheRecording()
        Dim shorter As Integer = Record(Temp("shorter.wav"), 200)
        Dim longer As Integer = Record(Temp("longer.wav"), 600)
        Assert.InRange(shorter, 2205, 2205 + 5512)
        Assert.InRange(longer, 6615, 6615 + 5512)

        ' A save that fails throws, and keeps the recording for a save elsewhere; a path may hold spaces.
        Dim s As New Sound()
        s.StartRecording()
        Assert.Throws(Of IO.IOException)(Sub() s.StopSave(Temp("no such folder/take.wav")))
        s.StopSave(Temp("kept take.wav"))
        Assert.True(IO.File.Exists(Temp("kept take.wav")))
    End Sub

    <Fact>
    Sub CancelReleasesTheAliasForANewRecording()
        Dim s As New Sound()
        s.StartRecording()
        s.cancel()
        Assert.NotEqual(0, Sound.mcisendstring("record recsound", "", 0, 0))
        Assert.InRange(Record(Temp("again.wav"), 100), 1102, 1102 + 5512)
    End Sub

    <Fact>
    Sub PlaySendsTheSamplesToAlsa()
        Dim conf As String = Temp("alsa-to-file.conf"), out As String = Temp("alsa-out.raw")
        IO.File.WriteAllText(conf, "pcm.!default { type file; slave.pcm ""null""; file """ & out & """; format ""raw"" }")
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", "/usr/share/alsa/alsa.conf:" & conf)
        IO.File.Delete(out)
        Dim wav As String = Temp("played.wav"), samples As Integer = Record(wav, 1000)

        Call New Sound().Play(wav)
        ' ALSA's file plugin holds back the last buffer, half a second here, until the device closes.
        Dim waited As Stopwatch = Stopwatch.StartNew()
        While (Not IO.File.Exists(out) OrElse New IO.FileInfo(out).Length = 0) AndAlso waited.ElapsedMilliseconds < 5000
            Threading.Thread.Sleep(100)
        End While
        Threading.Thread.Sleep(300)
        Assert.InRange(New IO.FileInfo(out).Length, samples - 6000, samples)
    End Sub
End Class
