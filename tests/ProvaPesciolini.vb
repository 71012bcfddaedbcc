''' <summary>
''' The answers that ModuloPesciolini's problems expect.
''' </summary>
Public Class ProvaPesciolini

    ''' <summary>
    ''' Each word's index equals its value, so Array.IndexOf turns a count word back into its
    ''' number; a word not listed gives -1.
    ''' </summary>
    Private Shared ReadOnly Numeri() As String = {"zero", "uno", "due", "tre", "quattro", "cinque", "sei", "sette", "otto", "nove", "dieci"}

    <Fact>
    Public Sub InNumeroMaggioreVinceIlColoreConPiuPesci()
        Dim Es As FormEs01 = Programma.MyProject.Forms.FormEs01
        ' Pesciolini2 draws a problem at random, so the loop redraws until it gets the
        ' larger-count question whose Button5 reads PESCI.
        For Tentativo As Integer = 1 To 5000
            Pesciolini2()
            If Es.LabelConsegna.Text.Contains("Quali sono in numero maggiore?") AndAlso Es.Button5.Text = "PESCI" Then
                Dim Conti = Text.RegularExpressions.Regex.Match(Es.LabelConsegna.Text, "ci sono (\w+) pesci \w+ e (\w+) pesci")
                Dim Primo As Integer = Array.IndexOf(Numeri, Conti.Groups(1).Value)
                Dim Secondo As Integer = Array.IndexOf(Numeri, Conti.Groups(2).Value)
                ' The expected answer is 1 when the first-named colour has more fish, else 2;
                ' "sette ... e quattro" gives 1.
                Assert.Equal(If(Primo > Secondo, 1, 2), NumeroEsatto)
                Es.Dispose()
                Exit Sub
            End If
        Next
        Assert.Fail("No problem 37 asking for the larger count was drawn.")
    End Sub

    <Fact>
    Public Sub IlTerzoInsiemeHaIProblemiDa61a90()
        ' Problems 61 to 90 all ask for a number; of 1 to 30 only three do.
        Programma.MySettings.Default.SuoniRinforzo = False
        Dim Es As FormEs01 = Apri(3)
        For Problema As Integer = 1 To 20
            ' Each right answer draws the next problem, so every round checks a fresh draw.
            Assert.Same(Es.PanelNumero, PannelloVisibile(Es))
            Es.TextBoxNumero.Text = CStr(NumeroEsatto)
            Es.ButtonConferma.PerformClick()
        Next
        Es.Close()
    End Sub

End Class
