' Chooses a pump family and stage count for the requested flow Caud, then rounds the motor size
' and loads the family's data, all through module-level fields rather than parameters.
' CalculaBomba clears three candidate slots and runs each family's XCaudAltExtra and Rend
' routines, either for every family whose flow band contains Caud or only for the family named in
' frmBombas.lblSelect; AtribuiRend queues each resulting Ef. CalcExtra interpolates a head along
' one curve segment and fills the first free candidate slot. SelectBomba keeps the slot with the
' best efficiency, splits its type string and computes NTurb, and DadosBombasAvançadas reads
' BombaFamilia and MotHP.
Partial Module ModuloBombasExtra

#Region "Seleccção da Bomba para os modelos Extra BF1.5 até BF10"

    ''' <summary>
    ''' Pairs RendValorN with MelhorBombaOpçãoN and MelhorAlturaOpçãoN by position and keeps the
    ''' pair with the highest efficiency. The results go to BombaTipo, Z, BombaFamilia, NTurb and
    ''' AltEncontrada; if no candidate was stored, Erro is set instead.
    ''' </summary>
    Private Sub SelectBomba()

        ' Each test uses >=, so ties go to the lowest slot, and with all three efficiencies at 0
        ' slot 1 wins. Example: values of 0.55, 0.62 and 0.62 fail the first test and select slot
        ' 2.
        If RendValor1 >= RendValor2 And RendValor1 >= RendValor3 Then
            BombaTipo = MelhorBombaOpção1
            Z = MelhorAlturaOpção1
        ElseIf RendValor2 >= RendValor1 And RendValor2 >= RendValor3 Then
            BombaTipo = MelhorBombaOpção2
            Z = MelhorAlturaOpção2
        ElseIf RendValor3 >= RendValor1 And RendValor3 >= RendValor2 Then
            BombaTipo = MelhorBombaOpção3
            Z = MelhorAlturaOpção3
        End If

        ' An empty type means the chosen slot was never filled by CalcExtra; the label is cleared,
        ' Erro is raised, and the sub exits before the parsing below runs on an empty string.
        If BombaTipo = "" Then
            MsgBox(Msg15, MsgBoxStyle.Critical, "Selvedor")
            frmBombas.lblSelect.Text = ""
            Erro = True
            Exit Sub
        End If

        I = InStr(BombaTipo, "S") + 1
        ' The family extracted here must match the exact strings that DadosBombasAvançadas tests,
        ' such as "BF1.5S", or no family data is loaded.
        BombaFamilia = Mid(BombaTipo, 1, I - 1)
        I = Mid(BombaTipo, I, BombaTipo.Length)

        ' Z divided by the stage count parsed above gives a per-stage value, and NTurb is Alt over
        ' that value. Example: Z 100 with 20 stages gives 5, so an Alt of 63 yields NTurb 12.6,
        ' which is not rounded here.
        NTurb = (Alt / (Z / I)) 'Calculo do numero de turbinas de extracção
        AltEncontrada = Z
    End Sub
#End Region

    ''' <summary>
    ''' Sets MotHP, MotKw and AltMotor together from a single table. Any later code that reads MotHP
    ''' sees the rounded rating, not the computed value.
    ''' </summary>
    Private Sub CalcMotor()

        ' The computed horsepower is rounded up to the next standard rating, with matching kW and
        ' AltMotor. Example: 8.2 HP becomes 10 HP and 7.5 kW. A value below 3 becomes 3 HP; a value
        ' above 200 matches no branch and is left as computed.
        If MotHP < 3 Or MotHP = 3 Then
            MotHP = 3
            MotKw = 2.2
            AltMotor = 356
        ElseIf MotHP > 3 And MotHP < 4 Or MotHP = 4 Then
            MotHP = 4
            MotKw = 3
            AltMotor = 507
        ElseIf MotHP > 4 And MotHP < 5 Or MotHP = 5 Then
            MotHP = 5
            MotKw = 4
            AltMotor = 545
        ElseIf MotHP > 5 And MotHP < 5.5 Or MotHP = 5.5 Then
            MotHP = 5.5
            MotKw = 4
            AltMotor = 583
        ElseIf MotHP > 5.5 And MotHP < 7.5 Or MotHP = 7.5 Then
            MotHP = 7.5
            MotKw = 5.5
            AltMotor = 697
        ElseIf MotHP > 7.5 And MotHP < 10 Or MotHP = 10 Then
            MotHP = 10
            MotKw = 7.5
            AltMotor = 774
        ElseIf MotHP > 10 And MotHP < 12.5 Or MotHP = 12.5 Then
            MotHP = 12.5
            MotKw = 9.3
            AltMotor = 679
        ElseIf MotHP > 12.5 And MotHP < 15 Or MotHP = 15 Then
            MotHP = 15
            MotKw = 11
            AltMotor = 712
        ElseIf MotHP > 15 And MotHP < 20 Or MotHP = 20 Then
            MotHP = 20
            MotKw = 15
            AltMotor = 777
        ElseIf MotHP > 20 And MotHP < 25 Or MotHP = 25 Then
            MotHP = 25
            MotKw = 18.5
            AltMotor = 842
        ElseIf MotHP > 25 And MotHP < 30 Or MotHP = 30 Then
            MotHP = 30
            MotKw = 22
            AltMotor = 907
        ElseIf MotHP > 30 And MotHP < 40 Or MotHP = 40 Then
            MotHP = 40
            MotKw = 30
            AltMotor = 1037
        ElseIf MotHP > 40 And MotHP < 50 Or MotHP = 50 Then
            MotHP = 50
            MotKw = 37
            AltMotor = 1405
        ElseIf MotHP > 50 And MotHP < 60 Or MotHP = 60 Then
            MotHP = 60
            MotKw = 45
            AltMotor = 1568
        ElseIf MotHP > 60 And MotHP < 70 Or MotHP = 70 Then
            MotHP = 70
            MotKw = 52
            ' PesMotor is assigned only in the 70 and 75 HP bands. Every other band leaves
            ' PesMotor with whatever value it already held.
            PesMotor = 179
            AltMotor = 1340
        ElseIf MotHP > 70 And MotHP < 75 Or MotHP = 75 Then
            MotHP = 75
            MotKw = 55
            PesMotor = 179
            AltMotor = 1340
        ElseIf MotHP > 75 And MotHP < 80 Or MotHP = 80 Then
            MotHP = 80
            MotKw = 60
            AltMotor = 1470
        ElseIf MotHP > 80 And MotHP < 90 Or MotHP = 90 Then
            MotHP = 90
            MotKw = 67
            AltMotor = 1470
        ElseIf MotHP > 75 And MotHP < 100 Or MotHP = 100 Then
            MotHP = 100
            MotKw = 75
            AltMotor = 1560
        ElseIf MotHP > 100 And MotHP < 110 Or MotHP = 110 Then
            MotHP = 110
            MotKw = 83
            AltMotor = 1740
        ElseIf MotHP > 100 And MotHP < 125 Or MotHP = 125 Then
            MotHP = 125
            MotKw = 93
            AltMotor = 1740
        ElseIf MotHP > 125 And MotHP < 150 Or MotHP = 150 Then
            MotHP = 150
            MotKw = 110
            AltMotor = 1976
        ElseIf MotHP > 150 And MotHP < 175 Or MotHP = 175 Then
            MotHP = 175
            MotKw = 130
            AltMotor = 2179
        ElseIf MotHP > 175 And MotHP < 200 Or MotHP = 200 Then
            MotHP = 200
            MotKw = 150
            AltMotor = 2408
        End If

    End Sub

    ''' <summary>
    ''' Stores Ef, as left by the Rend routine just called, in the first of the three efficiency
    ''' slots still at 0. Once all three are nonzero, further values are dropped, and an Ef of 0
    ''' leaves the slot open for the next family.
    ''' </summary>
    Private Sub AtribuiRend()
        If RendValor1 = 0 Then
            RendValor1 = Ef
        ElseIf RendValor2 = 0 Then
            RendValor2 = Ef
        ElseIf RendValor3 = 0 Then
            RendValor3 = Ef
        End If
    End Sub

