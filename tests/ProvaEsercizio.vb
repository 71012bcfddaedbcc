''' <summary>
''' Checks that FormEs01 moves on only after the exact answer, both on the typed-number panel and on
''' the two- and three-button panels. Each test opens a set with Apri, uses Raggiungi to answer
''' right until the wanted panel shows, then gives wrong answers before the right one.
''' NuovoProblemaDopo tells a new problem from an old one because a right answer rewrites
''' LabelConsegna.
''' </summary>
Public Class ProvaEsercizio

    Public Sub New()
        ' Many answers are given on the way to a problem of the wanted kind: no sound for them.
        Programma.MySettings.Default.SuoniRinforzo = False
    End Sub

    ''' <summary>
    ''' Blanks the problem text, answers, and tells whether a new problem was written.
    ''' </summary>
    Private Function NuovoProblemaDopo(ByVal Es As FormEs01, ByVal Risposta As Action) As Boolean
        ' Blanking first makes a rewrite visible even when the new problem's text matches the old
        ' one.
        Es.LabelConsegna.Text = ""
        Risposta()
        Return Es.LabelConsegna.Text <> ""
    End Function

    <Fact>
    Public Sub RispostaScritta()
        Dim Es As FormEs01 = Apri(1)
        Raggiungi(Es, Es.PanelNumero)
        Assert.Matches("\b(due|tre|quattro|cinque|sei|sette|otto|nove|dieci)\b", Es.LabelConsegna.Text)
        Assert.DoesNotMatch("\d", Es.LabelConsegna.Text)

        Dim Giusta As Integer = NumeroEsatto
        ' Val reads "" as 0, and reads Giusta & ".5" (say 4.5) as 4.5, which Rispondi compares as
        ' a Double and so does not match 4.
        For Each Testo As String In {"", CStr(Giusta + 1), Giusta & ".5"}
            Es.TextBoxNumero.Text = Testo
            Assert.False(NuovoProblemaDopo(Es, AddressOf Es.ButtonConferma.PerformClick), Testo)
            ' A wrong answer must leave the same problem for another try.
            Assert.Equal(Giusta, NumeroEsatto)
        Next
        Es.TextBoxNumero.Text = CStr(Giusta)
        Assert.True(NuovoProblemaDopo(Es, AddressOf Es.ButtonConferma.PerformClick))
        Es.Close()
    End Sub

    <Theory, InlineData(2), InlineData(3)>
    Public Sub RispostaConIPulsanti(ByVal Quanti As Integer)
        Dim Es As FormEs01 = Apri(2)
        Dim Pannello As Panel = If(Quanti = 2, Es.PanelDuePulsanti, Es.PanelTrePulsanti)
        Raggiungi(Es, Pannello)
        Dim Pulsanti() As Button = PulsantiDi(Es, Pannello)
        Assert.Equal(Quanti, Pulsanti.Length)

        Dim Giusta As Integer = NumeroEsatto
        For Risposta As Integer = 1 To Quanti
            ' Buttons answer 1, 2, 3 in order, so button Risposta - 1 gives answer Risposta; with
            ' Giusta = 2 of 3, buttons 1 and 3 are tried.
            If Risposta <> Giusta Then Assert.False(NuovoProblemaDopo(Es, AddressOf Pulsanti(Risposta - 1).PerformClick))
        Next
        Assert.True(NuovoProblemaDopo(Es, AddressOf Pulsanti(Giusta - 1).PerformClick))
        Es.Close()
    End Sub

End Class
