' Stand-in for My.Computer.Audio under Mono. Mono's SoundPlayer, when ALSA finds no sound card (as
' on this machine), never returns from a WaitToComplete play, so the program would hang at its
' reminder sound (Form38, Form50). Where no sound device exists the sound is skipped; elsewhere
' the call goes to the VB runtime with "\" turned into "/". The calls in the code stay as they are.
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly _audio As New DeviceAudio

        Public Shadows ReadOnly Property Audio As DeviceAudio
            Get
                Return _audio
            End Get
        End Property
    End Class

    Friend Class DeviceAudio

        Public Sub Play(location As String, playMode As AudioPlayMode)
            If Environment.OSVersion.Platform = PlatformID.Unix AndAlso Not IO.Directory.Exists("/dev/snd") Then Return
            Call New Microsoft.VisualBasic.Devices.Audio().Play(location.Replace("\", "/"), playMode)
        End Sub
    End Class
End Namespace