#Region "Calculo da Bomba para os modelos Extra BF1.5 até BF10"

    ''' <summary>
    ''' Runs the families in a fixed order, from the smallest flow band to the largest. The three
    ''' candidate slots and three efficiency slots therefore fill in that order.
    ''' </summary>
    Public Sub CalculaBomba()
        ' The slots must start empty, because CalcExtra and AtribuiRend write only into slots that
        ' are "" or 0. Values left over from an earlier run would otherwise block new candidates.
        MelhorAlturaOpção1 = 0
        MelhorAlturaOpção2 = 0
        MelhorAlturaOpção3 = 0

        MelhorBombaOpção1 = ""
        MelhorBombaOpção2 = ""
        MelhorBombaOpção3 = ""

        RendValor1 = 0
        RendValor2 = 0
        RendValor3 = 0

        ' A hidden label means automatic selection by flow. A visible label means a family is
        ' already chosen, and only that family is evaluated.
        If frmBombas.lblSelect.Visible = False Then
            ' The bands overlap, so several families can run for one flow. Example: Caud 4000
            ' matches BF4, BF5.5, BF10 and BF13, but only three slots exist, so the fourth result
            ' cannot take one. A Caud of 0 or below still falls in this first band.
            If Caud < 1500 Or Caud = 1500 Then
                ' AltEncontrada restarts at 0 before every family tried; the same reset precedes
                ' each family in both branches.
                AltEncontrada = 0
                BF1_5CaudAltExtra()
                RendBF1_5()
                AtribuiRend()
            End If
            If Caud > 600 And Caud <= 2800 Then
                AltEncontrada = 0
                BF2_8CaudAltExtra()
                RendBF2_8()
                AtribuiRend()
            End If
            If Caud > 1000 And Caud <= 4000 Then
                AltEncontrada = 0
                BF4CaudAltExtra()
                RendBF4()
                AtribuiRend()
            End If
            If Caud > 1500 And Caud <= 5500 Then
                AltEncontrada = 0
                BF5_5CaudAltExtra()
                RendBF5_5()
                AtribuiRend()
            End If
            If Caud > 2000 And Caud <= 10000 Then
                AltEncontrada = 0
                BF10CaudAltExtra()
                RendBF10()
                AtribuiRend()
            End If
            If Caud > 3000 And Caud <= 13000 Then
                AltEncontrada = 0
                BF13CaudAltExtra()
                RendBF13()
                AtribuiRend()
            End If
            If Caud > 8000 And Caud <= 20000 Then
                AltEncontrada = 0
                BF20CaudAltExtra()
                RendBF20()
                AtribuiRend()
            End If
            If Caud > 10000 And Caud <= 21000 Then
                AltEncontrada = 0
                BF21CaudAltExtra()
                RendBF21()
                AtribuiRend()
            End If
            If Caud > 15000 And Caud <= 35000 Then
                AltEncontrada = 0
                BF35CaudAltExtra()
                RendBF35()
                AtribuiRend()
            End If
            If Caud > 25000 And Caud <= 60000 Then
                AltEncontrada = 0
                BF60CaudAltExtra()
                RendBF60()
                AtribuiRend()
            End If
            If Caud > 30000 And Caud <= 80000 Then
                AltEncontrada = 0
                BF80CaudAltExtra()
                RendBF80()
                AtribuiRend()
            End If
            If Caud > 40000 And Caud <= 120000 Then
                AltEncontrada = 0
                BF120CaudAltExtra()
                RendBF120()
                AtribuiRend()
            End If

        Else

            ' The label text must match exactly, including the "S" suffix and the decimal point.
            ' Any other text evaluates nothing, leaves every slot empty, and makes SelectBomba
            ' show Msg15.
            If frmBombas.lblSelect.Text = "BF1.5S" Then
                AltEncontrada = 0
                BF1_5CaudAltExtra()
                RendBF1_5()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF2.8S" Then
                AltEncontrada = 0
                BF2_8CaudAltExtra()
                RendBF2_8()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF4S" Then
                AltEncontrada = 0
                BF4CaudAltExtra()
                RendBF4()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF5.5S" Then
                AltEncontrada = 0
                BF5_5CaudAltExtra()
                RendBF5_5()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF10S" Then
                AltEncontrada = 0
                BF10CaudAltExtra()
                RendBF10()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF13S" Then
                AltEncontrada = 0
                BF13CaudAltExtra()
                RendBF13()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF20S" Then
                AltEncontrada = 0
                BF20CaudAltExtra()
                RendBF20()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF21S" Then
                AltEncontrada = 0
                BF21CaudAltExtra()
                RendBF21()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF35S" Then
                AltEncontrada = 0
                BF35CaudAltExtra()
                RendBF35()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF60S" Then
                AltEncontrada = 0
                BF60CaudAltExtra()
                RendBF60()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF80S" Then
                AltEncontrada = 0
                BF80CaudAltExtra()
                RendBF80()
                AtribuiRend()
            ElseIf frmBombas.lblSelect.Text = "BF120S" Then
                AltEncontrada = 0
                BF120CaudAltExtra()
                RendBF120()
                AtribuiRend()
            End If


        End If
    End Sub
