' Shared helpers and global state for the exercise forms: a common Random, an upper bound, an
' expected answer, an exercise type and a default font, plus form setup, reinforcement sounds,
' setting-driven fonts, lowercase number-to-words conversion and routines that reveal FormEs01's
' answer panels. The panel routines write straight into FormEs01's controls, so that form must
' expose those panels, text box and buttons.
Imports System
Imports System.Drawing.Font
Imports LibIvana
Imports System.Windows.Forms
Imports LibreriaMatematica.ConvertiDaCifreInLettere

Module ModuloBase

    ''' <summary>
    ''' One instance for the whole program, so every draw comes from a single sequence instead of
    ''' from fresh instances created close together.
    ''' </summary>
    Public MioRandom As Random = New System.Random()
    Public NumeroMassimo As Integer = 10
    Public NumeroEsatto As Integer = 0

    Public TipoEsercizio As Integer = 0

    Public FontDaUtilizzare As Font = New Font("Verdana", 12, FontStyle.Regular)


    Public Sub ImpostaForm(ByRef QualeForm As Windows.Forms.Form)
        QualeForm.Icon = FormAvvio.Icon
        ' Any failure, such as Bigmaus.cur missing from the working directory, is swallowed and
        ' the form keeps its default cursor.
        Try
            If My.Settings.UtilizzaCursorePersonalizzato = True Then
                QualeForm.Cursor = New Cursor("Bigmaus.cur")
                Dim C As Control
                ' Only the form's direct children are visited; controls nested inside panels keep
                ' their own cursor.
                For Each C In QualeForm.Controls
                    C.Cursor = New Cursor("Bigmaus.cur")
                Next

            End If
        Catch ex As Exception

        End Try


    End Sub

#Region " Zone dei suoni "


    Public Sub SuonoSi()

        ' Every sound routine does nothing when the reinforcement setting is off.
        If My.Settings.SuoniRinforzo = False Then Exit Sub

        Dim SuoniFunzionaleTmp As LibIvana.clsSuoni = New clsSuoni
        Call SuoniFunzionaleTmp.Stoppa()
        SuoniFunzionaleTmp.FileName = My.Settings.SuoniRinforzoSi
        SuoniFunzionaleTmp.Play()

    End Sub

    Public Sub SuonoNo()

        If My.Settings.SuoniRinforzo = False Then Exit Sub

        Dim SuoniFunzionaleTmp As LibIvana.clsSuoni = New clsSuoni
        Call SuoniFunzionaleTmp.Stoppa()
        SuoniFunzionaleTmp.FileName = My.Settings.SuoniRinforzoNo
        SuoniFunzionaleTmp.Play()

    End Sub

    Public Sub SuonoBlip()

        If My.Settings.SuoniRinforzo = False Then Exit Sub

        Dim SuoniFunzionaleTmp As LibIvana.clsSuoni = New clsSuoni
        SuoniFunzionaleTmp.FileName = My.Application.Info.DirectoryPath + "\suoni\blip.wav"
        SuoniFunzionaleTmp.Play()

    End Sub

#End Region

#Region "Font"

    Public Function CreaFont(ByVal DimensioneFont As Integer) As Font


        Dim Famiglia As String = "Verdana"

        ' CreaFont(12) yields 10-point CDW_maiuscolo for 1 or 16-point CDW_corsivo for 2; 0 or any
        ' other value keeps 12-point Verdana.
        Select Case My.Settings.MinuscoloMaiuscoloCorsivo
            Case 0
                Famiglia = "Verdana"
            Case 1
                Famiglia = "CDW_maiuscolo"
                DimensioneFont = DimensioneFont - 2
            Case 2
                Famiglia = "CDW_corsivo"
                DimensioneFont = DimensioneFont + 4
        End Select

        Return New System.Drawing.Font(Famiglia, DimensioneFont, FontStyle.Regular)

    End Function

#End Region


#Region "Funzioni base"

    Public Function NumLett(ByVal NumTmp As Int32) As String
        Return (ConvertiDaCifreInLettere.NumeroInLettere(NumTmp, ConvertiDaCifreInLettere.EnumFormatoNumeroInLettere.Minuscolo))
    End Function

#End Region

#Region "Pannelli"

    Public Sub MostraPanelTesto()

        ' The box is emptied before the panel appears, so no earlier answer remains.
        FormEs01.TextBoxNumero.Text = ""
        FormEs01.PanelNumero.Visible = True

        Try
            FormEs01.TextBoxNumero.Focus()
        Catch ex As Exception

        End Try

    End Sub


    Public Sub MostraPanelDuePulsanti(ByVal Str1 As String, ByVal Str2 As String)

        ' Other panels are not hidden here, and captions are always shown in upper case.
        FormEs01.PanelDuePulsanti.Visible = True
        FormEs01.Button1.Text = Str1.ToUpper()
        FormEs01.Button2.Text = Str2.ToUpper()
    End Sub

    Public Sub MostraPanelTrePulsanti(ByVal Str1 As String, ByVal Str2 As String, ByVal Str3 As String)

        FormEs01.PanelTrePulsanti.Visible = True
        FormEs01.Button3.Text = Str1.ToUpper()
        FormEs01.Button4.Text = Str2.ToUpper()
        FormEs01.Button5.Text = Str3.ToUpper()
    End Sub

#End Region

End Module
