Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This fills the sheet for the BF21S series. Flow, outlet and diameter are the same for every
    ''' model in the series and are always set. The other fields are set only when BombaTipo equals
    ''' one of the listed names exactly, so an unknown name leaves the previous model's head, power,
    ''' length and weight texts in place.
    ''' </summary>
    Sub DadosBF21S()
        ' Flow, outlet and diameter are literal display strings, not numbers. Nothing in this
        ' method parses or checks them, so the unit text and the padding spaces inside the quotes
        ' are part of each value and are assigned exactly as written.
        LabQmin = "10 m³/h "
        LabQmax = "21 m³/h "
        LabSaida = " Rp 2½"
        ' The 140 mm diameter text is the same one DadosBF35S assigns, while DadosBF4S uses 102
        ' mm.
        LabDiam = " 140 mm"

        ' stg receives the full model name, for example "BF21S12", not a stage count, and nothing
        ' further down in this method reads stg again.
        stg = BombaTipo
        ' The model tests are separate Ifs rather than ElseIf, so every one is evaluated on each
        ' call. Because the names are distinct, at most one body runs, and a name with no row
        ' falls through all of them to the motor-type code at the end.
        If BombaTipo = "BF21S2" Then
            LabHmax = " 17.0 m"
            LabHmin = " 7.0 m"
            labHp = " 1.5 Hp "
            Labkw = " 1.1 Kw "
            LabHBomb = " 335 mm"
            LabHmot = " 299 mm"
            ' The assembly length is pump plus motor: 335 + 299 = 634 mm. Every BF21S row keeps
            ' this sum, for example BF21S41 gives 2113 + 842 = 2955, so LabHgrup has to change
            ' whenever either length changes.
            LabHgrup = " 634 mm"
            LabPeso = " 5,8 kg"
        End If
        If BombaTipo = "BF21S3" Then
            LabHmax = " 25.1 m"
            LabHmin = " 9.8 m"
            labHp = " 2.0 Hp "
            Labkw = " 1.5 Kw "
            LabHBomb = " 380 mm"
            LabHmot = " 327 mm"
            LabHgrup = " 707 mm"
            LabPeso = " 6,9 kg"
        End If
        If BombaTipo = "BF21S5" Then
            LabHmax = " 39.4 m"
            LabHmin = " 14.7 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 470 mm"
            LabHmot = " 356 mm"
            LabHgrup = " 826 mm"
            LabPeso = " 9,1 kg"
        End If
        If BombaTipo = "BF21S6" Then
            LabHmax = " 48.1 m"
            LabHmin = " 18.6 m"
            labHp = " 5.0 Hp "
            Labkw = " 3.7 Kw "
            LabHBomb = " 515 mm"
            ' In this series the motor length goes with the power: both 5.0 Hp rows use 545 mm,
            ' 7.5 Hp rows use 615, 10 Hp 646, 12.5 Hp 679, 15 Hp 712, 20 Hp 777 and 25 Hp 842. A
            ' new row at one of these powers can reuse that length.
            LabHmot = " 545 mm"
            LabHgrup = " 1060 mm"
            LabPeso = " 10,2 kg"
        End If
        If BombaTipo = "BF21S8" Then
            LabHmax = " 64.1 m"
            LabHmin = " 24.9 m"
            labHp = " 5.0 Hp "
            Labkw = " 3.7 Kw "
            LabHBomb = " 605 mm"
            LabHmot = " 545 mm"
            LabHgrup = " 1150 mm"
            LabPeso = " 12,5 kg"
        End If
        If BombaTipo = "BF21S10" Then
            LabHmax = " 81.7 m"
            LabHmin = " 32.9 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            ' Pump length grows by 45 mm per stage in two runs: 245 + 45n for 2 to 8 stages
            ' (BF21S8: 245 + 360 = 605) and 268 + 45n from 10 stages on (BF21S41: 268 + 1845 =
            ' 2113).
            LabHBomb = " 718 mm"
            LabHmot = " 615 mm"
            LabHgrup = " 1333 mm"
            LabPeso = " 14,7 kg"
        End If
        If BombaTipo = "BF21S12" Then
            LabHmax = " 98.0 m"
            LabHmin = " 39.4 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = "808 mm"
            LabHmot = " 615 mm"
            LabHgrup = " 1423 mm"
            LabPeso = " 17,6 kg"
        End If
        If BombaTipo = "BF21S14" Then
            LabHmax = " 115.3 m"
            LabHmin = " 47.0 m"
            labHp = " 10 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 898 mm"
            LabHmot = " 646 mm"
            LabHgrup = " 1544 mm"
            LabPeso = " 19,8 kg"
        End If
        If BombaTipo = "BF21S16" Then
            LabHmax = " 131.7 m"
            LabHmin = " 53.7 m"
            labHp = " 10 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 988 mm"
            LabHmot = " 646 mm"
            LabHgrup = " 1634 mm"
            LabPeso = " 22,0 kg"
        End If
        If BombaTipo = "BF21S18" Then
            LabHmax = " 151.2 m"
            LabHmin = " 61.6 m"
            labHp = " 12.5 Hp "
            Labkw = " 9.3 Kw "
            LabHBomb = " 1078 mm"
            LabHmot = " 679 mm"
            LabHgrup = " 1757 mm"
            LabPeso = " 24,2 kg"
        End If
        If BombaTipo = "BF21S20" Then
            LabHmax = " 168.0 m"
            LabHmin = " 68.4 m"
            labHp = " 12.5 Hp "
            Labkw = " 9.3 Kw "
            LabHBomb = " 1168 mm"
            LabHmot = " 679 mm"
            LabHgrup = " 1847 mm"
            LabPeso = " 26,4 kg"
        End If
        If BombaTipo = "BF21S22" Then
            LabHmax = " 183.4 m"
            LabHmin = " 73.1 m"
            labHp = " 15 Hp "
            Labkw = " 11 Kw "
            LabHBomb = " 1258 mm"
            LabHmot = " 712 mm"
            LabHgrup = " 1970 mm"
            LabPeso = " 28.6 kg"
        End If
        If BombaTipo = "BF21S24" Then
            LabHmax = " 200.0 m"
            LabHmin = " 79.7 m"
            labHp = " 15 Hp "
            Labkw = " 11 Kw "
            LabHBomb = " 1348 mm"
            LabHmot = " 712 mm"
            LabHgrup = " 2060 mm"
            LabPeso = " 30,9 kg"
        End If
        If BombaTipo = "BF21S26" Then
            LabHmax = " 216.6 m"
            LabHmin = " 87.4 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 1438 mm"
            LabHmot = " 777 mm"
            LabHgrup = " 2215 mm"
            LabPeso = " 33,1 kg"
        End If
        If BombaTipo = "BF21S28" Then
            LabHmax = " 233.2 m"
            LabHmin = " 94.1 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 1528 mm"
            LabHmot = " 777 mm"
            LabHgrup = " 2305 mm"
            LabPeso = " 35,3 kg"
        End If
        ' From here the stage counts jump from 28 to 31, then 33, 35, 37 and 41. An unlisted
        ' two-digit name such as "BF21S30" changes none of the per-model fields but still reaches
        ' the Mot4 branch below, because its last two characters parse to a non-zero number.
        If BombaTipo = "BF21S31" Then
            LabHmax = " 259.7 m"
            LabHmin = " 112.2 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 1663 mm"
            LabHmot = " 777 mm"
            LabHgrup = " 2440 mm"
            LabPeso = " 38,6 kg"
        End If
        If BombaTipo = "BF21S33" Then
            LabHmax = " 273.5 m"
            LabHmin = " 122.9 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 1753 mm"
            LabHmot = " 777 mm"
            LabHgrup = " 2530 mm"
            LabPeso = " 40,8 kg"
        End If
        If BombaTipo = "BF21S35" Then
            LabHmax = " 296.2 m"
            LabHmin = " 124.3 m"
            labHp = " 25 Hp "
            Labkw = " 18.5 Kw "
            LabHBomb = " 1843 mm"
            LabHmot = " 842 mm"
            LabHgrup = " 2685 mm"
            LabPeso = " 43,0 kg"
        End If
        If BombaTipo = "BF21S37" Then
            LabHmax = " 313.1 m"
            LabHmin = " 131.4 m"
            labHp = " 25 Hp "
            Labkw = " 18.5 Kw "
            LabHBomb = " 1933 mm"
            LabHmot = " 842 mm"
            LabHgrup = " 2775 mm"
            LabPeso = " 45,2 kg"
        End If
        If BombaTipo = "BF21S41" Then
            LabHmax = " 336.2 m"
            LabHmin = " 138.6 m"
            labHp = " 25 Hp "
            Labkw = " 18.5 Kw "
            LabHBomb = " 2113 mm"
            LabHmot = " 842 mm"
            LabHgrup = " 2955 mm"
            LabPeso = " 49,6 kg"
        End If
        ' The motor-type assignments below come after TipMotor, so when a branch matches, its
        ' write is the last one to lblTipMot.
        TipMotor()
        ' Mid is 1-based, so starting at Length-1 and taking 2 characters gives the last two
        ' characters. Val stops at the first non-digit, so a name ending in a single digit yields
        ' 0: "BF21S8" gives "S8", which is 0, while "BF21S10" gives "10", which is 10. BombaTipo
        ' must be non-null and at least two characters long, or Length or Mid throws.
        If Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) = 0 Then
            ' Single-digit suffix 2 or 3 gets Mot2, and 5, 6 or 8 get Mot3. Any other single digit
            ' matches neither branch and leaves lblTipMot unchanged.
            If Val(Mid(BombaTipo, BombaTipo.Length, 1)) = 2 Or Val(Mid(BombaTipo, BombaTipo.Length, 1)) = 3 Then
                ' The two rows that reach this assignment, BF21S2 and BF21S3, are listed at 1.5
                ' and 2.0 Hp.
                lblTipMot.Text = Mot2
            Else
                If Val(Mid(BombaTipo, BombaTipo.Length, 1)) = 5 Or Val(Mid(BombaTipo, BombaTipo.Length, 1)) = 6 Or Val(Mid(BombaTipo, BombaTipo.Length, 1)) = 8 Then
                    ' BF21S5, BF21S6 and BF21S8 land here, which are the rows listed at 3.0 to 5.0
                    ' Hp.
                    lblTipMot.Text = Mot3
                End If
            End If
        Else
            ' Every two-digit suffix gets Mot4, from BF21S10 up to BF21S41.
            lblTipMot.Text = Mot4
        End If


    End Sub
    ''' <summary>
    ''' This fills the BF35S series with the same rule as DadosBF21S: flow, outlet and diameter are
    ''' always set, and the remaining fields only on an exact name match.
    ''' </summary>
    Sub DadosBF35S()
        ' BF35S flow runs from 15 to 35 m³/h with an Rp 3 outlet, and the diameter text matches
        ' the one in DadosBF21S.
        LabQmin = "15 m³/h "
        LabQmax = "35 m³/h "
        LabSaida = " Rp 3"
        LabDiam = " 140 mm"

        stg = BombaTipo
        ' Rows exist for 2 to 6, 8 to 12, 14, 15, 17, 18, 20, 23, 25, 28 and 30 stages. For an
        ' unlisted name such as "BF35S7" no body runs, yet the motor code still assigns Mot4: "S7"
        ' parses to 0, 7 is not 2 to 5, and the later check finds 7 > 5.
        If BombaTipo = "BF35S2" Then
            LabHmax = " 18.5 m"
            LabHmin = " 8.1 m"
            labHp = " 2.0 Hp "
            Labkw = " 1.5 Kw "
            LabHBomb = " 425 mm"
            LabHmot = " 327 mm"
            ' LabHgrup again equals pump plus motor: 425 + 327 = 752 mm here, and 2968 + 907 =
            ' 3875 mm for BF35S30.
            LabHgrup = " 752 mm"
            LabPeso = " 7,4 kg"
        End If
        If BombaTipo = "BF35S3" Then
            LabHmax = " 26.7 m"
            LabHmin = " 10.8 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 515 mm"
            LabHmot = " 356 mm"
            LabHgrup = " 871 mm"
            LabPeso = " 9,1 kg"
        End If
        If BombaTipo = "BF35S4" Then
            LabHmax = " 35.2 m"
            LabHmin = " 13.8 m"
            labHp = " 4.0 Hp "
            Labkw = " 3.0 Kw "
            LabHBomb = " 605 mm"
            LabHmot = " 545 mm"
            LabHgrup = " 1150 mm"
            LabPeso = " 10,8 kg"
        End If
        If BombaTipo = "BF35S5" Then
            LabHmax = " 44.0 m"
            LabHmin = " 17.2 m"
            labHp = " 5.0 Hp "
            Labkw = " 3.7 Kw "
            LabHBomb = " 695 mm"
            LabHmot = " 545 mm"
            LabHgrup = " 1240 mm"
            LabPeso = " 12,5 kg"
        End If
        If BombaTipo = "BF35S6" Then
            LabHmax = " 52.5 m"
            LabHmin = " 22.3 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            ' Pump length rises by 90 mm per stage in two runs: 425 to 695 mm for 2 to 5 stages,
            ' then from 808 mm at BF35S6 onward, so BF35S30 gives 808 + 24 × 90 = 2968 mm.
            LabHBomb = " 808 mm"
            LabHmot = " 615 mm"
            LabHgrup = " 1423 mm"
            LabPeso = " 14,2 kg"
        End If
        If BombaTipo = "BF35S8" Then
            LabHmax = " 69.9 m"
            LabHmin = " 27.9 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = " 988 mm"
            LabHmot = " 615 mm"
            LabHgrup = " 1603 mm"
            LabPeso = " 18,7 kg"
        End If
        If BombaTipo = "BF35S9" Then
            LabHmax = " 78.7 m"
            LabHmin = " 32.1 m"
            labHp = " 10 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 1078 mm"
            LabHmot = " 646 mm"
            LabHgrup = " 1724 mm"
            LabPeso = " 20,4 kg"
        End If
        If BombaTipo = "BF35S10" Then
            LabHmax = " 87.4 m"
            LabHmin = " 35.6 m"
            labHp = " 10 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 1168 mm"
            LabHmot = " 646 mm"
            LabHgrup = " 1814 mm"
            LabPeso = " 22,3 kg"
        End If
        If BombaTipo = "BF35S11" Then
            LabHmax = " 99.0 m"
            LabHmin = " 38.4 m"
            labHp = " 12.5 Hp "
            Labkw = " 9.3 Kw "
            LabHBomb = " 1258 mm"
            LabHmot = " 679 mm"
            LabHgrup = " 1937 mm"
            LabPeso = " 24,0 kg"
        End If
        If BombaTipo = "BF35S12" Then
            LabHmax = " 107.9 m"
            LabHmin = " 41.8 m"
            labHp = " 12.5 Hp "
            Labkw = " 9.3 Kw "
            LabHBomb = " 1348 mm"
            LabHmot = " 679 mm"
            LabHgrup = " 2027 mm"
            LabPeso = " 25,6 kg"
        End If
        If BombaTipo = "BF35S14" Then
            LabHmax = " 122.7 m"
            LabHmin = " 45.6 m"
            labHp = " 15 Hp "
            Labkw = " 11 Kw "
            LabHBomb = " 1528 mm"
            LabHmot = " 711 mm"
            LabHgrup = " 2239 mm"
            LabPeso = " 29,0 kg"
        End If
        If BombaTipo = "BF35S15" Then
            LabHmax = " 131.4 m"
            LabHmin = " 48.7 m"
            labHp = " 15 Hp "
            Labkw = " 11 Kw "
            LabHBomb = " 1618 mm"
            LabHmot = " 711 mm"
            LabHgrup = " 2329 mm"
            LabPeso = " 30,8 kg"
        End If
        If BombaTipo = "BF35S17" Then
            LabHmax = " 151.6 m"
            LabHmin = " 57.3 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 1798 mm"
            LabHmot = " 776 mm"
            LabHgrup = " 2574 mm"
            LabPeso = " 34,2 kg"
        End If
        If BombaTipo = "BF35S18" Then
            LabHmax = " 160.5 m"
            LabHmin = " 60.6 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 1888 mm"
            LabHmot = " 776 mm"
            LabHgrup = " 2664 mm"
            LabPeso = " 36,2 kg"
        End If
        If BombaTipo = "BF35S20" Then
            LabHmax = " 174.7 m"
            LabHmin = " 68.1 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 2068 mm"
            LabHmot = " 776 mm"
            LabHgrup = " 2844 mm"
            LabPeso = " 39,6 kg"
        End If
        If BombaTipo = "BF35S23" Then
            LabHmax = " 202.7 m"
            LabHmin = " 74.9 m"
            labHp = " 25 Hp "
            Labkw = " 18.5 Kw "
            LabHBomb = " 2338 mm"
            LabHmot = " 842 mm"
            LabHgrup = " 3180 mm"
            LabPeso = " 44,7 kg"
        End If
        If BombaTipo = "BF35S25" Then
            LabHmax = " 220.3 m"
            LabHmin = " 81.4 m"
            labHp = " 25 Hp "
            Labkw = " 18.5 Kw "
            LabHBomb = " 2518 mm"
            LabHmot = " 842 mm"
            LabHgrup = " 3360 mm"
            LabPeso = " 48,2 kg"
        End If
        If BombaTipo = "BF35S28" Then
            LabHmax = " 245.0 m"
            LabHmin = " 96.5 m"
            labHp = " 30 Hp "
            Labkw = " 22 Kw "
            LabHBomb = " 2788 mm"
            LabHmot = " 907 mm"
            LabHgrup = " 3695 mm"
            LabPeso = " 53,3 kg"
        End If
        If BombaTipo = "BF35S30" Then
            LabHmax = " 262.5 m"
            LabHmin = " 103.3 m"
            labHp = " 30 Hp "
            Labkw = " 22 Kw "
            LabHBomb = " 2968 mm"
            LabHmot = " 907 mm"
            LabHgrup = " 3875 mm"
            LabPeso = " 56,7 kg"
        End If

        ' TipMotor sits after all the model rows and before the motor-type tests, in the same
        ' place as in DadosBF21S and DadosBF4S.
        TipMotor()
        ' This uses the same last-two-characters parse as DadosBF21S: "BF35S4" gives "S4", which
        ' is 0, and "BF35S23" gives 23.
        If Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) = 0 Then
            ' Suffix 2 gets Mot2, and 3, 4 or 5 get Mot3. Single digits 6, 8 and 9 pass through
            ' here untouched and are handled by the check below.
            If Val(Mid(BombaTipo, BombaTipo.Length, 1)) = 2 Then
                ' BF35S2 is the only listed 2.0 Hp model of this series and the only one that
                ' reaches Mot2.
                lblTipMot.Text = Mot2
            Else
                If Val(Mid(BombaTipo, BombaTipo.Length, 1)) = 3 Or Val(Mid(BombaTipo, BombaTipo.Length, 1)) = 4 Or Val(Mid(BombaTipo, BombaTipo.Length, 1)) = 5 Then
                    ' The rows that reach this assignment are BF35S3, BF35S4 and BF35S5, listed at
                    ' 3.0, 4.0 and 5.0 Hp.
                    lblTipMot.Text = Mot3
                End If
            End If
        End If
        ' This is a separate If, not an Else, so it runs after the block above and overrides it.
        ' It catches single digits above 5 ("BF35S6": last digit 6) and every two-digit suffix
        ' ("BF35S20": last digit 0, but 20 > 9). Suffixes 2 to 5 never reach Mot4.
        If Val(Mid(BombaTipo, BombaTipo.Length, 1)) > 5 Or Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) > 9 Then
            ' In the listed rows this covers every model from 7.5 Hp up, BF35S6 through BF35S30.
            ' For BF35S6 it is the only assignment, because the block above was entered but
            ' matched none of its digits.
            lblTipMot.Text = Mot4
        End If

    End Sub
    ''' <summary>
    ''' This fills the BF4S series with the same exact-match rule. The motor type here is chosen by
    ''' numeric ranges of the suffix rather than by individual digits.
    ''' </summary>
    Sub DadosBF4S()
        ' BF4S has the smallest flow range in this class's series, 1 to 4 m³/h, with an Rp 1¼
        ' outlet and a 102 mm diameter.
        LabQmin = "1 m³/h "
        LabQmax = "4 m³/h "
        LabSaida = " Rp 1¼"
        LabDiam = " 102 mm"

        stg = BombaTipo
        ' Rows exist only for 6, 9, 12, 19, 25, 33, 40, 48, 58 and 68 stages. Any other name
        ' leaves the per-model texts from the previous call in place.
        If BombaTipo = "BF4S6" Then
            ' This series writes heads and weights with a decimal comma (" 34,5 m"), while
            ' DadosBF21S and DadosBF35S write heads with a point. The strings are assigned as
            ' typed, so the separator inside the quotes is what the field holds.
            LabHmax = " 34,5 m"
            LabHmin = " 11,9 m"
            labHp = " 0,5 Hp "
            Labkw = " 0.37 Kw "
            ' Pump length is 170 + 25 × stages: 170 + 150 = 320 mm here and 170 + 1700 = 1870 mm
            ' for BF4S68. LabHgrup adds the motor (320 + 223 = 543 mm), and every row keeps that
            ' sum.
            LabHBomb = " 320 mm"
            LabHmot = " 223 mm"
            LabHgrup = " 543 mm"
            LabPeso = " 4,0 kg"
        End If
        If BombaTipo = "BF4S9" Then
            LabHmax = " 50,7 m"
            LabHmin = " 17,4 m"
            labHp = " 0,75Hp "
            Labkw = " 0,55Kw "
            LabHBomb = " 395 mm"
            LabHmot = " 242 mm"
            LabHgrup = " 637 mm"
            LabPeso = " 5,1 kg"
        End If

        If BombaTipo = "BF4S12" Then
            LabHmax = " 67,6 m"
            LabHmin = " 23,5 m"
            labHp = " 1,0 Hp "
            Labkw = " 0,75 Kw "
            LabHBomb = " 470 mm"
            LabHmot = " 271 mm"
            LabHgrup = " 741 mm"
            LabPeso = " 6,1 kg"
        End If
        If BombaTipo = "BF4S19" Then
            LabHmax = " 105,5 m"
            LabHmin = " 34,0 m"
            labHp = " 1,5 Hp "
            Labkw = " 1,1 Kw "
            LabHBomb = " 645 mm"
            LabHmot = " 299 mm"
            LabHgrup = " 944 mm"
            LabPeso = " 8,6 kg"
        End If
        If BombaTipo = "BF4S25" Then
            LabHmax = " 137,8 m"
            LabHmin = " 47,4 m"
            labHp = " 2,0 Hp "
            Labkw = " 1,5 Kw "
            LabHBomb = " 795 mm"
            LabHmot = " 327 mm"
            LabHgrup = " 1122 mm"
            LabPeso = " 10,8 kg"
        End If
        If BombaTipo = "BF4S33" Then
            LabHmax = " 181,8 m"
            LabHmin = " 59,1 m"
            labHp = " 3,0 Hp "
            Labkw = " 2,2 Kw "
            LabHBomb = " 995 mm"
            LabHmot = " 356 mm"
            LabHgrup = " 1351 mm"
            LabPeso = " 13,7 kg"
        End If
        If BombaTipo = "BF4S40" Then
            LabHmax = " 215,5 m"
            LabHmin = " 66,6 m"
            labHp = " 3,0 Hp "
            Labkw = " 2,2 Kw "
            LabHBomb = " 1170 mm"
            LabHmot = " 356 mm"
            LabHgrup = " 1526 mm"
            LabPeso = " 16,2 kg"
        End If
        If BombaTipo = "BF4S48" Then
            LabHmax = " 263,4 m"
            LabHmin = " 86,0 m"
            labHp = " 4,0 Hp "
            Labkw = " 3,0 Kw "
            LabHBomb = " 1370 mm"
            ' Motor length follows power across this series: 0.5 Hp 223 mm, 0.75 Hp 242, 1.0 Hp
            ' 271, 1.5 Hp 299, 2.0 Hp 327, 3.0 Hp 356, 4.0 Hp 507, 5.0 Hp 545 and 5.5 Hp 583.
            LabHmot = " 507 mm"
            LabHgrup = " 1877 mm"
            LabPeso = " 19,1 kg"
        End If
        If BombaTipo = "BF4S58" Then
            LabHmax = " 319,5 m"
            LabHmin = " 104,7 m"
            labHp = " 5,0 Hp "
            Labkw = " 3,7 Kw "
            LabHBomb = " 1620 mm"
            LabHmot = " 545 mm"
            LabHgrup = " 2165 mm"
            LabPeso = " 22,7 kg"
        End If
        If BombaTipo = "BF4S68" Then
            LabHmax = " 373,0 m"
            LabHmin = " 121,5 m"
            labHp = " 5,5 Hp "
            Labkw = " 4,0 Kw "
            LabHBomb = " 1870 mm"
            LabHmot = " 583 mm"
            LabHgrup = " 2453 mm"
            LabPeso = " 26,3 kg"
        End If

        TipMotor()
        ' Single-digit suffixes parse to 0 ("BF4S6" gives "S6", which is 0), so they fall under <
        ' 13 together with BF4S12. Suffixes 19 and 25 get Mot2, and 33 upward get Mot3. Suffixes
        ' 13 to 18 and 26 to 32 match no branch and leave lblTipMot as it was; no listed model
        ' falls in those gaps.
        If Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) < 13 Then
            ' The rows that reach Mot1 are BF4S6, BF4S9 and BF4S12, listed at 0.5 to 1.0 Hp. Only
            ' the last two characters are read, so a three-digit name such as "BF4S100" would
            ' parse "00" as 0 and also land here.
            lblTipMot.Text = Mot1
        ElseIf Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) > 18 And Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) < 26 Then
            ' BF4S19 and BF4S25, the 1.5 and 2.0 Hp rows, are the only listed models in this
            ' range.
            lblTipMot.Text = Mot2
        ElseIf Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) > 32 Then
            ' This branch has no upper bound. BF4S33 to BF4S68 (3.0 to 5.5 Hp) land here, and so
            ' would any two-digit suffix from 33 to 99.
            lblTipMot.Text = Mot3
        End If

    End Sub
End Class
