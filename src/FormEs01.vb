Public Class FormEs01

    Private Sub FormEs01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImpostaForm(Me)

        ' The problem text follows the lettering-style setting; the answer controls inherit
        ' their panel's font.
        LabelConsegna.Font = CreaFont(20)
        PanelNumero.Font = FontDaUtilizzare
        PanelDuePulsanti.Font = FontDaUtilizzare
        PanelTrePulsanti.Font = FontDaUtilizzare

        NuovoEsercizio()
    End Sub

    ''' <summary>
    ''' Hides the three answer panels, then asks the module for a problem of the set that
    ''' TipoEsercizio names. The problem shows the one panel it needs.
    ''' </summary>
    Private Sub NuovoEsercizio()
        PanelNumero.Visible = False
        PanelDuePulsanti.Visible = False
        PanelTrePulsanti.Visible = False

        Select Case TipoEsercizio
            Case 1 : Pesciolini1()
            Case 2 : Pesciolini2()
            Case 3 : Pesciolini3()
            Case 4 : Pesciolini4()
        End Select
    End Sub

    ''' <summary>
    ''' A right answer plays SuonoSi and brings a new problem; a wrong one plays SuonoNo and
    ''' leaves the same problem for another try.
    ''' </summary>
    Private Sub Rispondi(ByVal Risposta As Double)
        If Risposta = NumeroEsatto Then
            SuonoSi()
            NuovoEsercizio()
        Else
            SuonoNo()
        End If
    End Sub

    Private Sub ButtonConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonConferma.Click
        ' Val reads an empty box as 0, which no problem has as its answer.
        Rispondi(Val(TextBoxNumero.Text))
    End Sub

    Private Sub RispostaUno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button3.Click
        Rispondi(1)
    End Sub

    Private Sub RispostaDue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button4.Click
        Rispondi(2)
    End Sub

    Private Sub RispostaTre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Rispondi(3)
    End Sub

End Class
