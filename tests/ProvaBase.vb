''' <summary>
''' The settings that ModuloBase follows: sounds, lettering style and cursor.
''' </summary>
Public Class ProvaBase

    <Fact>
    Public Sub SuonoSiSuonaIlFileDelleImpostazioniSoloConSuoniRinforzo()
        ' A named pipe tells when the sound player opens it: a writer's open waits for a reader.
        ' The setting names it as the shipped defaults do, relative and with a backslash.
        Dim Nome As String = Guid.NewGuid().ToString("N") & ".wav"
        Dim Tubo As String = IO.Path.Combine(IO.Directory.CreateDirectory("suoni").FullName, Nome)
        Process.Start("mkfifo", Tubo).WaitForExit()
        Dim Scrittore As Process = Process.Start("sh", "-c "": > " & Tubo & """")
        Programma.MySettings.Default.SuoniRinforzoSi = "suoni\" & Nome
        Try
            Programma.MySettings.Default.SuoniRinforzo = False
            SuonoSi()
            Assert.False(Scrittore.WaitForExit(1000))

            Programma.MySettings.Default.SuoniRinforzo = True
            SuonoSi()
            Assert.True(Scrittore.WaitForExit(10000))
        Finally
            If Not Scrittore.HasExited Then Scrittore.Kill()
            Programma.MySettings.Default.SuoniRinforzoSi = "suoni\si.wav"
            IO.File.Delete(Tubo)
        End Try
    End Sub

    <Theory, InlineData(0, "Verdana", 20), InlineData(1, "CDW_maiuscolo", 18), InlineData(2, "CDW_corsivo", 24)>
    Public Sub IlTestoSegueLoStileDiScrittura(ByVal Stile As Integer, ByVal Famiglia As String, ByVal Dimensione As Single)
        Programma.MySettings.Default.MinuscoloMaiuscoloCorsivo = Stile
        Dim Es As FormEs01 = Apri(4)
        Assert.Equal(Famiglia, Es.LabelConsegna.Font.OriginalFontName)
        Assert.Equal(Dimensione, Es.LabelConsegna.Font.Size)
        Es.Close()
        Programma.MySettings.Default.MinuscoloMaiuscoloCorsivo = 0
    End Sub

    <Theory, InlineData(False), InlineData(True)>
    Public Sub IlCursorePersonalizzato(ByVal Acceso As Boolean)
        Programma.MySettings.Default.UtilizzaCursorePersonalizzato = Acceso
        Dim Es As FormEs01 = Apri(4)
        Assert.Equal(Acceso, Es.Cursor IsNot Cursors.Default)
        Assert.Equal(Acceso, Es.Controls(0).Cursor IsNot Cursors.Default)
        Es.Close()
        Programma.MySettings.Default.UtilizzaCursorePersonalizzato = False
    End Sub

End Class
