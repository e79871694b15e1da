' Estimates an efficiency for each of three candidate pumps and flags whether the flow is below
' each candidate's threshold, with one routine for submersible models and one for vertical models.
' Each routine matches a name prefix in MelhorBombaOpção1, 2 and 3. It sets the option's threshold
' EfcN together with Eficiencia and Efc, calls that model's Rend routine, then copies the shared
' field Ef into Ef1, Ef2 or Ef3. Ef is cleared between options, so it must be read right after
' each block. ForaCurva1 to 3 are only ever set to True here, never cleared, so a caller must
' reset them before a new run.
Partial Public Class frmBombas
    Inherits Form

    ''' <summary>
    ''' The prefix tests run in order and the first match wins. The test lengths differ per model,
    ''' so a name beginning "BF120S" is not taken by the five-character "BF10S" test, because its
    ''' first five characters are "BF120". A name that matches no prefix leaves Efc1 at its previous
    ''' value and calls no Rend routine.
    ''' </summary>
    Sub OrdemSubmersivel()

        ' Procura a eficiência máxima da 1ª opção

        If Mid(MelhorBombaOpção1, 1, 6) = "BF1.5S" Then

            Efc1 = 200
            Eficiencia = 39.1
            Efc = Efc1

            ' Efc and Eficiencia are assigned before the call, so any use of them inside RendBF1_5
            ' sees this model's values; the option's result is then read from Ef below.
            RendBF1_5()

        ElseIf Mid(MelhorBombaOpção1, 1, 6) = "BF2.8S" Then

            Efc1 = 600
            Eficiencia = 48.44
            Efc = Efc1

            RendBF2_8()

        ElseIf Mid(MelhorBombaOpção1, 1, 4) = "BF4S" Then

            Efc1 = 1000
            Eficiencia = 51.66
            Efc = Efc1

            RendBF4()

        ElseIf Mid(MelhorBombaOpção1, 1, 6) = "BF5.5S" Then

            Efc1 = 1500
            Eficiencia = 58.7
            Efc = Efc1

            RendBF5_5()

        ElseIf Mid(MelhorBombaOpção1, 1, 5) = "BF10S" Then

            Efc1 = 2000
            Eficiencia = 62.8
            Efc = Efc1

            RendBF10()

        ElseIf Mid(MelhorBombaOpção1, 1, 5) = "BF13S" Then

            Efc1 = 3000
            Eficiencia = 62.66
            Efc = Efc1

            RendBF13()

        ElseIf Mid(MelhorBombaOpção1, 1, 5) = "BF20S" Then

            Efc1 = 8000
            Eficiencia = 61.03
            Efc = Efc1

            RendBF20()

        ElseIf Mid(MelhorBombaOpção1, 1, 5) = "BF21S" Then

            Efc1 = 10000
            Eficiencia = 62.62
            RendBF21()

        ElseIf Mid(MelhorBombaOpção1, 1, 5) = "BF35S" Then

            Efc1 = 15000
            Eficiencia = 62.89
            Efc = Efc1

            RendBF35()

        ElseIf Mid(MelhorBombaOpção1, 1, 5) = "BF60S" Then

            Efc1 = 25000
            Eficiencia = 66.08
            Efc = Efc1

            RendBF60()

        ElseIf Mid(MelhorBombaOpção1, 1, 5) = "BF80S" Then

            Efc1 = 30000
            Eficiencia = 71.66
            Efc = Efc1

            RendBF80()

        ElseIf Mid(MelhorBombaOpção1, 1, 6) = "BF120S" Then

            Efc1 = 40000
            Eficiencia = 75.44
            Efc = Efc1

            RendBF120()
        End If

        ' Ef is not cleared before the first option, so if no prefix matched, Ef1 takes whatever
        ' Ef held on entry.
        Ef1 = Ef

        ' The comparison is strict: with BF1.5S (Efc1 = 200), a Caud of 150 sets ForaCurva1, while
        ' a Caud of 200 does not.
        If Caud < Efc1 Then

            ForaCurva1 = True

        End If

        ' Clearing Ef here means an unmatched second option yields Ef2 = 0 rather than the first
        ' option's value.
        Ef = 0

        ' Procura a eficiência máxima da 2ª opção

        If Mid(MelhorBombaOpção2, 1, 6) = "BF1.5S" Then

            Efc2 = 200
            Eficiencia = 39.1
            Efc = Efc2

            RendBF1_5()

        ElseIf Mid(MelhorBombaOpção2, 1, 6) = "BF2.8S" Then

            Efc2 = 600
            Eficiencia = 48.44
            Efc = Efc2

            RendBF2_8()

        ElseIf Mid(MelhorBombaOpção2, 1, 4) = "BF4S" Then

            Efc2 = 1000
            Eficiencia = 51.66
            Efc = Efc2

            RendBF4()

        ElseIf Mid(MelhorBombaOpção2, 1, 6) = "BF5.5S" Then

            Efc2 = 1500
            Eficiencia = 58.7
            Efc = Efc2

            RendBF5_5()

        ElseIf Mid(MelhorBombaOpção2, 1, 5) = "BF10S" Then

            Efc2 = 2000
            Eficiencia = 62.8
            Efc = Efc2

            RendBF10()

        ElseIf Mid(MelhorBombaOpção2, 1, 5) = "BF13S" Then

            Efc2 = 3000
            Eficiencia = 62.66
            Efc = Efc2

            RendBF13()

        ElseIf Mid(MelhorBombaOpção2, 1, 5) = "BF20S" Then

            Efc2 = 8000
            Eficiencia = 61.03
            Efc = Efc2

            RendBF20()

        ElseIf Mid(MelhorBombaOpção2, 1, 5) = "BF21S" Then

            Efc2 = 10000
            Eficiencia = 62.62
            RendBF21()

        ElseIf Mid(MelhorBombaOpção2, 1, 5) = "BF35S" Then

            Efc2 = 15000
            Eficiencia = 62.89
            Efc = Efc2

            RendBF35()

        ElseIf Mid(MelhorBombaOpção2, 1, 5) = "BF60S" Then

            Efc2 = 25000
            Eficiencia = 66.08
            Efc = Efc2

            RendBF60()

        ElseIf Mid(MelhorBombaOpção2, 1, 5) = "BF80S" Then

            Efc2 = 30000
            Eficiencia = 71.66
            Efc = Efc2

            RendBF80()

        ElseIf Mid(MelhorBombaOpção2, 1, 6) = "BF120S" Then

            Efc2 = 40000
            Eficiencia = 75.44
            Efc = Efc2

            RendBF120()
        End If

        Ef2 = Ef

        ' With BF20S (Efc2 = 8000), any Caud below 8000 flags ForaCurva2; if no prefix matched,
        ' Efc2 keeps its value from an earlier run.
        If Caud < Efc2 Then

            ForaCurva2 = True

        End If

        ' Reset so the third option also starts from zero when its name matches nothing.
        Ef = 0

        ' Procura a Eficiência máxima da 3ª opção

        If Mid(MelhorBombaOpção3, 1, 6) = "BF1.5S" Then

            Efc3 = 200
            Eficiencia = 39.1
            Efc = Efc3

            RendBF1_5()

        ElseIf Mid(MelhorBombaOpção3, 1, 6) = "BF2.8S" Then

            Efc3 = 600
            Eficiencia = 48.44
            Efc = Efc3

            RendBF2_8()

        ElseIf Mid(MelhorBombaOpção3, 1, 4) = "BF4S" Then

            Efc3 = 1000
            Eficiencia = 51.66
            Efc = Efc3

            RendBF4()

        ElseIf Mid(MelhorBombaOpção3, 1, 6) = "BF5.5S" Then

            Efc3 = 1500
            Eficiencia = 58.7
            Efc = Efc3

            RendBF5_5()

        ElseIf Mid(MelhorBombaOpção3, 1, 5) = "BF10S" Then

            Efc3 = 2000
            Eficiencia = 62.8
            Efc = Efc3

            RendBF10()

        ElseIf Mid(MelhorBombaOpção3, 1, 5) = "BF13S" Then

            Efc3 = 3000
            Eficiencia = 62.66
            Efc = Efc3

            RendBF13()

        ElseIf Mid(MelhorBombaOpção3, 1, 5) = "BF20S" Then

            Efc3 = 8000
            Eficiencia = 61.03
            Efc = Efc3

            RendBF20()

        ElseIf Mid(MelhorBombaOpção3, 1, 5) = "BF21S" Then

            Efc3 = 10000
            Eficiencia = 62.62
            RendBF21()

        ElseIf Mid(MelhorBombaOpção3, 1, 5) = "BF35S" Then

            Efc3 = 15000
            Eficiencia = 62.89
            Efc = Efc3

            RendBF35()

        ElseIf Mid(MelhorBombaOpção3, 1, 5) = "BF60S" Then

            Efc3 = 25000
            Eficiencia = 66.08
            Efc = Efc3

            RendBF60()

        ElseIf Mid(MelhorBombaOpção3, 1, 5) = "BF80S" Then

            Efc3 = 30000
            Eficiencia = 71.66
            Efc = Efc3

            RendBF80()

        ElseIf Mid(MelhorBombaOpção3, 1, 6) = "BF120S" Then

            Efc3 = 40000
            Eficiencia = 75.44
            Efc = Efc3

            RendBF120()
        End If

        ' No reset follows, so Ef is left holding the third option's value after this routine
        ' returns.
        Ef3 = Ef

        If Caud < Efc3 Then

            ForaCurva3 = True

        End If

    End Sub

    ''' <summary>
    ''' Makes the same three-option pass as OrdemSubmersivel, but only for the BF6V, BF9V and BF14V
    ''' prefixes, and scales Ef after two of the Rend calls.
    ''' </summary>
    Sub OrdemVertical()

        ' Procura a eficiência máxima da 1ª opção VERTICAL

        If Mid(MelhorBombaOpção1, 1, 4) = "BF6V" Then

            Efc1 = 1000
            Eficiencia = 47.17
            Efc = Efc1

            RendBF6V()

            ' The scaling runs after RendBF6V, so it applies to whatever Ef that call left: an Ef
            ' of 50 becomes 50.5.
            Ef *= 1.01

        ElseIf Mid(MelhorBombaOpção1, 1, 4) = "BF9V" Then

            Efc1 = 2000
            Eficiencia = 55.47
            Efc = Efc1

            RendBF9V()

        ElseIf Mid(MelhorBombaOpção1, 1, 5) = "BF14V" Then

            Efc1 = 3000
            Eficiencia = 60.92
            Efc = Efc1

            RendBF14V()

            ' Reduces the BF14V result by a fifth, so 60 becomes 48; a BF9V result is left
            ' unscaled.
            Ef *= 0.8

        End If

        ' As in the submersible pass, Ef is not cleared before the first option, so an unmatched
        ' name carries in the value Ef held on entry.
        Ef1 = Ef

        If Caud < Efc1 Then

            ForaCurva1 = True

        End If

        ' Clearing Ef here keeps the first option's scaled value from reaching Ef2.
        Ef = 0

        ' Procura a eficiência máxima da 2ª opção VERTICAL

        If Mid(MelhorBombaOpção2, 1, 4) = "BF6V" Then

            Efc2 = 1000
            Eficiencia = 47.17
            Efc = Efc2

            RendBF6V()

            Ef *= 1.01

        ElseIf Mid(MelhorBombaOpção2, 1, 4) = "BF9V" Then

            Efc2 = 2000
            Eficiencia = 55.47
            Efc = Efc2

            RendBF9V()

        ElseIf Mid(MelhorBombaOpção2, 1, 5) = "BF14V" Then

            Efc2 = 3000
            Eficiencia = 60.92
            Efc = Efc2

            RendBF14V()

            Ef *= 0.8

        End If

        Ef2 = Ef

        ' With BF9V (Efc2 = 2000), a Caud of 1999 sets ForaCurva2 and a Caud of 2000 does not.
        If Caud < Efc2 Then

            ForaCurva2 = True

        End If

        Ef = 0

        ' Procura a eficiência máxima da 3ª opção VERTICAL

        If Mid(MelhorBombaOpção3, 1, 4) = "BF6V" Then

            Efc3 = 1000
            Eficiencia = 47.17
            Efc = Efc3

            RendBF6V()

            Ef *= 1.01

        ElseIf Mid(MelhorBombaOpção3, 1, 4) = "BF9V" Then

            Efc3 = 2000
            Eficiencia = 55.47
            Efc = Efc3

            RendBF9V()

        ElseIf Mid(MelhorBombaOpção3, 1, 5) = "BF14V" Then

            Efc3 = 3000
            Eficiencia = 60.92
            Efc = Efc3

            RendBF14V()

            ' For the third option this factor is 0.8, so 50 becomes 40. That matches the 0.8
            ' used for the first two options.
            Ef *= 0.8

        End If

        ' Ef3 receives the scaled value, and Ef itself is not reset afterward.
        Ef3 = Ef

        If Caud < Efc3 Then

            ForaCurva3 = True

        End If

    End Sub

End Class
