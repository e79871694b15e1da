' Runs a fixed table of (X, Y) points for the BF14V family through Calcular, one point at a time,
' and stops at the first point after which EncBomb is True. BF14VCaudAlt sets the family name,
' clears EncBomb and zeroes X1 and Y1. Then, for each of seven BombaTipo values, it writes X and Y
' into shared module state and calls Calcular, which takes no arguments and so can only see them
' through that state. Because the routine leaves at the first hit, the order of curves and of
' points decides which BombaTipo, X and Y are left in place when it returns, and later points are
' never tried. If no point sets EncBomb, all 147 points are tried and the routine ends with
' EncBomb still False.
Imports System.Math

Partial Module ModuloBombas

    ''' <summary>
    ''' Takes no parameters and returns nothing. Its inputs are the constants below. Its results are
    ''' whatever Calcular stores, plus BombaFamilia, BombaTipo, X and Y as they stood at the last
    ''' call.
    ''' </summary>
    Sub BF14VCaudAlt()
        ' BombaFamilia is set once and stays "BF14V" for every point below. Only BombaTipo changes
        ' between the seven curves.
        BombaFamilia = "BF14V"
        ' The only exit test is EncBomb = True after a call, so the flag must be False going in.
        ' Otherwise the first test, after BF14V2 at X = 0, could stop the search on a value
        ' carried over from an earlier run.
        EncBomb = False
        ' X1 and Y1 are zeroed once here and are not written again in this routine. Every Calcular
        ' call below therefore sees these values for them unless something outside this routine
        ' changes them.
        X1 = 0
        Y1 = 0
        ' Seven curves follow in the order BF14V2, V3, V4, V6, V8, V10, V11. Each has 21 points at
        ' the same X positions: 0 to 8000 in steps of 1000, then 8500 to 14000 in steps of 500. Y
        ' at X = 0 rises from curve to curve, from 22 here to 118.3 for BF14V11, and within a
        ' curve Y mostly falls as X grows.
        BombaTipo = "BF14V2"
        ' X and Y must both be set before each Calcular call. Setting only X would pair the new X
        ' with the Y of the previous point.
        X = 0
        Y = 22
        ' Each call works from the current BombaTipo, X and Y. The test after it is the only exit,
        ' so if EncBomb is True here, the remaining 146 points are skipped.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 21.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 20.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 20.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 19.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 18.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 17.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 16.1
        Calcular()
        If EncBomb = True Then Exit Sub
        ' From here the X step halves to 500 for the rest of the curve, so 12 of the 21 points lie
        ' between 8500 and 14000.
        X = 8500
        Y = 15.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 15.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9500
        Y = 14.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 14.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10500
        Y = 13.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 12.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11500
        Y = 11
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 11
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12500
        Y = 11.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13500
        Y = 7.6
        Calcular()
        If EncBomb = True Then Exit Sub
        ' This is the last BF14V2 point, Y = 6.3 at X = 14000. If EncBomb stays False, control
        ' falls through to the next curve and X and Y are overwritten, so nothing from this curve
        ' carries forward except what Calcular stored.
        X = 14000
        Y = 6.3
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF14V3 starts 10.5 above BF14V2 at X = 0 (32.5 against 22) and ends at 9.7 against 6.3
        ' at X = 14000.
        BombaTipo = "BF14V3"
        X = 0
        Y = 32.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 31.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 30.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 27.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 26.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 25.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 24.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 23
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8500
        Y = 22.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 21.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9500
        Y = 20.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 20
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10500
        Y = 19.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 18.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11500
        Y = 17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 15.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12500
        Y = 14.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 12.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13500
        Y = 11.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 9.7
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF14V4 runs from 43.5 at X = 0 to 15 at X = 14000, a drop of 28.5 across the curve.
        BombaTipo = "BF14V4"
        X = 0
        Y = 43.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 42.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 40.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 39.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 36.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 35.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 33.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 31.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8500
        Y = 31
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 30
        Calcular()
        If EncBomb = True Then Exit Sub
        ' Between 8000 and 10000 this curve falls about 1 per 500 step (31.9, 31, 30, 29, 28). The
        ' drop per step grows toward the end and reaches 2.5 from 13500 to 14000.
        X = 9500
        Y = 29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 28
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10500
        Y = 26.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 25.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11500
        Y = 24.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 23.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12500
        Y = 21.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 19.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13500
        Y = 17.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 15
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF14V6 falls by exactly 2 per 1000 up to X = 7000 (64, 62, down to 50). From 8000
        ' onward, both the spacing and the slope change.
        BombaTipo = "BF14V6"
        X = 0
        Y = 64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 60
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 52
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 50
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 47.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8500
        Y = 46.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 45.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9500
        Y = 43.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 42.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10500
        Y = 40.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 39
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11500
        Y = 37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 34.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12500
        Y = 31.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13500
        Y = 26
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 23
        Calcular()
        If EncBomb = True Then Exit Sub
        ' If the search reaches this point, the four lower curves, 84 points in all, have been
        ' tried without EncBomb becoming True.
        BombaTipo = "BF14V8"
        X = 0
        Y = 86.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 83.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 81.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 78.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 73.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 70.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 68
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8500
        Y = 63.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 61.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9500
        Y = 60.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 58.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10500
        Y = 56.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 53.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11500
        Y = 51.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 48.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12500
        Y = 45.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 41.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13500
        Y = 37.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 33
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF14V10 starts at 107.5 and ends at 42 at X = 14000. A match anywhere on it leaves
        ' BombaTipo as "BF14V10" in the shared state.
        BombaTipo = "BF14V10"
        X = 0
        Y = 107.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 104.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 101.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 98.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 95.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 92.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 88.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 85.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 82.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8500
        Y = 80.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 78.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9500
        Y = 76.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 74.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10500
        Y = 71.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 68.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11500
        Y = 65.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 61.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12500
        Y = 57.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 52.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13500
        Y = 47.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 42
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF14V11 is the last curve and the highest at X = 0 (118.3). Its slope steepens along X:
        ' it falls 3.6 over the first 1000, but 6.6 over the last 500, from 52.3 to 45.7.
        BombaTipo = "BF14V11"
        X = 0
        Y = 118.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 114.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 111.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 107.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 104.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 100.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 97.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 93.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 89.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8500
        Y = 87.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 85.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9500
        Y = 83.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 80.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10500
        Y = 77.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 74.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11500
        Y = 71.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 67.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12500
        Y = 62.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13500
        Y = 52.3
        Calcular()
        If EncBomb = True Then Exit Sub
        ' This is the final point of the table. If EncBomb stays False after this call, the
        ' routine ends with no match, leaving X = 14000, Y = 45.7 and BombaTipo "BF14V11" in the
        ' shared state.
        X = 14000
        Y = 45.7
        Calcular()
        If EncBomb = True Then Exit Sub
    End Sub

End Module
