' The windows share the default instances and settings, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the windows as a child would: a set's button on FormAvvio, then the answer controls
''' of FormEs01.
''' </summary>
Module Aiuti

    Public Function Apri(ByVal Tipo As Integer) As FormEs01
        Dim Avvio As FormAvvio = Programma.MyProject.Forms.FormAvvio
        Avvio.Show()
        Dim Pulsanti() As Button = {Avvio.ButtonPesciolini1, Avvio.ButtonPesciolini2, Avvio.ButtonPesciolini3, Avvio.ButtonPesciolini4}
        Pulsanti(Tipo - 1).PerformClick()
        Return Programma.MyProject.Forms.FormEs01
    End Function

    Public Function PulsantiDi(ByVal Es As FormEs01, ByVal Pannello As Panel) As Button()
        If Pannello Is Es.PanelDuePulsanti Then Return {Es.Button1, Es.Button2}
        Return {Es.Button3, Es.Button4, Es.Button5}
    End Function

    ''' <summary>
    ''' The one answer panel that the problem shows; fails unless exactly one is visible.
    ''' </summary>
    Public Function PannelloVisibile(ByVal Es As FormEs01) As Panel
        Return Assert.Single({Es.PanelNumero, Es.PanelDuePulsanti, Es.PanelTrePulsanti}.Where(Function(P) P.Visible))
    End Function

    ''' <summary>
    ''' Answers right until a problem shows the wanted panel. Every problem shows one panel.
    ''' </summary>
    Public Sub Raggiungi(ByVal Es As FormEs01, ByVal Pannello As Panel)
        For Tentativo As Integer = 1 To 2000
            Dim Visibile As Panel = PannelloVisibile(Es)
            If Visibile Is Pannello Then Exit Sub
            If Visibile Is Es.PanelNumero Then
                Es.TextBoxNumero.Text = CStr(NumeroEsatto)
                Es.ButtonConferma.PerformClick()
            Else
                PulsantiDi(Es, Visibile)(NumeroEsatto - 1).PerformClick()
            End If
        Next
        Assert.True(Pannello.Visible)
    End Sub

End Module
