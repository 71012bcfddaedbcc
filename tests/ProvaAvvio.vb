Public Class ProvaAvvio

    <Fact>
    Public Sub LaFinestraPrincipaleEFormAvvio()
        ' MyApplication.Run asks OnCreateMainForm for the main window, and ImpostaForm reads
        ' FormAvvio's default instance, so the two must be the same.
        Const Nascosto As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim Applicazione As Programma.MyApplication = Programma.MyProject.Application
        GetType(Programma.MyApplication).GetMethod("OnCreateMainForm", Nascosto).Invoke(Applicazione, Nothing)
        Assert.Same(Programma.MyProject.Forms.FormAvvio, GetType(Programma.MyApplication).GetProperty("MainForm", Nascosto).GetValue(Applicazione))
    End Sub

    <Theory, InlineData(1), InlineData(2)>
    Public Sub UnPulsanteApreUnProblemaDelSuoInsieme(ByVal Tipo As Integer)
        Dim Es As FormEs01 = Apri(Tipo)

        Assert.Equal(Tipo, TipoEsercizio)
        Assert.True(Es.Visible)
        ' The numbers of the story are written in words.
        Assert.NotEqual("", Es.LabelConsegna.Text)
        Assert.DoesNotMatch("\d", Es.LabelConsegna.Text)
        PannelloVisibile(Es)
        Es.Close()
    End Sub

End Class