#End Region

#Region "Calculo da Bomba para os modelos Extra BF1.5 até BF10"

    ''' <summary>
    ''' Handles one curve point (X, Y) per call, using the previous point held in X1 and Y1 as the
    ''' other end of the segment.
    ''' </summary>
    Private Sub CalcExtra()

        ' The segment is open at X1 and closed at X. A flow equal to a curve point is therefore
        ' matched by the segment ending at that point, not the one starting there.
        If Caud > X1 And Caud <= X Then
            ' Linear interpolation from (X1, Y1) to (X, Y). Example: X1 1000, Y1 6, X 2000, Y 4
            ' and Caud 1500 give -(6 - 4) / 1000 × (1500 - 2000) + 4 = 5.
            AltEncontrada = -(Y1 - Y) / (X - X1) * (Caud - X) + Y

            ' The current BombaTipo and head go into the first empty candidate slot. If all three
            ' slots are taken, the match is dropped but EncBomb is still set.
            If MelhorBombaOpção1 = "" Then
                MelhorBombaOpção1 = BombaTipo
                MelhorAlturaOpção1 = AltEncontrada
            ElseIf MelhorBombaOpção2 = "" Then
                MelhorBombaOpção2 = BombaTipo
                MelhorAlturaOpção2 = AltEncontrada
            ElseIf MelhorBombaOpção3 = "" Then
                MelhorBombaOpção3 = BombaTipo
                MelhorAlturaOpção3 = AltEncontrada
            End If
            EncBomb = True
        End If
        ' The current point becomes the previous point for the next call, whether or not it
        ' matched.
        X1 = X
        Y1 = Y
    End Sub

