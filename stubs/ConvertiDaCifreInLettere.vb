' Stand-in for ConvertiDaCifreInLettere of LibreriaMatematica, the outside library that writes
' numbers in Italian words, which can't be had here. It converts from 0 to 999999.
Namespace LibreriaMatematica

    Public Class ConvertiDaCifreInLettere

        Public Enum EnumFormatoNumeroInLettere
            Minuscolo
        End Enum

        Private Shared ReadOnly Unita() As String = {"", "uno", "due", "tre", "quattro", "cinque", "sei", "sette", "otto", "nove",
            "dieci", "undici", "dodici", "tredici", "quattordici", "quindici", "sedici", "diciassette", "diciotto", "diciannove"}
        Private Shared ReadOnly Decine() As String = {"", "", "venti", "trenta", "quaranta", "cinquanta", "sessanta", "settanta", "ottanta", "novanta"}

        ''' <summary>
        ''' Writes Numero in Italian words, in lower case (Minuscolo is the only format).
        ''' </summary>
        Public Shared Function NumeroInLettere(ByVal Numero As Int32, ByVal Formato As EnumFormatoNumeroInLettere) As String
            If Numero = 0 Then Return "zero"
            Dim Testo As String = Lettere(Numero)
            ' Tre takes its accent only at the end of a compound: ventitré, but tre alone.
            If Numero > 3 AndAlso Testo.EndsWith("tre") Then Testo = Testo.Substring(0, Testo.Length - 1) & "é"
            Return Testo
        End Function

        Private Shared Function Lettere(ByVal Numero As Integer) As String
            If Numero >= 1000 Then
                Return If(Numero < 2000, "mille", Lettere(Numero \ 1000) & "mila") & Lettere(Numero Mod 1000)
            End If
            If Numero >= 100 Then
                Dim Resto As String = Lettere(Numero Mod 100)
                Dim Cento As String = If(Numero < 200, "cento", Unita(Numero \ 100) & "cento")
                ' Cento drops its final vowel before otto and ottanta: centotto, centottanta.
                If Resto.StartsWith("ott") Then Cento = Cento.Substring(0, Cento.Length - 1)
                Return Cento & Resto
            End If
            If Numero >= 20 Then
                Dim Decina As String = Decine(Numero \ 10)
                Dim Cifra As String = Unita(Numero Mod 10)
                ' The tens drop their final vowel before uno and otto: ventuno, ventotto.
                If Cifra = "uno" OrElse Cifra = "otto" Then Decina = Decina.Substring(0, Decina.Length - 1)
                Return Decina & Cifra
            End If
            Return Unita(Numero)
        End Function

    End Class

End Namespace
