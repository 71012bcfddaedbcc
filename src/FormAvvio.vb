Public Class FormAvvio

    Private Sub FormAvvio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImpostaForm(Me)
    End Sub

    ''' <summary>
    ''' Sets the exercise set (1 to 4, one for each of Pesciolini1 to Pesciolini4) and opens
    ''' FormEs01, whose Load draws the first problem of that set.
    ''' </summary>
    Private Sub ApriEsercizio(ByVal Tipo As Integer)
        SuonoBlip()
        TipoEsercizio = Tipo
        FormEs01.Show()
    End Sub

    Private Sub ButtonPesciolini1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPesciolini1.Click
        ApriEsercizio(1)
    End Sub

    Private Sub ButtonPesciolini2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPesciolini2.Click
        ApriEsercizio(2)
    End Sub

    Private Sub ButtonPesciolini3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPesciolini3.Click
        ApriEsercizio(3)
    End Sub

    Private Sub ButtonPesciolini4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPesciolini4.Click
        ApriEsercizio(4)
    End Sub

End Class
