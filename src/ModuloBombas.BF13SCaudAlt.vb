Partial Module ModuloBombas


#Region " Escolha da bomba (Calcula Resulados dos CAUDAIS Mínimos e Máximos em função das Alturas Manométricas) "

    ''' <summary>
    ''' Picks the first BF13S model and curve point that Calcular accepts. Models are tried in order
    ''' of rising head at zero flow, from 26.09 for BF13S4 up to 252.47 for BF13S40. Each curve is
    ''' walked from X = 0 to X = 13000 in steps of 1000. So when several models could serve, the one
    ''' kept is the earliest in this order, at the smallest X it accepts. Reordering the model
    ''' blocks, or the points inside one, changes which pump is chosen.
    ''' </summary>
    Public Sub BF13SCaudAlt()

        ' EncBomb must start False because every step below exits as soon as it is True. A True
        ' left from an earlier search could end this one after the first call. X1 and Y1 are
        ' zeroed so each search begins from the same values, whatever an earlier search left in
        ' them.
        EncBomb = False : X1 = 0 : Y1 = 0
        ' BombaFamilia stays "BF13S" for the whole search, and only BombaTipo changes, at the head
        ' of each model block. The first model is named here because its block has no assignment
        ' of its own.
        BombaFamilia = "BF13S" : BombaTipo = "BF13S4"

        ' ------------------------------------------------------------------------------------------------ BF13S4
        X = 0 : Y = 26.09
        ' Calcular takes no arguments, so each point reaches it only through the module values
        ' assigned just before the call.
        Calcular()
        ' Each check has to follow its call directly. The next line overwrites X and Y, so without
        ' this exit the accepted point would be replaced and the walk would carry on past it.
        If EncBomb Then Exit Sub
        ' Points are 1000 apart in X, and Y falls as X grows. For BF13S4 the drop is 0.88 over the
        ' first step (26.09 to 25.21) but 3.49 over the last (9.59 to 6.1), so the curve steepens
        ' toward high X.
        X = 1000 : Y = 25.21
        ' EncBomb is False whenever Calcular is entered from this routine. The first call follows
        ' the reset at the top, and every later call is reached only through a check that exits on
        ' True.
        Calcular()
        ' Nothing in this routine changes X, Y or BombaTipo after an accepted call. So on this
        ' exit they still hold BF13S4 at X = 1000, Y = 25.21, as they do for whichever call is
        ' accepted.
        If EncBomb Then Exit Sub
        ' The BF13S4 steps stay between 0.84 and 1.18 through X = 8000. This second step drops
        ' 1.03 (25.21 to 24.18), and the step at X = 4000 is the largest of that stretch at 1.18
        ' (23.3 to 22.12).
        X = 2000 : Y = 24.18
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 23.3
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 22.12
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 21.18
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 20.25
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 19.41
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 18.35
        Calcular()
        If EncBomb Then Exit Sub
        ' From X = 8000 the BF13S4 drops grow quickly: 1.45 to reach 16.9, then 1.9 to reach 15,
        ' then 2.77 to reach 12.23.
        X = 9000 : Y = 16.9
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 15
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 12.23
        Calcular()
        If EncBomb Then Exit Sub
        ' The step into X = 12000 drops 2.64 (12.23 to 9.59), slightly less than the 2.77 before
        ' it. The steepening is therefore the overall trend, not a rise at every single step.
        X = 12000 : Y = 9.59
        Calcular()
        If EncBomb Then Exit Sub
        ' This is the last BF13S4 point. If it is not accepted, the search moves on to BF13S6, and
        ' X1, Y1 and EncBomb are not reset between models.
        X = 13000 : Y = 6.1
        Calcular()
        ' A miss here lets control fall to the statement that renames the model. By then the
        ' search has spent all 14 BF13S4 points as calls 1 to 14.
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S6
        BombaTipo = "BF13S6"
        ' Every model uses the same fourteen X values, 0 to 13000 in steps of 1000. A point added
        ' or removed anywhere must come as all three lines together: the X and Y assignment, the
        ' Calcular call and the EncBomb check.
        X = 0 : Y = 38.9
        ' This is call 15 of the search. Each model's walk finishes before the next begins, so
        ' BF13S6 at X = 0 is tried only after BF13S4 at X = 13000, even though its X is lower.
        Calcular()
        ' An acceptance here leaves BombaTipo as "BF13S6", set at the head of this block, with
        ' BombaFamilia still "BF13S" from the start of the routine.
        If EncBomb Then Exit Sub
        X = 1000 : Y = 37.48
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 36.07
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 34.63
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 33
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 31.58
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 30.08
        Calcular()
        If EncBomb Then Exit Sub
        ' BF13S6 falls only 0.87 from 30.08 at X = 6000 to 29.21 at X = 7000. The steps on either
        ' side fall 1.5 and 1.52, so the curve flattens briefly before it steepens.
        X = 7000 : Y = 29.21
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 27.69
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 25.62
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 23.16
        Calcular()
        If EncBomb Then Exit Sub
        ' The last three BF13S6 steps fall 3.59, 3.86 and 4.27, against 1.42 on its first step
        ' (38.9 to 37.48).
        X = 11000 : Y = 19.57
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 15.71
        Calcular()
        If EncBomb Then Exit Sub
        ' At X = 13000, BF13S6 gives 11.44, only 5.34 above BF13S4's 6.1 at the same X. At X = 0
        ' the two curves are 12.81 apart (38.9 against 26.09), so they draw closer as X rises.
        X = 13000 : Y = 11.44
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S9
        BombaTipo = "BF13S9"
        ' BF13S9 starts at call 29. Its zero-flow value, 57.31, is 18.41 above BF13S6's 38.9, a
        ' wider gap than the 12.81 between BF13S4 and BF13S6.
        X = 0 : Y = 57.31
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 55.1
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 52.7
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 50.13
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 47.91
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 45.58
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 43.6
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 41.71
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 39.46
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 36.32
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 32.03
        Calcular()
        If EncBomb Then Exit Sub
        ' BF13S9 falls 5.8 from X = 10000 to X = 11000 (32.03 to 26.23). Its first step falls only
        ' 2.21 (57.31 to 55.1).
        X = 11000 : Y = 26.23
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 20.68
        Calcular()
        If EncBomb Then Exit Sub
        X = 13000 : Y = 14.79
        Calcular()
        ' A miss on this last BF13S9 point, 14.79 at X = 13000, passes the search to BF13S11 at
        ' call 43.
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S11
        BombaTipo = "BF13S11"
        ' BF13S11 gives every Y to one decimal place. Its 69.9 at X = 0 is 12.59 above BF13S9's
        ' 57.31.
        X = 0 : Y = 69.9
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 67.1
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 64.2
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 61.4
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 58.9
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 56.4
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 53.8
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 51
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 47.7
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 44.1
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 38.6
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 32.1
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 25.4
        Calcular()
        If EncBomb Then Exit Sub
        ' BF13S11 ends at 17.2, a last step of 8.2 down from 25.4. That is nearly three times its
        ' first step of 2.8 (69.9 to 67.1).
        X = 13000 : Y = 17.2
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S13
        BombaTipo = "BF13S13"
        ' BF13S13 begins at call 57 with 82.61, which is 12.71 above BF13S11 at X = 0.
        X = 0 : Y = 82.61
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 79.29
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 75.77
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 72.51
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 69.49
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 66.54
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 63.48
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 60.13
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 56.32
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 51.99
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 45.55
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 37.87
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 29.9
        Calcular()
        If EncBomb Then Exit Sub
        ' At X = 13000, BF13S13 gives 20.2, only 3.0 above BF13S11's 17.2, though the two curves
        ' are 12.71 apart at X = 0.
        X = 13000 : Y = 20.2
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S15
        BombaTipo = "BF13S15"
        ' BF13S15 starts at call 71. Its 94.8 at X = 0 is 12.19 above BF13S13's 82.61.
        X = 0 : Y = 94.8
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 91
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 87.3
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 83.3
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 79.3
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 75.7
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 72.3
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 69
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 65.7
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 60.6
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 53.8
        Calcular()
        If EncBomb Then Exit Sub
        ' 44.35 is the only BF13S15 value given to two decimals. It drops 9.45 from the 53.8
        ' before it, and the next step to 35 drops 9.35.
        X = 11000 : Y = 44.35
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 35
        Calcular()
        If EncBomb Then Exit Sub
        X = 13000 : Y = 24.8
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S17
        BombaTipo = "BF13S17"
        ' BF13S17 starts at call 85, 12.55 above BF13S15 at X = 0 (107.35 against 94.8).
        X = 0 : Y = 107.35
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 103.07
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 98.88
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 94.31
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 89.77
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 85.69
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 81.88
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 78.12
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 74.42
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 69.02
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 60.93
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 50.26
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 39.62
        Calcular()
        If EncBomb Then Exit Sub
        ' The last BF13S17 step falls 11.61 (39.62 to 28.01), about 2.7 times its first step of
        ' 4.28 (107.35 to 103.07).
        X = 13000 : Y = 28.01
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S19
        BombaTipo = "BF13S19"
        ' BF13S19 starts at call 99 with 120 at X = 0, 12.65 above BF13S17's 107.35.
        X = 0 : Y = 120
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 115.4
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 110.55
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 105.7
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 101.1
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 96.6
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 92.1
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 87.55
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 82.3
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 75.7
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 67.1
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 56.7
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 44.6
        Calcular()
        If EncBomb Then Exit Sub
        ' BF13S19 ends at 31.6, which is 3.59 above BF13S17's 28.01 at X = 13000.
        X = 13000 : Y = 31.6
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S21
        BombaTipo = "BF13S21"
        ' BF13S21 starts at call 113 with 132.63 at X = 0, 12.63 above BF13S19.
        X = 0 : Y = 132.63
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 127.44
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 122.11
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 116.8
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 111.65
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 106.67
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 101.73
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 96.68
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 90.9
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 83.55
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 74.09
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 62.58
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 49.29
        Calcular()
        If EncBomb Then Exit Sub
        X = 13000 : Y = 34.9
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S24
        BombaTipo = "BF13S24"
        ' BF13S24 starts at call 127. Its X = 0 value, 151.16, is 18.53 above BF13S21, against the
        ' gaps of about 12.6 between the four blocks before it.
        X = 0 : Y = 151.16
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 145.41
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 139.76
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 133.92
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 127.99
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 122.06
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 116.32
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 110.72
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 104.66
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 97.3
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 87.33
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 73.01
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 56.92
        Calcular()
        If EncBomb Then Exit Sub
        ' BF13S24 ends at 40.77, a last step of 16.15 from 56.92.
        X = 13000 : Y = 40.77
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S26
        BombaTipo = "BF13S26"
        ' BF13S26 starts at call 141 with 164.18, 13.02 above BF13S24 at X = 0.
        X = 0 : Y = 164.18
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 158.22
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 152.14
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 145.79
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 139.18
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 132.9
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 127.27
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 121.82
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 116.12
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 108.65
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 97.13
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 81.63
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 64.66
        Calcular()
        If EncBomb Then Exit Sub
        ' BF13S26 ends at 46.97, a last step of 17.69 from 64.66.
        X = 13000 : Y = 46.97
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S29
        BombaTipo = "BF13S29"
        ' BF13S29 starts at call 155 with 183.12, 18.94 above BF13S26 at X = 0.
        X = 0 : Y = 183.12
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 176.48
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 169.69
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 162.61
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 155.24
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 148.23
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 141.95
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 135.88
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 129.52
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 121.19
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 108.34
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 91.05
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 72.12
        Calcular()
        If EncBomb Then Exit Sub
        X = 13000 : Y = 52.39
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S31
        BombaTipo = "BF13S31"
        ' BF13S31 starts at call 169, only 9.86 above BF13S29 at X = 0 (192.98 against 183.12).
        ' That is the narrowest zero-flow gap between neighbouring blocks in this routine.
        X = 0 : Y = 192.98
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 185.74
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 178.07
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 170.04
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 161.94
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 154.65
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 148.53
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 142.07
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 133.97
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 123.63
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 110.05
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 92.11
        Calcular()
        If EncBomb Then Exit Sub
        ' At X = 12000, BF13S31 gives 72.28, just 0.16 above BF13S29's 72.12.
        X = 12000 : Y = 72.28
        Calcular()
        If EncBomb Then Exit Sub
        ' At X = 13000, BF13S31 gives 52.36, which is 0.03 below BF13S29's 52.39. So the blocks
        ' follow rising head at X = 0 but are not in order of Y at every X.
        X = 13000 : Y = 52.36
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S34
        BombaTipo = "BF13S34"
        ' BF13S34 starts at call 183 with 211.66, 18.68 above BF13S31 at X = 0.
        X = 0 : Y = 211.66
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 203.72
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 195.3
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 186.49
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 177.61
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 169.62
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 162.9
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 155.82
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 146.94
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 135.59
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 120.7
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 101.02
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 79.28
        Calcular()
        If EncBomb Then Exit Sub
        X = 13000 : Y = 57.43
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S37
        BombaTipo = "BF13S37"
        ' BF13S37 starts at call 197 with 233.53. It sits 21.87 above BF13S34 at X = 0, the widest
        ' zero-flow gap between neighbouring blocks in this routine.
        X = 0 : Y = 233.53
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 225.11
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 216.37
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 207.15
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 198.13
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 190.02
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 183.05
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 175.66
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 166.04
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 153.14
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 135.82
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 113.98
        Calcular()
        If EncBomb Then Exit Sub
        X = 12000 : Y = 90.15
        Calcular()
        If EncBomb Then Exit Sub
        ' BF13S37 ends at 64.9, which is 7.47 above BF13S34's 57.43 at X = 13000.
        X = 13000 : Y = 64.9
        Calcular()
        If EncBomb Then Exit Sub

        ' ------------------------------------------------------------------------------------------------ BF13S40
        BombaTipo = "BF13S40"
        ' BF13S40 is the last model and has the highest curve at zero flow, falling from 252.47 at
        ' X = 0 to 70.16 at X = 13000. A duty this curve cannot meet ends the search with no fit.
        X = 0 : Y = 252.47
        ' This is call 211. It runs only when EncBomb stayed False through the 210 calls before
        ' it, 14 for each of the 15 earlier models.
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000 : Y = 243.36
        ' The first BF13S40 step falls 9.11 (252.47 to 243.36), the largest first step of any
        ' block here.
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000 : Y = 233.91
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000 : Y = 223.95
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000 : Y = 214.19
        Calcular()
        If EncBomb Then Exit Sub
        X = 5000 : Y = 205.43
        Calcular()
        If EncBomb Then Exit Sub
        X = 6000 : Y = 197.89
        Calcular()
        If EncBomb Then Exit Sub
        X = 7000 : Y = 189.9
        Calcular()
        If EncBomb Then Exit Sub
        X = 8000 : Y = 179.5
        Calcular()
        If EncBomb Then Exit Sub
        X = 9000 : Y = 165.56
        Calcular()
        If EncBomb Then Exit Sub
        X = 10000 : Y = 146.83
        Calcular()
        If EncBomb Then Exit Sub
        X = 11000 : Y = 123.22
        Calcular()
        If EncBomb Then Exit Sub
        ' The step into X = 13000 falls 27.3 (97.46 to 70.16), the largest single drop between
        ' neighbouring points anywhere in this routine.
        X = 12000 : Y = 97.46
        Calcular()
        If EncBomb Then Exit Sub
        X = 13000 : Y = 70.16
        ' This is call 224, the fourteenth point of the sixteenth model. No later block follows,
        ' so a miss here ends the search.
        Calcular()
        ' Reaching End Sub means EncBomb was still False after the last BF13S40 point, so no model
        ' matched. This routine never clears BombaTipo, which still names BF13S40 here, so only
        ' EncBomb tells a match from a miss.
        If EncBomb Then Exit Sub

    End Sub

#End Region


End Module
