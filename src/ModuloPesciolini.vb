''' <summary>
''' Builds randomized word problems about coloured fish in an aquarium and loads one into FormEs01.
''' Each public entry point first shuffles four colour phrases into the shared StrTmp array, then
''' draws a problem number from its range and passes it to CaricaProblema, which calls one of ninety
''' private builders. Every builder writes the prompt into FormEs01.LabelConsegna, sets NumeroEsatto
''' to the expected answer and then calls one panel routine; the first assignment to the label
''' replaces the old text and later `&amp;=` lines append to it. Builders that call MostraPanelTesto
''' store a count bounded through NumeroMassimo. Builders that pass two or three captions store the
''' 1-based position of the correct caption, in the order the captions are passed. All random values
''' come from the single shared MioRandom.
''' </summary>
Module ModuloPesciolini
    ''' <summary>
    ''' Shared generator for every draw in the module. Next(a, b) returns a value from a up to b -
    ''' 1, and Next(n) returns 0 up to n - 1. Most bounds below therefore end in "+ 1" so that
    ''' NumeroMassimo itself can be drawn.
    ''' </summary>
    Private MioRandom As New System.Random
    ''' <summary>
    ''' Slots 1 to 4 hold the four colour phrases in shuffled order, and slot 0 is never written.
    ''' RicavaStringheColori fills them and every builder reads them, so they must be refilled
    ''' before CaricaProblema runs if each problem is to get a fresh colour order.
    ''' </summary>
    Private StrTmp(4) As String
    ''' <summary>
    ''' Entry point for problems 1 to 30, mostly yes/no questions, position questions and single
    ''' counts.
    ''' </summary>
    Public Sub Pesciolini1()
        Dim Caso As Integer
        Randomize()

        ' The shuffle has to happen before the dispatch because the chosen builder reads StrTmp
        ' while it composes its text.
        RicavaStringheColori()

        ' The exclusive upper bound makes 30 the largest value, so this entry point only ever
        ' reaches Pesciolini01 through Pesciolini30.
        Caso = MioRandom.Next(1, 31)

        CaricaProblema(Caso)
    End Sub
    ''' <summary>
    ''' Entry point for problems 31 to 60, which compare quantities and choose among two or three
    ''' captions.
    ''' </summary>
    Public Sub Pesciolini2()
        Dim Caso As Integer
        Randomize()

        RicavaStringheColori()

        ' Draws 31 through 60 inclusive, since the upper bound 61 is excluded.
        Caso = MioRandom.Next(31, 61)

        CaricaProblema(Caso)
    End Sub
    ''' <summary>
    ''' Picks one of problems 61 to 90.
    ''' </summary>
    Public Sub Pesciolini3()
        Dim Caso As Integer
        Randomize()

        RicavaStringheColori()

        ' The upper bound 91 is excluded, so 90 is the largest value drawn and 61 the smallest.
        Caso = MioRandom.Next(61, 91)

        CaricaProblema(Caso)
    End Sub
    ''' <summary>
    ''' Entry point that mixes all ninety problems. Each number from 1 to 90 is equally likely, so
    ''' roughly a third of the draws land in each of the other entry points' ranges.
    ''' </summary>
    Public Sub Pesciolini4()
        Dim Caso As Integer
        Randomize()

        RicavaStringheColori()

        Caso = MioRandom.Next(1, 91)

        CaricaProblema(Caso)
    End Sub
    ''' <summary>
    ''' Maps a problem number to its builder. A value outside 1 to 90 matches no Case and returns
    ''' without touching the label or NumeroEsatto, so callers must keep Caso inside that range.
    ''' </summary>
    Private Sub CaricaProblema(ByVal Caso As Integer)
        Select Case Caso
            Case 1 : Pesciolini01()
            Case 2 : Pesciolini02()
            Case 3 : Pesciolini03()
            Case 4 : Pesciolini04()
            Case 5 : Pesciolini05()
            Case 6 : Pesciolini06()
            Case 7 : Pesciolini07()
            Case 8 : Pesciolini08()
            Case 9 : Pesciolini09()
            Case 10 : Pesciolini10()
            Case 11 : Pesciolini11()
            Case 12 : Pesciolini12()
            Case 13 : Pesciolini13()
            Case 14 : Pesciolini14()
            Case 15 : Pesciolini15()
            Case 16 : Pesciolini16()
            Case 17 : Pesciolini17()
            Case 18 : Pesciolini18()
            Case 19 : Pesciolini19()
            Case 20 : Pesciolini20()
            Case 21 : Pesciolini21()
            Case 22 : Pesciolini22()
            Case 23 : Pesciolini23()
            Case 24 : Pesciolini24()
            Case 25 : Pesciolini25()
            Case 26 : Pesciolini26()
            Case 27 : Pesciolini27()
            Case 28 : Pesciolini28()
            Case 29 : Pesciolini29()
            Case 30 : Pesciolini30()
            Case 31 : Pesciolini31()
            Case 32 : Pesciolini32()
            Case 33 : Pesciolini33()
            Case 34 : Pesciolini34()
            Case 35 : Pesciolini35()
            Case 36 : Pesciolini36()
            Case 37 : Pesciolini37()
            Case 38 : Pesciolini38()
            Case 39 : Pesciolini39()
            Case 40 : Pesciolini40()
            Case 41 : Pesciolini41()
            Case 42 : Pesciolini42()
            Case 43 : Pesciolini43()
            Case 44 : Pesciolini44()
            Case 45 : Pesciolini45()
            Case 46 : Pesciolini46()
            Case 47 : Pesciolini47()
            Case 48 : Pesciolini48()
            Case 49 : Pesciolini49()
            Case 50 : Pesciolini50()
            Case 51 : Pesciolini51()
            Case 52 : Pesciolini52()
            Case 53 : Pesciolini53()
            Case 54 : Pesciolini54()
            Case 55 : Pesciolini55()
            Case 56 : Pesciolini56()
            Case 57 : Pesciolini57()
            Case 58 : Pesciolini58()
            Case 59 : Pesciolini59()
            Case 60 : Pesciolini60()
            Case 61 : Pesciolini61()
            Case 62 : Pesciolini62()
            Case 63 : Pesciolini63()
            Case 64 : Pesciolini64()
            Case 65 : Pesciolini65()
            Case 66 : Pesciolini66()
            Case 67 : Pesciolini67()
            Case 68 : Pesciolini68()
            Case 69 : Pesciolini69()
            Case 70 : Pesciolini70()
            Case 71 : Pesciolini71()
            Case 72 : Pesciolini72()
            Case 73 : Pesciolini73()
            Case 74 : Pesciolini74()
            Case 75 : Pesciolini75()
            Case 76 : Pesciolini76()
            Case 77 : Pesciolini77()
            Case 78 : Pesciolini78()
            Case 79 : Pesciolini79()
            Case 80 : Pesciolini80()
            Case 81 : Pesciolini81()
            Case 82 : Pesciolini82()
            Case 83 : Pesciolini83()
            Case 84 : Pesciolini84()
            Case 85 : Pesciolini85()
            Case 86 : Pesciolini86()
            Case 87 : Pesciolini87()
            Case 88 : Pesciolini88()
            Case 89 : Pesciolini89()
            Case 90 : Pesciolini90()
        End Select
    End Sub
    ''' <summary>
    ''' Produces a random permutation of the four colour phrases in StrTmp(1) to StrTmp(4). It does
    ''' this by rejection sampling: it draws an index and retries while that colour has already been
    ''' used.
    ''' </summary>
    Private Sub RicavaStringheColori()
        ' Slot 0 is unused so that indices match the 1 to 4 range drawn by Next(1, 5). Each phrase
        ' starts with a space, which is why builders concatenate StrTmp directly after a word such
        ' as "Ci sono" without adding a separator.
        Dim Colori(4) As String
        Dim Caso As Integer
        Dim Contatore As Integer

        Colori(1) = " pesci gialli"
        Colori(2) = " pesci rossi"
        Colori(3) = " pesci verdi"
        Colori(4) = " pesci blu"


        ' Clears the previous problem's colours first, so no slot keeps an old value if the fill
        ' below is changed.
        For Contatore = 1 To 4
            StrTmp(Contatore) = ""
        Next Contatore

        ' Each pass fills one slot with a colour not yet taken. Example: if slots 1 to 3 already
        ' took colours 2, 4 and 1, only Colori(3) is still non-empty, and the loop keeps drawing
        ' until it hits 3.
        For Contatore = 1 To 4
            Caso = MioRandom.Next(1, 5)

            Do While (Colori(Caso) = "")
                Caso = MioRandom.Next(1, 5)
            Loop

            StrTmp(Contatore) = Colori(Caso)
            ' Blanking the entry marks the colour as used, so the retry loop above skips it. After
            ' four passes every phrase appears exactly once, which lets builders treat StrTmp(1)
            ' to StrTmp(4) as four different colours.
            Colori(Caso) = ""
        Next Contatore
    End Sub

    ''' <summary>
    ''' Three colours with random counts; the question asks how many fish there are of one colour
    ''' picked at random. The typed answer is that colour's count.
    ''' </summary>
    Private Sub Pesciolini01()
        Dim temp1, temp2, temp3 As Integer
        Dim Caso As Integer


        ' Each count is drawn from 2 to NumeroMassimo inclusive, and the three counts may be equal
        ' to one another.
        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        temp3 = MioRandom.Next(2, NumeroMassimo + 1)

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(temp1) & StrTmp(1) & ", " & NumLett(temp2) & StrTmp(2) & " e " & NumLett(temp3) & StrTmp(3) & ". "
        End With

        ' Caso picks one of the three colours, and NumeroEsatto takes that colour's count.
        ' Example: temp1=4, temp2=7, temp3=3 and Caso=1 give a question about StrTmp(2) with
        ' answer 7.
        Caso = MioRandom.Next(3)

        Select Case Caso
            Case 0
                NumeroEsatto = temp1
                With FormEs01.LabelConsegna
                    .Text &= "Quanti" & StrTmp(1) & "? "
                End With
            Case 1
                NumeroEsatto = temp2
                With FormEs01.LabelConsegna
                    .Text &= "Quanti" & StrTmp(2) & "? "
                End With
            Case 2
                NumeroEsatto = temp3
                With FormEs01.LabelConsegna
                    .Text &= "Quanti" & StrTmp(3) & "? "
                End With
        End Select

        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Yes/no question about whether a colour is present. The counts are only narrative, because
    ''' the answer depends only on which colour is asked about.
    ''' </summary>
    Private Sub Pesciolini02()
        Dim temp1, temp2, temp3 As Integer
        Dim Caso, Caso2 As Integer


        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        temp3 = MioRandom.Next(2, NumeroMassimo + 1)

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(temp1) & StrTmp(1) & ", " & NumLett(temp2) & StrTmp(2) & " e " & NumLett(temp3) & StrTmp(3) & ". "
        End With

        ' Caso chooses the answer: 0 means yes and 1 means no. Caso2 only matters in the yes
        ' branch, where it picks one of the three colours listed.
        Caso = MioRandom.Next(2)
        Caso2 = MioRandom.Next(3)

        Select Case Caso
            Case 0
                ' NumeroEsatto 1 matches the first caption "SÌ" and 2 matches "NO", following the
                ' caption order passed to MostraPanelDuePulsanti.
                NumeroEsatto = 1
                Select Case Caso2
                    Case 0
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(1) & "? "
                        End With
                    Case 1
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(2) & "? "
                        End With
                    Case 2
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(3) & "? "
                        End With
                End Select
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    ' StrTmp(4) is the only colour never mentioned in the text, which makes "no"
                    ' correct here.
                    .Text &= "Ci sono" & StrTmp(4) & "? "
                End With
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' Same yes/no idea as Pesciolini02 but with two colours present. The no branch can ask about
    ''' either of the two unused colours, StrTmp(3) or StrTmp(4).
    ''' </summary>
    Private Sub Pesciolini03()
        Dim temp1, temp2 As Integer
        Dim Caso, Caso2 As Integer


        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(temp1) & StrTmp(1) & " e " & NumLett(temp2) & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(2)
        ' Caso2 is reused in both branches: it selects between the two present colours when the
        ' answer is yes, and between the two absent ones when the answer is no.
        Caso2 = MioRandom.Next(2)

        Select Case Caso
            Case 0
                NumeroEsatto = 1
                Select Case Caso2
                    Case 0
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(1) & "? "
                        End With
                    Case 1
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(2) & "? "
                        End With
                End Select
            Case 1
                NumeroEsatto = 2
                Select Case Caso2
                    Case 0
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(3) & "? "
                        End With
                    Case 1
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(4) & "? "
                        End With
                End Select
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' The text places StrTmp(1) above StrTmp(2) ("Sotto di loro" puts the second colour
    ''' underneath). So "higher" is answered by caption 1 and "lower" by caption 2.
    ''' </summary>
    Private Sub Pesciolini04()
        Dim temp1, temp2 As Integer
        Dim Caso As Integer

        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca nuotano " & NumLett(temp1) & StrTmp(1) & ". "
        With FormEs01.LabelConsegna
            .Text &= "Sotto di loro nuotano " & NumLett(temp2) & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Quali pesci nuotano più in alto? "
                End With
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Quali pesci nuotano più in basso? "
                End With
        End Select

        ' The captions are the two colour phrases upper-cased, passed in the order 1 then 2, so
        ' each NumeroEsatto above is the index of the colour that answers the question. The
        ' leading space of each phrase stays in the caption.
        MostraPanelDuePulsanti(StrTmp(1).ToUpper, StrTmp(2).ToUpper)
    End Sub
    ''' <summary>
    ''' Mirror of Pesciolini04: "Sopra di loro" puts StrTmp(2) on top. The answers are therefore
    ''' swapped: higher is caption 2 and lower is caption 1.
    ''' </summary>
    Private Sub Pesciolini05()
        Dim temp1, temp2 As Integer
        Dim Caso As Integer

        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca nuotano " & NumLett(temp1) & StrTmp(1) & ". "
        With FormEs01.LabelConsegna
            .Text &= "Sopra di loro nuotano " & NumLett(temp2) & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Quali pesci nuotano più in alto? "
                End With
            Case 1
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Quali pesci nuotano più in basso? "
                End With
        End Select

        MostraPanelDuePulsanti(StrTmp(1).ToUpper, StrTmp(2).ToUpper)
    End Sub
    ''' <summary>
    ''' No counts are used. The text states that colours 1 and 2 are present and colours 3 and 4 are
    ''' absent, and the question asks about one colour from either pair.
    ''' </summary>
    Private Sub Pesciolini06()
        Dim Caso, Caso2 As Integer


        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono sia" & StrTmp(1) & " sia" & StrTmp(2) & ", ma non ci sono nè" & StrTmp(3) & " nè" & StrTmp(4) & ". "
        End With

        ' Caso picks yes or no, and Caso2 picks which colour of the matching pair is named. That
        ' gives four equally likely questions.
        Caso = MioRandom.Next(2)
        Caso2 = MioRandom.Next(2)

        Select Case Caso
            Case 0
                NumeroEsatto = 1
                Select Case Caso2
                    Case 0
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(1) & "? "
                        End With
                    Case 1
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(2) & "? "
                        End With
                End Select
            Case 1
                NumeroEsatto = 2
                Select Case Caso2
                    Case 0
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(3) & "? "
                        End With
                    Case 1
                        With FormEs01.LabelConsegna
                            .Text &= "Ci sono" & StrTmp(4) & "? "
                        End With
                End Select
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' Exchange story: after the swap, the first person holds StrTmp(2) and the second holds
    ''' StrTmp(1). The yes branch pairs each person with the colour they received, and the no branch
    ''' with the colour they gave away.
    ''' </summary>
    Private Sub Pesciolini07()
        Dim Caso, Caso2 As Integer

        FormEs01.LabelConsegna.Text = "Luca ha regalato a Carla tutti i suoi" & StrTmp(1) & ". "
        With FormEs01.LabelConsegna
            .Text &= "Carla in cambio gli ha dato i suoi" & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(2)
        Caso2 = MioRandom.Next(2)

        Select Case Caso
            Case 0
                NumeroEsatto = 1
                Select Case Caso2
                    Case 0
                        With FormEs01.LabelConsegna
                            .Text &= "Ora Luca ha" & StrTmp(2) & "? "
                        End With
                    Case 1
                        With FormEs01.LabelConsegna
                            .Text &= "Ora Carla ha" & StrTmp(1) & "? "
                        End With
                End Select
            Case 1
                NumeroEsatto = 2
                Select Case Caso2
                    Case 0
                        With FormEs01.LabelConsegna
                            .Text &= "Ora Luca ha" & StrTmp(1) & "? "
                        End With
                    Case 1
                        With FormEs01.LabelConsegna
                            .Text &= "Ora Carla ha" & StrTmp(2) & "? "
                        End With
                End Select
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' StrTmp(1) swims above StrTmp(2). The captions are fixed as SOPRA then SOTTO, so asking about
    ''' StrTmp(1) gives 1 and asking about StrTmp(2) gives 2.
    ''' </summary>
    Private Sub Pesciolini08()
        Dim temp1, temp2 As Integer
        Dim Caso As Integer

        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca nuotano " & NumLett(temp1) & StrTmp(1) & ". "
        With FormEs01.LabelConsegna
            .Text &= "Sotto di loro nuotano " & NumLett(temp2) & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Dove nuotano i" & StrTmp(1) & "? "
                End With
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Dove nuotano i" & StrTmp(2) & "? "
                End With
        End Select

        MostraPanelDuePulsanti("SOPRA", "SOTTO")
    End Sub
    ''' <summary>
    ''' Here StrTmp(2) swims on top ("Sopra di loro"). So the question about StrTmp(2) is answered
    ''' by SOPRA (1), and the one about StrTmp(1) by SOTTO (2).
    ''' </summary>
    Private Sub Pesciolini09()
        Dim temp1, temp2 As Integer
        Dim Caso As Integer

        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca nuotano " & NumLett(temp1) & StrTmp(1) & ". "
        With FormEs01.LabelConsegna
            .Text &= "Sopra di loro nuotano " & NumLett(temp2) & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Dove nuotano i" & StrTmp(2) & "? "
                End With
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Dove nuotano i" & StrTmp(1) & "? "
                End With
        End Select

        MostraPanelDuePulsanti("SOPRA", "SOTTO")
    End Sub
    ''' <summary>
    ''' The owner saw StrTmp(1) in the shop but did not buy them, and already keeps StrTmp(2).
    ''' Owning StrTmp(2) is a yes (1), and owning StrTmp(1) is a no (2).
    ''' </summary>
    Private Sub Pesciolini10()
        Dim Caso As Integer
        FormEs01.LabelConsegna.Text = "Luca ha visto nel negozio dei bellissimi" & StrTmp(1) & ". "

        With FormEs01.LabelConsegna
            .Text &= "Però non li ha comperati perchè nel suo acquario ci sono già molti" & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(2) & "? "
                End With
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(1) & "? "
                End With
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' This time the shop fish were bought and added to the owner's StrTmp(2). Both possible
    ''' questions name a colour the owner now has, so both branches expect "SÌ".
    ''' </summary>
    Private Sub Pesciolini11()
        Dim Caso As Integer
        FormEs01.LabelConsegna.Text = "Luca ha visto nel negozio dei bellissimi" & StrTmp(1) & ". "

        With FormEs01.LabelConsegna
            .Text &= "Li ha comprati per unirli ai suoi" & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(2) & "? "
                End With
            Case 1
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(1) & "? "
                End With
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' The shop lists colours 1, 2 and 3, and the owner buys colour 1 to add to colour 4. The owner
    ''' therefore has colours 1 and 4 (yes) but not 2 or 3 (no).
    ''' </summary>
    Private Sub Pesciolini12()
        Dim Caso As Integer
        With FormEs01.LabelConsegna
            ' Stripping " pesci" turns a phrase like " pesci rossi" into " rossi", so later
            ' colours in the list are named without repeating the noun.
            .Text = "Nel negozio ci sono bellissimi" & StrTmp(1) & ", " & StrTmp(2).Replace(" pesci", "") & " e " & StrTmp(3).Replace(" pesci", "") & ". "
        End With

        With FormEs01.LabelConsegna
            .Text &= "Luca ne ha acquistati alcuni " & StrTmp(1).Replace(" pesci", "") & " per unirli ai suoi" & StrTmp(4).Replace(" pesci", "") & ". "
        End With

        Caso = MioRandom.Next(4)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(1) & "? "
                End With
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(2) & "? "
                End With
            Case 2
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(3) & "? "
                End With
            Case 3
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(4) & "? "
                End With
        End Select

        ' The fragments leave doubled spaces, for example "alcuni " followed by a stripped phrase
        ' that still starts with a space. This pass turns each pair of spaces into one before the
        ' text is shown.
        FormEs01.LabelConsegna.Text = FormEs01.LabelConsegna.Text.Replace("  ", " ")

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' The owner buys colour 2 to add to colour 4. So colours 2 and 4 are owned (answer 1) and
    ''' colours 1 and 3 are not (answer 2).
    ''' </summary>
    Private Sub Pesciolini13()
        Dim Caso As Integer
        With FormEs01.LabelConsegna
            .Text = "Nel negozio ci sono bellissimi" & StrTmp(1) & ", " & StrTmp(2).Replace(" pesci", "") & " e " & StrTmp(3).Replace(" pesci", "") & ". "
        End With

        With FormEs01.LabelConsegna
            .Text &= "Luca ha comperato alcuni pesciolini " & StrTmp(2).Replace(" pesci", "") & " per unirli ai suoi" & StrTmp(4) & ". "
        End With

        Caso = MioRandom.Next(4)
        Select Case Caso
            Case 0
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(1) & "? "
                End With
            Case 1
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(2) & "? "
                End With
            Case 2
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(3) & "? "
                End With
            Case 3
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(4) & "? "
                End With
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' The owner buys colour 3 to add to colour 4. So colours 3 and 4 give yes (1) and colours 1
    ''' and 2 give no (2).
    ''' </summary>
    Private Sub Pesciolini14()
        Dim Caso As Integer
        With FormEs01.LabelConsegna
            .Text = "Nel negozio ci sono bellissimi" & StrTmp(1) & ", " & StrTmp(2).Replace(" pesci", "") & " e " & StrTmp(3).Replace(" pesci", "") & ". "
        End With

        With FormEs01.LabelConsegna
            .Text &= "Luca ha comperato alcuni pesciolini " & StrTmp(3).Replace(" pesci", "") & " per unirli ai suoi" & StrTmp(4) & ". "
        End With

        Caso = MioRandom.Next(4)
        Select Case Caso
            Case 0
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(1) & "? "
                End With
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(2) & "? "
                End With
            Case 2
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(3) & "? "
                End With
            Case 3
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(4) & "? "
                End With
        End Select

        ' Collapses the doubled spaces left where a stripped colour phrase follows a word that
        ' already ends in a space.
        FormEs01.LabelConsegna.Text = FormEs01.LabelConsegna.Text.Replace("  ", " ")

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' StrTmp(1) swims happily with StrTmp(2) and fears StrTmp(3). Asking "with whom" points to
    ''' StrTmp(2), the first caption, so the answer is 1.
    ''' </summary>
    Private Sub Pesciolini15()
        With FormEs01.LabelConsegna
            .Text = "I" & StrTmp(1) & " nuotano volentieri con i" & StrTmp(2) & ", ma hanno molta paura dei " & StrTmp(3) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Con chi nuotano volentieri i" & StrTmp(1) & "? "
        End With

        NumeroEsatto = 1

        ' Collapses the double space produced where "dei " is followed by a colour phrase that
        ' begins with a space.
        FormEs01.LabelConsegna.Text = FormEs01.LabelConsegna.Text.Replace("  ", " ")

        MostraPanelDuePulsanti(StrTmp(2), StrTmp(3))
    End Sub
    ''' <summary>
    ''' Same story as Pesciolini15, but the question asks what StrTmp(1) fears. That is StrTmp(3),
    ''' the second caption, so the answer is 2.
    ''' </summary>
    Private Sub Pesciolini16()
        With FormEs01.LabelConsegna
            .Text = "I" & StrTmp(1) & " nuotano volentieri con i" & StrTmp(2) & ", ma hanno molta paura dei " & StrTmp(3) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Di chi hanno paura i" & StrTmp(1) & "? "
        End With

        NumeroEsatto = 2

        FormEs01.LabelConsegna.Text = FormEs01.LabelConsegna.Text.Replace("  ", " ")

        MostraPanelDuePulsanti(StrTmp(2), StrTmp(3))
    End Sub
    ''' <summary>
    ''' The roles are reversed: StrTmp(1) fears StrTmp(2) and swims with StrTmp(3). The captions are
    ''' still StrTmp(2) then StrTmp(3), so "with whom" gives 2.
    ''' </summary>
    Private Sub Pesciolini17()
        With FormEs01.LabelConsegna
            .Text = "I" & StrTmp(1) & " hanno molta paura dei" & StrTmp(2) & ", ma nuotano volentieri con i " & StrTmp(3) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Con chi nuotano volentieri i" & StrTmp(1) & "? "
        End With

        NumeroEsatto = 2

        FormEs01.LabelConsegna.Text = FormEs01.LabelConsegna.Text.Replace("  ", " ")

        MostraPanelDuePulsanti(StrTmp(2), StrTmp(3))
    End Sub
    ''' <summary>
    ''' Same reversed story as Pesciolini17. The feared colour StrTmp(2) is the first caption, so
    ''' the answer is 1.
    ''' </summary>
    Private Sub Pesciolini18()
        With FormEs01.LabelConsegna
            .Text = "I" & StrTmp(1) & " hanno molta paura dei" & StrTmp(2) & ", ma nuotano volentieri con i " & StrTmp(3) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Di chi hanno paura i" & StrTmp(1) & "? "
        End With

        NumeroEsatto = 1

        FormEs01.LabelConsegna.Text = FormEs01.LabelConsegna.Text.Replace("  ", " ")

        MostraPanelDuePulsanti(StrTmp(2), StrTmp(3))
    End Sub
    ''' <summary>
    ''' Three colours with counts; one colour, picked at random, hides behind the rocks. The number
    ''' hiding equals that colour's count.
    ''' </summary>
    Private Sub Pesciolini19()
        Dim temp1, temp2, temp3 As Integer
        Dim Caso As Integer


        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        temp3 = MioRandom.Next(2, NumeroMassimo + 1)

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(temp1) & StrTmp(1) & ", " & NumLett(temp2) & StrTmp(2) & " e " & NumLett(temp3) & StrTmp(3) & ". "
        End With

        ' Caso picks both the colour named as hiding and the count used as the answer, so the text
        ' and NumeroEsatto always agree. Example: Caso=2 names StrTmp(3) and expects temp3.
        Caso = MioRandom.Next(3)

        Select Case Caso
            Case 0
                NumeroEsatto = temp1
                With FormEs01.LabelConsegna
                    .Text &= "I" & StrTmp(1) & " si nascondono dietro ai sassi. "
                End With
            Case 1
                NumeroEsatto = temp2
                With FormEs01.LabelConsegna
                    .Text &= "I" & StrTmp(2) & " si nascondono dietro ai sassi. "
                End With
            Case 2
                NumeroEsatto = temp3
                With FormEs01.LabelConsegna
                    .Text &= "I" & StrTmp(3) & " si nascondono dietro ai sassi. "
                End With
        End Select

        With FormEs01.LabelConsegna
            .Text &= "Quanti pesci si nascondono dietro ai sassi? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Colour 1 hides and colour 2 stays in view. Asking how many are hidden gives temp1; asking
    ''' how many are not hidden, or how many can be seen, gives temp2.
    ''' </summary>
    Private Sub Pesciolini20()
        Dim temp1, temp2 As Integer
        Dim Caso As Integer

        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(temp1) & StrTmp(1) & " e " & NumLett(temp2) & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I" & StrTmp(1) & " si nascondono dietro ai sassi. "
        End With

        Caso = MioRandom.Next(3)

        Select Case Caso
            Case 0
                NumeroEsatto = temp1
                With FormEs01.LabelConsegna
                    .Text &= "Quanti pesci si nascondono dietro ai sassi? "
                End With
            Case 1
                NumeroEsatto = temp2
                With FormEs01.LabelConsegna
                    .Text &= "Quanti pesci non sono nascosti? "
                End With
            Case 2
                NumeroEsatto = temp2
                With FormEs01.LabelConsegna
                    .Text &= "Quanti pesci riesce a vedere Luca? "
                End With
        End Select

        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' A group of temp3 fish hides without a colour being named. The answer is temp3, which the
    ''' text states outright.
    ''' </summary>
    Private Sub Pesciolini21()
        Dim temp1, temp2, temp3 As Integer

        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        temp3 = MioRandom.Next(2, NumeroMassimo + 1)
        ' Redrawing keeps the hidden group smaller than the total temp1 + temp2. Example: temp1=2
        ' and temp2=3 force temp3 into 2 to 4. Because both counts are at least 2, values below
        ' the total always exist.
        Do While temp3 >= (temp1 + temp2)
            temp3 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(temp1) & StrTmp(1) & " e " & NumLett(temp2) & StrTmp(2) & "; "
        End With
        With FormEs01.LabelConsegna
            .Text &= NumLett(temp3) & "  si nascondono dietro ai sassi. "
        End With

        NumeroEsatto = temp3
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesci si nascondono dietro ai sassi? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Only StrTmp(1) was visible until StrTmp(2) came out from behind the rocks, so StrTmp(2) had
    ''' been hiding. It is the second caption, so the answer is 2.
    ''' </summary>
    Private Sub Pesciolini22()
        With FormEs01.LabelConsegna
            .Text = "Luca nel suo acquario vede solo i" & StrTmp(1) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Da dietro ai sassi improvvisamente sbucano tutti i" & StrTmp(2) & ". "
        End With

        NumeroEsatto = 2
        With FormEs01.LabelConsegna
            .Text &= "Quali pesci si erano nascosti? "
        End With
        MostraPanelDuePulsanti(StrTmp(1), StrTmp(2))
    End Sub
    ''' <summary>
    ''' Same story as Pesciolini22, with the colours introduced as "pesciolini" plus the colour
    ''' word. The captions are passed as StrTmp(2) then StrTmp(1), so the hidden colour StrTmp(2) is
    ''' caption 1.
    ''' </summary>
    Private Sub Pesciolini23()
        With FormEs01.LabelConsegna
            .Text = "Luca nel suo acquario vede solo i pesciolini " & StrTmp(1).Replace(" pesci", "") & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Da dietro ai sassi improvvisamente sbucano tutti i pesciolini " & StrTmp(2).Replace(" pesci", "") & ". "
        End With

        NumeroEsatto = 1
        With FormEs01.LabelConsegna
            .Text &= "Quali pesci si erano nascosti? "
        End With
        MostraPanelDuePulsanti(StrTmp(2), StrTmp(1))
    End Sub
    ''' <summary>
    ''' StrTmp(1) hid and then came out, and StrTmp(2) then hid. So StrTmp(2) is now behind the
    ''' rocks; it is passed first, so the answer is 1.
    ''' </summary>
    Private Sub Pesciolini24()
        With FormEs01.LabelConsegna
            .Text = "Dietro ai sassi sono nascosti i " & StrTmp(1) & ". Poi escono. "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Si nascondono" & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Quali pesci sono ora dietro ai sassi? "
        End With
        NumeroEsatto = 1
        MostraPanelDuePulsanti(StrTmp(2), StrTmp(1))
    End Sub
    ''' <summary>
    ''' Same text as Pesciolini24 with the captions in order 1 then 2. The hidden StrTmp(2) is
    ''' therefore caption 2.
    ''' </summary>
    Private Sub Pesciolini25()
        With FormEs01.LabelConsegna
            .Text = "Dietro ai sassi sono nascosti i " & StrTmp(1) & ". Poi escono. "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Si nascondono" & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Quali pesci sono ora dietro ai sassi? "
        End With
        NumeroEsatto = 2
        MostraPanelDuePulsanti(StrTmp(1), StrTmp(2))
    End Sub
    ''' <summary>
    ''' Yes/no form of the hide-and-emerge story. StrTmp(2) is hidden now (yes, 1) and StrTmp(1) has
    ''' left (no, 2).
    ''' </summary>
    Private Sub Pesciolini26()
        Dim Caso As Integer
        With FormEs01.LabelConsegna
            .Text = "Dietro ai sassi sono nascosti i " & StrTmp(1) & ". Poi escono. "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Si nascondono i " & StrTmp(2) & ". "
        End With
        Caso = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "I " & StrTmp(2) & " sono ora dietro ai sassi? "
                End With
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "I " & StrTmp(1) & " sono ora dietro ai sassi? "
                End With
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' Both colours are said to be hidden, so whichever colour Caso names, the expected answer is
    ''' "SÌ".
    ''' </summary>
    Private Sub Pesciolini27()
        Dim Caso As Integer
        With FormEs01.LabelConsegna
            .Text = "Dietro ai sassi sono nascosti sia i " & StrTmp(1) & " sia i" & StrTmp(2) & ". "
        End With
        Caso = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "I " & StrTmp(2) & " sono dietro ai sassi? "
                End With
            Case 1
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "I " & StrTmp(1) & " sono dietro ai sassi? "
                End With
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' Neither colour is hidden, so both branches expect "NO".
    ''' </summary>
    Private Sub Pesciolini28()
        Dim Caso As Integer
        With FormEs01.LabelConsegna
            .Text = "Dietro ai sassi non sono nascosti nè " & StrTmp(1) & " nè " & StrTmp(2) & ". "
        End With
        Caso = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "I " & StrTmp(2) & " sono dietro ai sassi? "
                End With
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "I " & StrTmp(1) & " sono dietro ai sassi? "
                End With
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' The owner has colours 1 and 2 and only wishes for colours 3 and 4. Questions about 1 or 2
    ''' expect yes, and questions about 3 or 4 expect no.
    ''' </summary>
    Private Sub Pesciolini29()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono alcuni" & StrTmp(1) & " e alcuni" & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Luca vorrebbe avere anche pesciolini " & StrTmp(3).Replace(" pesci", "") & " e " & StrTmp(4).Replace(" pesci", "") & ". "
        End With

        Dim Caso As Integer = MioRandom.Next(4)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(1) & "? "
                End With
            Case 1
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(2) & "? "
                End With
            Case 2
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(3) & "? "
                End With
            Case 3
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Luca ha" & StrTmp(4) & "? "
                End With
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' Seven yes/no variants mixing presence questions with checks of each colour's stated count.
    ''' </summary>
    Private Sub Pesciolini30()
        Dim temp1, temp2 As Integer
        Dim Caso As Integer

        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        ' Keeping the two counts different guarantees that pairing a colour with the other
        ' colour's count is false. Without it, cases 4 and 5 could be true while expecting "NO".
        ' The loop can only end if NumeroMassimo is at least 3.
        Do While temp2 = temp1
            temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(temp1) & StrTmp(1) & " e " & NumLett(temp2) & StrTmp(2) & ". "
        End With

        ' Cases 0 to 2 ask about presence (colour 3 is never mentioned, so case 2 is no). Cases 3
        ' to 6 pair each colour with each count; only the matching pairs (3 and 6) are true.
        Caso = MioRandom.Next(7)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Ci sono" & StrTmp(1) & "? "
                End With
            Case 1
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Ci sono" & StrTmp(2) & "? "
                End With
            Case 2
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Ci sono" & StrTmp(3) & "? "
                End With
            Case 3
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "I" & StrTmp(1) & " sono " & NumLett(temp1) & "? "
                End With
            Case 4
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "I" & StrTmp(1) & " sono " & NumLett(temp2) & "? "
                End With
            Case 5
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "I" & StrTmp(2) & " sono " & NumLett(temp1) & "? "
                End With
            Case 6
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "I" & StrTmp(2) & " sono " & NumLett(temp2) & "? "
                End With
        End Select

        MostraPanelDuePulsanti("SÌ", "NO")
    End Sub
    ''' <summary>
    ''' The text fixes the order StrTmp(1) &gt; StrTmp(2) &gt; StrTmp(3). With the captions passed
    ''' in order 1, 2, 3, the largest group is caption 1 and the smallest is caption 3.
    ''' </summary>
    Private Sub Pesciolini31()
        With FormEs01.LabelConsegna
            .Text = "I " & StrTmp(1) & " sono più dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(2) & " sono più dei " & StrTmp(3) & ". "
        End With

        Dim Caso As Integer = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero maggiore? "
                End With
            Case 1
                NumeroEsatto = 3
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero minore? "
                End With
        End Select

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), StrTmp(3))
    End Sub
    ''' <summary>
    ''' Same ordering as Pesciolini31, but the captions are rotated to StrTmp(2), StrTmp(3),
    ''' StrTmp(1). The largest, StrTmp(1), sits at position 3 and the smallest, StrTmp(3), at
    ''' position 2.
    ''' </summary>
    Private Sub Pesciolini32()
        With FormEs01.LabelConsegna
            .Text = "I " & StrTmp(1) & " sono più dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(2) & " sono più dei " & StrTmp(3) & ". "
        End With

        Dim Caso As Integer = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 3
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero maggiore? "
                End With
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero minore? "
                End With
        End Select

        MostraPanelTrePulsanti(StrTmp(2), StrTmp(3), StrTmp(1))
    End Sub
    ''' <summary>
    ''' Same ordering, with captions StrTmp(3), StrTmp(1), StrTmp(2). The largest, StrTmp(1), is
    ''' position 2 and the smallest, StrTmp(3), is position 1.
    ''' </summary>
    Private Sub Pesciolini33()
        With FormEs01.LabelConsegna
            .Text = "I " & StrTmp(1) & " sono più dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(2) & " sono più dei " & StrTmp(3) & ". "
        End With

        Dim Caso As Integer = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero maggiore? "
                End With
            Case 1
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero minore? "
                End With
        End Select

        MostraPanelTrePulsanti(StrTmp(3), StrTmp(1), StrTmp(2))
    End Sub
    ''' <summary>
    ''' The two sentences give StrTmp(3) &gt; StrTmp(1) &gt; StrTmp(2). With captions StrTmp(3),
    ''' StrTmp(1), StrTmp(2), the largest is position 1 and the smallest is position 3.
    ''' </summary>
    Private Sub Pesciolini34()
        With FormEs01.LabelConsegna
            .Text = "I " & StrTmp(1) & " sono più dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(3) & " sono più dei " & StrTmp(1) & ". "
        End With

        Dim Caso As Integer = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero maggiore? "
                End With
            Case 1
                NumeroEsatto = 3
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero minore? "
                End With
        End Select

        MostraPanelTrePulsanti(StrTmp(3), StrTmp(1), StrTmp(2))
    End Sub
    ''' <summary>
    ''' Same ordering as Pesciolini34 (StrTmp(3) largest, StrTmp(2) smallest), with captions in
    ''' order 1, 2, 3. That gives 3 for "maggiore" and 2 for "minore".
    ''' </summary>
    Private Sub Pesciolini35()
        With FormEs01.LabelConsegna
            .Text = "I " & StrTmp(1) & " sono più dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(3) & " sono più dei " & StrTmp(1) & ". "
        End With

        Dim Caso As Integer = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 3
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero maggiore? "
                End With
            Case 1
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero minore? "
                End With
        End Select

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), StrTmp(3))
    End Sub
    ''' <summary>
    ''' "Meno" reverses the comparisons, giving StrTmp(2) &gt; StrTmp(1) &gt; StrTmp(3). With
    ''' captions 1, 2, 3, the largest is position 2 and the smallest is position 3.
    ''' </summary>
    Private Sub Pesciolini36()
        With FormEs01.LabelConsegna
            .Text = "I " & StrTmp(1) & " sono meno dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(3) & " sono meno dei " & StrTmp(1) & ". "
        End With

        Dim Caso As Integer = MioRandom.Next(2)
        Select Case Caso
            Case 0
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero maggiore? "
                End With
            Case 1
                NumeroEsatto = 3
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero minore? "
                End With
        End Select

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), StrTmp(3))
    End Sub
    ''' <summary>
    ''' Two different counts; the answer is found by comparing them instead of being fixed in
    ''' advance.
    ''' </summary>
    Private Sub Pesciolini37()
        Dim temp1, temp2 As Integer
        Dim Caso As Integer

        temp1 = MioRandom.Next(2, NumeroMassimo + 1)
        temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        ' Excluding a tie makes "maggiore" and "minore" always have exactly one of the two colours
        ' as the answer, so the third caption "pesci" is never the correct one.
        Do While temp2 = temp1
            temp2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(temp1) & StrTmp(1) & " e " & NumLett(temp2) & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(2)
        Select Case Caso
            Case 0
                ' Example: temp1=5 and temp2=3 give 1 for "maggiore" and 2 for "minore". Swapping
                ' the values swaps both answers.
                If temp1 > temp2 Then
                    NumeroEsatto = 1
                Else
                    NumeroEsatto = 2
                End If
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero maggiore? "
                End With
            Case 1
                If temp1 < temp2 Then
                    NumeroEsatto = 1
                Else
                    NumeroEsatto = 2
                End If
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono in numero minore? "
                End With
        End Select

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), "pesci")
    End Sub
    ''' <summary>
    ''' Both colours start with the same count temp1. After two fish of one colour are given away,
    ''' the other colour is more numerous and the reduced colour is less numerous.
    ''' </summary>
    Private Sub Pesciolini38()
        Dim Caso As Integer
        Dim temp1 As Integer

        ' The lower bound 3 keeps at least one fish of the reduced colour after two are given
        ' away.
        temp1 = MioRandom.Next(3, NumeroMassimo + 1)
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(temp1) & StrTmp(1) & " e " & NumLett(temp1) & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(4)
        Select Case Caso
            ' Cases 0 and 1 remove two of StrTmp(1), so StrTmp(2) is larger (2) and StrTmp(1)
            ' smaller (1). Cases 2 and 3 remove two of StrTmp(2), which swaps the answers.
            Case 0
                With FormEs01.LabelConsegna
                    .Text &= "Luca regala a Michela due " & StrTmp(1) & ". "
                End With
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono ora in numero maggiore nell'acquario? "
                End With
            Case 1
                With FormEs01.LabelConsegna
                    .Text &= "Luca regala a Michela due " & StrTmp(1) & ". "
                End With
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono ora in numero minore nell'acquario? "
                End With
            Case 2
                With FormEs01.LabelConsegna
                    .Text &= "Luca regala a Michela due " & StrTmp(2) & ". "
                End With
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono ora in numero maggiore nell'acquario? "
                End With
            Case 3
                With FormEs01.LabelConsegna
                    .Text &= "Luca regala a Michela due " & StrTmp(2) & ". "
                End With
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono ora in numero minore nell'acquario? "
                End With
        End Select

        MostraPanelDuePulsanti(StrTmp(1), StrTmp(2))
    End Sub
    ''' <summary>
    ''' Equal starting counts as in Pesciolini38, but here two fish are received. The colour that
    ''' gains is larger and the other is smaller.
    ''' </summary>
    Private Sub Pesciolini39()
        Dim Caso As Integer
        Dim temp1 As Integer

        temp1 = MioRandom.Next(3, NumeroMassimo + 1)
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(temp1) & StrTmp(1) & " e " & NumLett(temp1) & StrTmp(2) & ". "
        End With

        Caso = MioRandom.Next(4)
        Select Case Caso
            ' Cases 0 and 1 add to StrTmp(1), so it is larger (1) and StrTmp(2) is smaller (2).
            ' Cases 2 and 3 add to StrTmp(2), which gives larger 2 and smaller 1.
            Case 0
                With FormEs01.LabelConsegna
                    .Text &= "Michela gli regala due " & StrTmp(1) & ". "
                End With
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono ora in numero maggiore? "
                End With
            Case 1
                With FormEs01.LabelConsegna
                    .Text &= "Michela gli regala due  " & StrTmp(1) & ". "
                End With
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono ora in numero minore? "
                End With
            Case 2
                With FormEs01.LabelConsegna
                    .Text &= "Michela gli regala due  " & StrTmp(2) & ". "
                End With
                NumeroEsatto = 2
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono ora in numero maggiore? "
                End With
            Case 3
                With FormEs01.LabelConsegna
                    .Text &= "Michela gli regala due  " & StrTmp(2) & ". "
                End With
                NumeroEsatto = 1
                With FormEs01.LabelConsegna
                    .Text &= "Quali sono ora in numero minore? "
                End With
        End Select

        MostraPanelDuePulsanti(StrTmp(1), StrTmp(2))
    End Sub
    ''' <summary>
    ''' Half the fish are one colour and half the other, so the third caption "sono tanti uguali"
    ''' (equal amounts) is correct.
    ''' </summary>
    Private Sub Pesciolini40()
        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca ci sono alcuni pesci. "

        With FormEs01.LabelConsegna
            ' Removing "pesci" without its space keeps the spaces on both sides of the colour
            ' word, so the sentence names only the colour.
            .Text &= "Metà sono " & StrTmp(1).Replace("pesci", "") & " e gli altri sono " & StrTmp(2).Replace("pesci", "") & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Sono in numero maggiore i " & StrTmp(1) & " o i " & StrTmp(2) & "? "
        End With

        NumeroEsatto = 3

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' StrTmp(1) is said to be double StrTmp(2), so StrTmp(1) is more numerous and the answer is
    ''' caption 1.
    ''' </summary>
    Private Sub Pesciolini41()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & StrTmp(1) & " e " & StrTmp(2) & ".  "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(1) & " sono il doppio dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Sono in numero maggiore i " & StrTmp(1) & " o i " & StrTmp(2) & "? "
        End With

        NumeroEsatto = 1

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' StrTmp(2) is double StrTmp(1), so the smaller group is StrTmp(1), caption 1.
    ''' </summary>
    Private Sub Pesciolini42()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & StrTmp(1) & " e " & StrTmp(2) & ".  "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(2) & " sono il doppio dei " & StrTmp(1) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Sono in numero minore i " & StrTmp(1) & " o i " & StrTmp(2) & "? "
        End With

        NumeroEsatto = 1

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' StrTmp(1) is double StrTmp(2), so the smaller group is StrTmp(2), caption 2.
    ''' </summary>
    Private Sub Pesciolini43()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & StrTmp(1) & " e " & StrTmp(2) & ".  "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(1) & " sono il doppio dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Sono in numero minore i " & StrTmp(1) & " o i " & StrTmp(2) & "? "
        End With

        NumeroEsatto = 2

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' StrTmp(1) is half of StrTmp(2), which makes StrTmp(1) the smaller group: caption 1.
    ''' </summary>
    Private Sub Pesciolini44()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & StrTmp(1) & " e " & StrTmp(2) & ".  "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(1) & " sono la metà dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Sono in numero minore i " & StrTmp(1) & " o i " & StrTmp(2) & "? "
        End With

        NumeroEsatto = 1

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' StrTmp(2) is half of StrTmp(1), which makes StrTmp(2) the smaller group: caption 2.
    ''' </summary>
    Private Sub Pesciolini45()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & StrTmp(1) & " e " & StrTmp(2) & ".  "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(2) & " sono la metà dei " & StrTmp(1) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Sono in numero minore i " & StrTmp(1) & " o i " & StrTmp(2) & "? "
        End With

        NumeroEsatto = 2

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' StrTmp(2) is half of StrTmp(1), so StrTmp(1) is more numerous: caption 1.
    ''' </summary>
    Private Sub Pesciolini46()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & StrTmp(1) & " e " & StrTmp(2) & ".  "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(2) & " sono la metà dei " & StrTmp(1) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Sono in numero maggiore i " & StrTmp(1) & " o i " & StrTmp(2) & "? "
        End With

        NumeroEsatto = 1

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' StrTmp(1) is half of StrTmp(2), so StrTmp(2) is more numerous: caption 2.
    ''' </summary>
    Private Sub Pesciolini47()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & StrTmp(1) & " e " & StrTmp(2) & ".  "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I " & StrTmp(1) & " sono la metà dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Sono in numero maggiore i " & StrTmp(1) & " o i " & StrTmp(2) & "? "
        End With

        NumeroEsatto = 2

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' The same half-and-half fact as Pesciolini40 in one sentence, so the equal-amount caption (3)
    ''' is expected.
    ''' </summary>
    Private Sub Pesciolini48()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca la metà dei pesci sono " & StrTmp(1).Replace("pesci", "") & " e gli altri sono " & StrTmp(2).Replace("pesci", "") & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Sono in numero maggiore i " & StrTmp(1) & " o i " & StrTmp(2) & "? "
        End With

        NumeroEsatto = 3

        MostraPanelTrePulsanti(StrTmp(1), StrTmp(2), "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' The prompt ends mid-sentence and is completed by the caption the player picks. StrTmp(1)
    ''' outnumber StrTmp(2), so "di più" (caption 1) is right.
    ''' </summary>
    Private Sub Pesciolini49()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca i " & StrTmp(1) & " sono più dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I" & StrTmp(1) & " sono "
        End With

        NumeroEsatto = 1

        MostraPanelTrePulsanti("di più", "di meno", "tanti uguali")
    End Sub
    ''' <summary>
    ''' StrTmp(2) are the smaller group. Among the captions "più tanti", "più pochi" and the equal
    ''' option, "più pochi" is position 2.
    ''' </summary>
    Private Sub Pesciolini50()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca i " & StrTmp(1) & " sono più dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I" & StrTmp(2) & " sono "
        End With

        NumeroEsatto = 2

        MostraPanelTrePulsanti("più tanti", "più pochi", "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' StrTmp(1) are fewer than StrTmp(2), so StrTmp(2) are "più tanti", caption 1.
    ''' </summary>
    Private Sub Pesciolini51()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca i " & StrTmp(1) & " sono meno dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I" & StrTmp(2) & " sono "
        End With

        NumeroEsatto = 1

        MostraPanelTrePulsanti("più tanti", "più pochi", "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' StrTmp(1) are fewer than StrTmp(2), so StrTmp(1) are "più pochi", caption 2.
    ''' </summary>
    Private Sub Pesciolini52()
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca i " & StrTmp(1) & " sono meno dei " & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "I" & StrTmp(1) & " sono "
        End With

        NumeroEsatto = 2

        MostraPanelTrePulsanti("più tanti", "più pochi", "sono tanti uguali")
    End Sub
    ''' <summary>
    ''' No colours or counts are used. Receiving new fish means there are now more, so "di più" (1)
    ''' is expected.
    ''' </summary>
    Private Sub Pesciolini53()
        FormEs01.LabelConsegna.Text = "A Luca hanno regalato alcuni nuovi pesciolini. "

        With FormEs01.LabelConsegna
            .Text &= "Ora i pesciolini sono "
        End With

        NumeroEsatto = 1

        MostraPanelTrePulsanti("di più", "di meno", "tanti uguali")
    End Sub
    ''' <summary>
    ''' Same gift story, seen from before the gift: there were fewer then, so "di meno" (2) is
    ''' expected.
    ''' </summary>
    Private Sub Pesciolini54()
        FormEs01.LabelConsegna.Text = "A Luca hanno regalato alcuni nuovi pesciolini. "

        With FormEs01.LabelConsegna
            .Text &= "Prima i pesciolini erano "
        End With

        NumeroEsatto = 2

        MostraPanelTrePulsanti("di più", "di meno", "tanti uguali")
    End Sub
    ''' <summary>
    ''' After giving fish away the owner has fewer, so the answer is "di meno" (2).
    ''' </summary>
    Private Sub Pesciolini55()
        FormEs01.LabelConsegna.Text = "Luca ha regalato a Michela alcuni dei suoi pesciolini. "

        With FormEs01.LabelConsegna
            .Text &= "Ora i pesciolini di Luca sono "
        End With

        NumeroEsatto = 2

        MostraPanelTrePulsanti("di più", "di meno", "tanti uguali")
    End Sub
    ''' <summary>
    ''' Before giving fish away the owner had more, so the answer is "di più" (1).
    ''' </summary>
    Private Sub Pesciolini56()
        FormEs01.LabelConsegna.Text = "Luca ha regalato a Michela alcuni dei suoi pesciolini. "

        With FormEs01.LabelConsegna
            .Text &= "Prima i pesciolini di Luca erano "
        End With

        NumeroEsatto = 1

        MostraPanelTrePulsanti("di più", "di meno", "tanti uguali")
    End Sub
    ''' <summary>
    ''' Adding another person's fish to the aquarium leaves more fish in it now, so caption 1 is
    ''' expected.
    ''' </summary>
    Private Sub Pesciolini57()
        FormEs01.LabelConsegna.Text = "Michela mette i suoi pesciolini nell'acquario di Luca. "

        With FormEs01.LabelConsegna
            .Text &= "Ora i pesciolini nell'acquario sono "
        End With

        NumeroEsatto = 1

        MostraPanelTrePulsanti("di più", "di meno", "tanti uguali")
    End Sub
    ''' <summary>
    ''' Before the fish were added the aquarium held fewer, so caption 2 is expected.
    ''' </summary>
    Private Sub Pesciolini58()
        FormEs01.LabelConsegna.Text = "Michela mette i suoi pesciolini nell'acquario di Luca. "

        With FormEs01.LabelConsegna
            .Text &= "Prima i pesciolini nell'acquario erano "
        End With

        NumeroEsatto = 2

        MostraPanelTrePulsanti("di più", "di meno", "tanti uguali")
    End Sub
    ''' <summary>
    ''' Some fish of StrTmp(1) are swapped for the same number of StrTmp(2), so the total does not
    ''' change and "tanti uguali" (3) is correct.
    ''' </summary>
    Private Sub Pesciolini59()
        With FormEs01.LabelConsegna
            .Text = "Luca ha sostituito alcuni " & StrTmp(1) & " del suo acquario con altreattanti " & StrTmp(2) & ". "
        End With

        With FormEs01.LabelConsegna
            .Text &= "Prima i pesciolini nell'acquario erano "
        End With

        NumeroEsatto = 3

        MostraPanelTrePulsanti("di più", "di meno", "tanti uguali")
    End Sub
    ''' <summary>
    ''' Same one-for-one replacement as Pesciolini59, asked about the present; the total is still
    ''' unchanged, so the answer is 3.
    ''' </summary>
    Private Sub Pesciolini60()
        With FormEs01.LabelConsegna
            .Text = "Luca ha sostituito alcuni " & StrTmp(1) & " del suo acquario con altreattanti " & StrTmp(2) & ". "
        End With

        With FormEs01.LabelConsegna
            .Text &= "Ora i pesciolini nell'acquario sono "
        End With

        NumeroEsatto = 3

        MostraPanelTrePulsanti("di più", "di meno", "tanti uguali")
    End Sub
    ''' <summary>
    ''' Two colour counts whose sum is the typed answer. Both counts are redrawn together until
    ''' their sum fits within NumeroMassimo.
    ''' </summary>
    Private Sub Pesciolini61()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        ' This keeps the answer within the same bound as a single count. Example with
        ' NumeroMassimo 10: draws 7 and 5 (sum 12) are rejected, while 4 and 5 (sum 9) are kept.
        ' Since each value is at least 2, the loop can only end if NumeroMassimo is at least 4.
        Do While Caso + Caso2 > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & " e " & NumLett(Caso2) & StrTmp(2) & ". "
        End With

        NumeroEsatto = Caso + Caso2
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ci sono nell'acquario? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Starting colour count plus a purchased second colour. The sum is bounded by the same redraw
    ''' loop as Pesciolini61.
    ''' </summary>
    Private Sub Pesciolini62()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While Caso + Caso2 > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & ". "

        With FormEs01.LabelConsegna
            .Text &= "Luca acquista ancora " & NumLett(Caso2) & StrTmp(2) & ". "
        End With

        NumeroEsatto = Caso + Caso2
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ci sono nell'acquario? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Visible fish plus hidden fish make up the whole aquarium, so the answer is the sum of the
    ''' two draws.
    ''' </summary>
    Private Sub Pesciolini63()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While Caso + Caso2 > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        FormEs01.LabelConsegna.Text = "Luca vede " & NumLett(Caso) & " pesci nel suo acquario. "

        With FormEs01.LabelConsegna
            .Text &= "Ci sono anche " & NumLett(Caso2) & " pesci nascosti dietro ai sassi. "
        End With

        NumeroEsatto = Caso + Caso2
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ci sono nell'acquario? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' A gift adds Caso2 fish to the Caso already owned. The answer is the new total, kept at or
    ''' below NumeroMassimo by the redraw loop.
    ''' </summary>
    Private Sub Pesciolini64()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While Caso + Caso2 > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        FormEs01.LabelConsegna.Text = "Luca ha " & NumLett(Caso) & " pesci nel suo acquario. "

        With FormEs01.LabelConsegna
            .Text &= "Marina gliene regala ancora " & NumLett(Caso2) & ". "
        End With

        NumeroEsatto = Caso + Caso2
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ci sono ora nell'acquario? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Fish coming out from behind the rocks add to the ones already seen, so the visible total
    ''' becomes Caso + Caso2.
    ''' </summary>
    Private Sub Pesciolini65()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While Caso + Caso2 > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        FormEs01.LabelConsegna.Text = "Luca vede " & NumLett(Caso) & " pesci nel suo acquario. "

        With FormEs01.LabelConsegna
            .Text &= "Da dietro ai sassi ne sbucano " & NumLett(Caso2) & ". "
        End With

        NumeroEsatto = Caso + Caso2
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini vede ora Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Three colour counts summed. Every value is at least 2, so the redraw loop can only finish if
    ''' NumeroMassimo is at least 6.
    ''' </summary>
    Private Sub Pesciolini66()
        Dim Caso, Caso2, Caso3 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Caso3 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While Caso + Caso2 + Caso3 > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
            Caso3 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & ", " & NumLett(Caso2) & StrTmp(2) & " e " & NumLett(Caso3) & StrTmp(3) & ". "
        End With

        NumeroEsatto = Caso + Caso2 + Caso3
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ci sono nell'acquario? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Adds one gifted fish to Caso. The upper bound NumeroMassimo is excluded here, so Caso is at
    ''' most NumeroMassimo - 1 and the answer Caso + 1 stays within NumeroMassimo.
    ''' </summary>
    Private Sub Pesciolini67()
        Dim Caso As Integer

        Caso = MioRandom.Next(2, NumeroMassimo)
        FormEs01.LabelConsegna.Text = "La mamma regala un nuovo pesciolino a Luca, che ne aveva già " & NumLett(Caso) & ". "

        NumeroEsatto = Caso + 1
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ha ora Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Builds the same single-gift problem and answer as Pesciolini67, with the same bound.
    ''' </summary>
    Private Sub Pesciolini68()
        Dim Caso As Integer

        Caso = MioRandom.Next(2, NumeroMassimo)
        FormEs01.LabelConsegna.Text = "La mamma regala un nuovo pesciolino a Luca, che ne aveva già " & NumLett(Caso) & ". "

        NumeroEsatto = Caso + 1
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ha ora Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Two colours plus one gifted fish of each, so the answer adds 2 to the two counts.
    ''' </summary>
    Private Sub Pesciolini69()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        ' The bound NumeroMassimo - 2 leaves room for the two gifted fish. Example with
        ' NumeroMassimo 10: Caso + Caso2 is at most 8, so the answer is at most 10. The loop needs
        ' NumeroMassimo of at least 6 to end.
        Do While (Caso + Caso2 > (NumeroMassimo - 2))
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & " e " & NumLett(Caso2) & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "La mamma gli regala un pesciolino per ognuno dei due colori. "
        End With

        NumeroEsatto = Caso + Caso2 + 2
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ha ora Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Some fish are said to hide, but hidden fish are still in the aquarium, so the answer is the
    ''' full count Caso + Caso2 and Caso3 only appears in the text.
    ''' </summary>
    Private Sub Pesciolini70()
        Dim Caso, Caso2, Caso3 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While (Caso + Caso2 > (NumeroMassimo - 2))
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        ' Caso3 is drawn from 2 up to one less than the total, so the stated hidden group is
        ' smaller than the whole aquarium.
        Caso3 = MioRandom.Next(2, (Caso + Caso2))

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & " e " & NumLett(Caso2) & StrTmp(2) & "; "
        End With
        With FormEs01.LabelConsegna
            .Text &= NumLett(Caso3) & " pesci si nascondono dietro ai sassi. "
        End With

        NumeroEsatto = Caso + Caso2
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ci sono nell'acquario? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Each colour has a hidden part, yet the question asks for everything in the aquarium. The
    ''' answer is Caso + Caso2, and the hidden numbers only appear in the text.
    ''' </summary>
    Private Sub Pesciolini71()
        Dim Caso, Caso2, Caso3, Caso4 As Integer

        ' The first draws start at 3 but any redraw starts at 2, so after the loop either count
        ' may be 2.
        Caso = MioRandom.Next(3, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(3, NumeroMassimo + 1)
        Do While (Caso + Caso2 > (NumeroMassimo - 2))
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        ' Each hidden part is drawn with Next(2, count): it is at least 2 and, whenever the colour
        ' count exceeds 2, smaller than that count.
        Caso3 = MioRandom.Next(2, Caso)
        Caso4 = MioRandom.Next(2, Caso2)

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & " e " & NumLett(Caso2) & StrTmp(2) & "; "
        End With
        With FormEs01.LabelConsegna
            .Text &= NumLett(Caso3) & StrTmp(1) & " e " & NumLett(Caso4) & StrTmp(2) & " si nascondono dietro ai sassi. "
        End With

        NumeroEsatto = Caso + Caso2
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ci sono nell'acquario? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Same setup as Pesciolini71, but the question asks only for the hidden fish. Example: Caso 5,
    ''' Caso2 4, Caso3 3 and Caso4 2 give the answer 5.
    ''' </summary>
    Private Sub Pesciolini72()
        Dim Caso, Caso2, Caso3, Caso4 As Integer

        Caso = MioRandom.Next(3, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(3, NumeroMassimo + 1)
        Do While (Caso + Caso2 > (NumeroMassimo - 2))
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop
        Caso3 = MioRandom.Next(2, Caso)
        Caso4 = MioRandom.Next(2, Caso2)

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & " e " & NumLett(Caso2) & StrTmp(2) & "; "
        End With
        With FormEs01.LabelConsegna
            .Text &= NumLett(Caso3) & StrTmp(1) & " e " & NumLett(Caso4) & StrTmp(2) & " si nascondono dietro ai sassi. "
        End With

        NumeroEsatto = Caso3 + Caso4
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini si nascondono dietro ai sassi? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Three draws with a gift of colour 1. Only colour 1 is asked about, so the answer is Caso +
    ''' Caso3 and Caso2 is a distractor. Example: 4 of colour 1, 2 of colour 2 and a gift of 3 give
    ''' 7.
    ''' </summary>
    Private Sub Pesciolini73()
        Dim Caso, Caso2, Caso3 As Integer

        Caso = MioRandom.Next(3, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(3, NumeroMassimo + 1)
        Caso3 = MioRandom.Next(3, NumeroMassimo + 1)
        ' Once redraws from 2 begin, the three values sum to at least 6, so the loop ends only if
        ' NumeroMassimo is at least 8.
        Do While (Caso + Caso2 + Caso3 > (NumeroMassimo - 2))
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
            Caso3 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & " e " & NumLett(Caso2) & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "La mamma gli regala ancora " & NumLett(Caso3) & StrTmp(1) & ". "
        End With

        NumeroEsatto = Caso + Caso3
        With FormEs01.LabelConsegna
            .Text &= "Quanti " & StrTmp(1) & " ha ora Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' The gift is of colour 2 and the question asks about colour 2, so the answer is Caso2 + Caso3
    ''' and Caso is the distractor.
    ''' </summary>
    Private Sub Pesciolini74()
        Dim Caso, Caso2, Caso3 As Integer

        Caso = MioRandom.Next(3, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(3, NumeroMassimo + 1)
        Caso3 = MioRandom.Next(3, NumeroMassimo + 1)
        Do While (Caso + Caso2 + Caso3 > (NumeroMassimo - 2))
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
            Caso3 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & " e " & NumLett(Caso2) & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "La mamma gli regala ancora " & NumLett(Caso3) & StrTmp(2) & ". "
        End With

        NumeroEsatto = Caso2 + Caso3
        With FormEs01.LabelConsegna
            .Text &= "Quanti " & StrTmp(2) & " ha ora Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' The gift is of colour 2 but the question asks about all fish, so all three draws are added.
    ''' </summary>
    Private Sub Pesciolini75()
        Dim Caso, Caso2, Caso3 As Integer

        Caso = MioRandom.Next(3, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(3, NumeroMassimo + 1)
        Caso3 = MioRandom.Next(3, NumeroMassimo + 1)
        Do While (Caso + Caso2 + Caso3 > (NumeroMassimo - 2))
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
            Caso3 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & " e " & NumLett(Caso2) & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "La mamma gli regala ancora " & NumLett(Caso3) & StrTmp(2) & ". "
        End With

        NumeroEsatto = Caso + Caso2 + Caso3
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesci ha ora Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' The total Caso + Caso2 is stated and only Caso fish are seen. The hidden fish are the
    ''' difference, Caso2.
    ''' </summary>
    Private Sub Pesciolini76()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(3, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(3, NumeroMassimo + 1)
        ' Bounding the sum keeps the stated total within NumeroMassimo, since it is the number
        ' printed in the text.
        Do While (Caso + Caso2) > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca ci sono " & NumLett(Caso + Caso2) & " pesciolini. "

        With FormEs01.LabelConsegna
            .Text &= "Luca ne vede però solo  " & NumLett(Caso) & ". "
        End With

        NumeroEsatto = Caso2

        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini si sono nascosti? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' The total is stated and Caso fish are hidden, so the visible fish are the remainder, Caso2.
    ''' </summary>
    Private Sub Pesciolini77()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(3, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(3, NumeroMassimo + 1)
        Do While (Caso + Caso2) > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca ci sono " & NumLett(Caso + Caso2) & " pesciolini; "

        With FormEs01.LabelConsegna
            .Text &= NumLett(Caso) & " si sono nascosti dietro ai sassi. "
        End With

        NumeroEsatto = Caso2

        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini vede Luca? "
        End With

        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' The total is stated and Caso fish are of colour 1, so the rest, Caso2, are of colour 2, and
    ''' that is the answer.
    ''' </summary>
    Private Sub Pesciolini78()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(3, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(3, NumeroMassimo + 1)
        Do While (Caso + Caso2) > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca ci sono " & NumLett(Caso + Caso2) & " pesciolini; "

        With FormEs01.LabelConsegna
            .Text &= NumLett(Caso) & " sono " & StrTmp(1).Replace(" pesci", "") & " e gli altri sono " & StrTmp(2).Replace(" pesci", "") & ". "
        End With

        NumeroEsatto = Caso2

        With FormEs01.LabelConsegna
            .Text &= "Quanti sono i " & StrTmp(2) & "? "
        End With

        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Subtraction: the total of two colours minus the Caso3 fish removed.
    ''' </summary>
    Private Sub Pesciolini79()
        Dim Caso, Caso2, Caso3 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While (Caso + Caso2) > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        ' Drawing Caso3 from 2 up to one less than the total leaves at least one fish. Example: 4
        ' + 3 = 7 allows 2 to 6, and a draw of 5 gives the answer 2.
        Caso3 = MioRandom.Next(2, (Caso + Caso2))

        With FormEs01.LabelConsegna
            .Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & " e " & NumLett(Caso2) & StrTmp(2) & ". "
        End With
        With FormEs01.LabelConsegna
            .Text &= "Luca ne toglie " & NumLett(Caso3) & ". "
        End With

        NumeroEsatto = Caso + Caso2 - Caso3
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini rimangono nell'acquario? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Removes one fish. Caso is at least 2, so the answer Caso - 1 is at least 1.
    ''' </summary>
    Private Sub Pesciolini80()
        Dim Caso As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)

        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & StrTmp(1) & ". "

        With FormEs01.LabelConsegna
            .Text &= "Luca toglie un pesciolino. "
        End With

        NumeroEsatto = Caso - 1

        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini rimangono nell'acquario? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' The colours are fixed in the text rather than taken from StrTmp. One fish is the exception,
    ''' so the rest number Caso - 1, which is at least 2 because Caso starts at 3.
    ''' </summary>
    Private Sub Pesciolini81()
        Dim Caso As Integer

        Caso = MioRandom.Next(3, NumeroMassimo + 1)

        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & " pesciolini. "

        With FormEs01.LabelConsegna
            .Text &= "Uno solo è diverso dagli altri: è tutto verde, mentre gli altri sono gialli. "
        End With

        NumeroEsatto = Caso - 1

        With FormEs01.LabelConsegna
            .Text &= "Quanti sono i pesciolini gialli? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Same pattern as Pesciolini81 with different fixed colours; the answer is again Caso - 1.
    ''' </summary>
    Private Sub Pesciolini82()
        Dim Caso As Integer

        Caso = MioRandom.Next(3, NumeroMassimo + 1)

        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca ci sono " & NumLett(Caso) & " pesciolini. "

        With FormEs01.LabelConsegna
            .Text &= "Uno solo è diverso dagli altri: è tutto giallo, mentre gli altri sono rossi. "
        End With

        NumeroEsatto = Caso - 1

        With FormEs01.LabelConsegna
            .Text &= "Quanti sono i pesciolini rossi? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' The current total and today's gift Caso are stated, so the count before the gift is Caso2.
    ''' </summary>
    Private Sub Pesciolini83()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While (Caso + Caso2) > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca ci sono " & NumLett(Caso + Caso2) & " pesciolini; "

        With FormEs01.LabelConsegna
            .Text &= NumLett(Caso) & " gli sono stati regalati oggi da Michela. "
        End With

        NumeroEsatto = Caso2

        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini aveva prima Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Caso of the total belong to another person, so the owner's share is Caso2.
    ''' </summary>
    Private Sub Pesciolini84()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While (Caso + Caso2) > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        FormEs01.LabelConsegna.Text = "Nell'acquario di Luca ci sono " & NumLett(Caso + Caso2) & " pesciolini. "

        With FormEs01.LabelConsegna
            .Text &= NumLett(Caso) & " sono di Michela e gli altri di Luca. "
        End With

        NumeroEsatto = Caso2

        With FormEs01.LabelConsegna
            .Text &= "Quanti sono i pesciolini di Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' The gift Caso and the new total are given, and the earlier count is recovered as Caso2.
    ''' </summary>
    Private Sub Pesciolini85()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While (Caso + Caso2) > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        FormEs01.LabelConsegna.Text = "Oggi è il compleanno di Luca. La mamma gli regala " & NumLett(Caso) & " pesciolini. "

        With FormEs01.LabelConsegna
            .Text &= "Ora nell'acquario ci sono " & NumLett(Caso + Caso2) & " pesciolini. "
        End With

        NumeroEsatto = Caso2

        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini aveva prima Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Caso fish leave a hidden group of Caso + Caso2, so Caso2 stay hidden.
    ''' </summary>
    Private Sub Pesciolini86()
        Dim Caso, Caso2 As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Do While (Caso + Caso2) > NumeroMassimo
            Caso = MioRandom.Next(2, NumeroMassimo + 1)
            Caso2 = MioRandom.Next(2, NumeroMassimo + 1)
        Loop

        FormEs01.LabelConsegna.Text = "Dietro ai sassi sono nascosti " & NumLett(Caso + Caso2) & " pesciolini. "

        With FormEs01.LabelConsegna
            .Text &= "Escono " & NumLett(Caso) & " pesciolini. "
        End With

        NumeroEsatto = Caso2

        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini sono ancora nascosti dietro ai sassi? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Halving problem. The count is built as an even number so that both halves are whole.
    ''' </summary>
    Private Sub Pesciolini87()
        Dim Caso As Integer

        ' Example with NumeroMassimo 9: 9 \ 2 = 4, so the draw is 1 to 4 and doubling gives an
        ' even count from 2 to 8, never above NumeroMassimo.
        Caso = MioRandom.Next(1, NumeroMassimo \ 2 + 1)
        Caso = Caso * 2
        FormEs01.LabelConsegna.Text = "Luca ha " & NumLett(Caso) & " pesciolini. "
        With FormEs01.LabelConsegna
            .Text &= "La metà sono rossi e gli altri gialli. "
        End With

        ' Caso is even, so the division leaves no remainder; the answer is exactly half, the size
        ' of each colour group.
        NumeroEsatto = Caso / 2
        With FormEs01.LabelConsegna
            .Text &= "Quanti sono i pesciolini gialli? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Only one fish is visible out of Caso, so the hidden fish number Caso - 1, which is at least
    ''' 1 because Caso starts at 2.
    ''' </summary>
    Private Sub Pesciolini88()
        Dim Caso As Integer

        Caso = MioRandom.Next(2, NumeroMassimo + 1)
        FormEs01.LabelConsegna.Text = "Nell'acquario si vede un solo pesciolino. "
        With FormEs01.LabelConsegna
            .Text &= "Luca sa che sono " & NumLett(Caso) & ". "
        End With

        NumeroEsatto = Caso - 1
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini sono nascosti dietro ai sassi? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Gives away half of an even count built the same way as in Pesciolini87, so the fish left are
    ''' exactly Caso / 2.
    ''' </summary>
    Private Sub Pesciolini89()
        Dim Caso As Integer

        Caso = MioRandom.Next(1, NumeroMassimo \ 2 + 1)
        Caso = Caso * 2
        FormEs01.LabelConsegna.Text = "Luca ha " & NumLett(Caso) & StrTmp(1) & ". "
        With FormEs01.LabelConsegna
            .Text &= "Ne regala la metà a Michela. "
        End With

        NumeroEsatto = Caso / 2
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini ha ora Luca? "
        End With
        MostraPanelTesto()
    End Sub
    ''' <summary>
    ''' Same even count and halving as Pesciolini89, but the question asks how many were given away.
    ''' That is also Caso / 2, because the two halves are equal.
    ''' </summary>
    Private Sub Pesciolini90()
        Dim Caso As Integer

        Caso = MioRandom.Next(1, NumeroMassimo \ 2 + 1)
        Caso = Caso * 2
        FormEs01.LabelConsegna.Text = "Luca ha " & NumLett(Caso) & StrTmp(1) & ". "
        With FormEs01.LabelConsegna
            .Text &= "Ne regala la metà a Michela. "
        End With

        NumeroEsatto = Caso / 2
        With FormEs01.LabelConsegna
            .Text &= "Quanti pesciolini regala a Michela? "
        End With
        MostraPanelTesto()
    End Sub
End Module