#End Region

    ''' <summary>
    ''' Loads display and sizing constants keyed on BombaFamilia, with DiamConj also depending on
    ''' MotHP. If BombaFamilia matches none of the names, every field keeps its previous value.
    ''' </summary>
    Public Sub DadosBombasAvançadas()

#Region "Dados para modelos Extra BF1.5 até BF10"
        If BombaFamilia = "BF1.5S" Then
            ' CaudMin, CaudMax and TipoSaida are display strings with comma decimals, not numbers
            ' used in calculation.
            CaudMin = "0,2 m³/h"
            CaudMax = "1,5 m³/h"
            TipoSaida = " Rp 1¼"
            AltCaudMax = 2.33
            AltCaudMin = 4.83
            AltCaudZero = 5.16
            PotTurbHP = 0.039304
            PesTurbDif = 0.175
            PesMotSaida = 1.65
            AltDif = 20
            AltMotsaida = 165
            ' These three separate Ifs run in order, so the last true one wins. Example: MotHP 70
            ' sets 136 and then 188, while MotHP 8 sets only 98.
            If MotHP <= 10 Then DiamConj = 98
            If MotHP > 10 Then DiamConj = 136
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF2.8S" Then
            CaudMin = "0,6 m³/h"
            CaudMax = "2,8 m³/h"
            TipoSaida = " Rp 1¼"
            AltCaudMax = 1.5
            AltCaudMin = 4.9
            AltCaudZero = 5.54
            PotTurbHP = 0.053448
            PesTurbDif = 0.175
            PesMotSaida = 1.65
            AltDif = 20
            AltMotsaida = 165
            If MotHP <= 10 Then DiamConj = 98
            If MotHP > 10 Then DiamConj = 136
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF4S" Then
            CaudMin = "1 m³/h"
            CaudMax = "4,5 m³/h"
            TipoSaida = " Rp 1¼"
            AltCaudMax = 1.79
            AltCaudMin = 5.49
            AltCaudZero = 6.04
            PotTurbHP = 0.081
            PesTurbDif = 0.36
            PesMotSaida = 1.8
            AltDif = 25
            AltMotsaida = 170
            If MotHP <= 10 Then DiamConj = 102
            If MotHP > 10 Then DiamConj = 136
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF5.5S" Then
            CaudMin = "1,5 m³/h"
            CaudMax = "5,5 m³/h"
            TipoSaida = " Rp 1½"
            AltCaudMax = 2.02
            AltCaudMin = 5.69
            AltCaudZero = 6.57
            PotTurbHP = 0.107
            PesTurbDif = 0.175
            PesMotSaida = 1.65
            AltDif = 25
            AltMotsaida = 170
            If MotHP <= 10 Then DiamConj = 102
            If MotHP > 10 Then DiamConj = 136
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF10S" Then
            CaudMin = "2 m³/h"
            CaudMax = "10 m³/h"
            TipoSaida = " Rp 1½"
            AltCaudMax = 1
            AltCaudMin = 5.26
            AltCaudZero = 5.9
            PotTurbHP = 0.158
            PesTurbDif = 0.3644
            PesMotSaida = 1.5334
            AltDif = 37
            AltMotsaida = 181
            If MotHP <= 10 Then DiamConj = 98
            If MotHP > 10 Then DiamConj = 136
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF13S" Then
            CaudMin = "3 m³/h"
            CaudMax = "13 m³/h"
            TipoSaida = " Rp 2"
            AltCaudMax = 1.75
            AltCaudMin = 5.6
            AltCaudZero = 6.3
            PotTurbHP = 0.258
            PesTurbDif = 0.6
            PesMotSaida = 1.9
            AltDif = 42
            AltMotsaida = 183
            If MotHP <= 10 Then DiamConj = 102
            If MotHP > 10 Then DiamConj = 136
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF20S" Then
            CaudMin = "8 m³/h"
            CaudMax = "20 m³/h"
            TipoSaida = " Rp 2"
            AltCaudMax = 2.07
            AltCaudMin = 5.25
            AltCaudZero = 6.15
            PotTurbHP = 0.345
            PesTurbDif = 0.79
            PesMotSaida = 1.95
            AltDif = 65
            AltMotsaida = 209
            If MotHP <= 10 Then DiamConj = 102
            If MotHP > 10 Then DiamConj = 136
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF21S" Then
            CaudMin = "10 m³/h"
            CaudMax = "21 m³/h"
            TipoSaida = " Rp 2½"
            AltCaudMax = 3.38
            AltCaudMin = 8.2
            AltCaudZero = 9.76
            PotTurbHP = 0.625
            PesTurbDif = 1.12
            PesMotSaida = 3.75
            AltDif = 45
            AltMotsaida = 268
            ' From BF21S on, DiamConj starts at a fixed value, and only a MotHP above 60 changes
            ' it.
            DiamConj = 140
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF35S" Then
            CaudMin = "15 m³/h"
            CaudMax = "35 m³/h"
            TipoSaida = " Rp 3"
            AltCaudMax = 3.44
            AltCaudMin = 8.75
            AltCaudZero = 11.64
            PotTurbHP = 1
            PesTurbDif = 1.76
            PesMotSaida = 4.1
            AltDif = 90
            AltMotsaida = 268
            DiamConj = 140
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF60S" Then
            CaudMin = "25 m³/h"
            CaudMax = "60 m³/h"
            TipoSaida = "Rp3  Rp4"
            AltCaudMax = 3.09
            AltCaudMin = 11.17
            AltCaudZero = 13.26
            PotTurbHP = 2
            PesTurbDif = 2.33
            PesMotSaida = 5.2
            AltDif = 110
            AltMotsaida = 268
            DiamConj = 146
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF80S" Then
            CaudMin = "30 m³/h"
            CaudMax = "80 m³/h"
            TipoSaida = "Rp 4"
            AltCaudMax = 4.05
            AltCaudMin = 12.53
            AltCaudZero = 14.65
            PotTurbHP = 2.86
            PesTurbDif = 2.63
            PesMotSaida = 4.8
            AltDif = 125
            AltMotsaida = 276
            DiamConj = 146
            If MotHP > 60 Then DiamConj = 188
        ElseIf BombaFamilia = "BF120S" Then
            CaudMin = "40 m³/h"
            CaudMax = "120 m³/h"
            TipoSaida = "Rp 5"
            AltCaudMax = 8.72
            AltCaudMin = 16.61
            AltCaudZero = 19.99
            PotTurbHP = 6
            PesTurbDif = 3.6
            PesMotSaida = 12
            AltDif = 135
            AltMotsaida = 349
            ' BF120S sets DiamConj to 0 whatever the value of MotHP.
            DiamConj = 0
        End If
#End Region

    End Sub

End Module
