Partial Module ModuloBombas
    ''' <summary>
    ''' Tries the tabulated curve points of each BF60S model in turn and returns at the first point
    ''' after which EncBomb is True. Models run from the lowest numeric suffix (BF60S2) to the
    ''' highest (BF60S30), so the first model reached in that order is the one kept. 23 models of 20
    ''' points each means at most 460 calls to Calcular. The routine takes no arguments and returns
    ''' nothing; the point under test and the outcome pass only through shared variables.
    ''' </summary>
    Public Sub BF60SCaudAlt()
        ' Set once for the whole search. Every BombaTipo below begins with this same prefix, and a
        ' model block added here should keep it.
        BombaFamilia = "BF60S"
        ' Cleared before the first call because every step below exits as soon as EncBomb is True.
        ' A True left over from an earlier search could end this one after its first point unless
        ' Calcular clears it.
        EncBomb = False
        ' X1 and Y1 are zeroed only here, once per run, not at the start of each model block. If
        ' Calcular changes them, the changed values carry over from one model into the next.
        X1 = 0
        ' Both are zeroed before BombaTipo, X and Y are set, so the first call sees X1 = 0 and Y1
        ' = 0 together with the BF60S2 zero-flow point. No later line in this routine writes
        ' either of them.
        Y1 = 0
        ' First and lowest curve: head 26.9 at X = 0, about 13.45 per unit of suffix (26.9 / 2),
        ' falling to 5 at X = 60000. Every block uses the same 20 X values: 0 to 25000 in steps of
        ' 5000, then 27500 to 60000 in steps of 2500. The finer steps fall where head drops
        ' fastest; here 25000 to 60000 loses 17.84 against 4.06 from 0 to 25000.
        BombaTipo = "BF60S2"
        ' Calcular takes no arguments, so X and Y must both be assigned before each call. Moving
        ' an assignment below its call would send the previous point's value instead.
        X = 0
        ' 26.9 is the largest head in the BF60S2 block; each later point in it is equal or lower.
        ' So the first check of this block uses its highest head.
        Y = 26.9
        ' Calcular gets no arguments. The only values this routine hands it are the shared
        ' variables assigned above: BombaFamilia, BombaTipo, X, Y, X1 and Y1.
        Calcular()
        ' Exit as soon as a point matches. Every later block reassigns BombaTipo, X and Y, so
        ' carrying on would overwrite the match with a later model's point. On exit those three
        ' hold the values set for the matching point, unless Calcular changed them.
        If EncBomb = True Then Exit Sub
        ' Second point: head falls 1.0, from 26.9 to 25.9, over the first 5000 of X. The four-line
        ' pattern of X, Y, call and test repeats unchanged for every point, so a point can be
        ' copied or moved as a group of four lines.
        X = 5000
        Y = 25.9
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 10000 the head is 25.07, 1.83 below the zero-flow head. That is under 7 percent of
        ' the curve's height after a sixth of its X range.
        X = 10000
        Y = 25.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 25.07
        Calcular()
        If EncBomb = True Then Exit Sub
        ' From 15000 to 20000 head falls 1.54, from 25.07 to 23.53.
        X = 20000
        Y = 23.53
        Calcular()
        If EncBomb = True Then Exit Sub
        ' Last coarse point: 22.84 at 25000. The next point lies only 2500 further on.
        X = 25000
        Y = 22.84
        Calcular()
        If EncBomb = True Then Exit Sub
        ' The X step halves to 2500 from here to 60000 in every block.
        X = 27500
        ' 22.43 is 0.41 below the 25000 point, the smallest drop among the fine steps of BF60S2.
        ' Later fine steps grow to more than five times that.
        Y = 22.43
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 21.85
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 21
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 19.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 19.02
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 40000 the head is 17.99, 8.91 below its start. The remaining 20000 of X costs a
        ' further 12.99, down to 5.
        X = 40000
        Y = 17.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 16.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 15.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 14.14
        Calcular()
        If EncBomb = True Then Exit Sub
        ' Half of the BF60S2 zero-flow head is 13.45. The curve crosses it between 47500 (14.14)
        ' and this point (12.7).
        X = 50000
        Y = 12.7
        Calcular()
        If EncBomb = True Then Exit Sub
        ' The drops per 2500 keep growing toward the end of the block: 1.57 here, then 1.81, 2.09
        ' and 2.23 for the last three points.
        X = 52500
        Y = 11.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 9.32
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 7.23
        Calcular()
        If EncBomb = True Then Exit Sub
        ' Last point for BF60S2. With no match, control falls through to BF60S3, and BombaTipo
        ' changes before its first call.
        X = 60000
        ' Y = 5 is the lowest head of any point in this routine. Every other block ends higher at
        ' the same X.
        Y = 5
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 40.1 at X = 0 (about 13.37 per suffix unit), falling to 7.91 at 60000. At equal X
        ' every point lies above the BF60S2 point, so this curve is only reached after the whole
        ' lower curve has been tried.
        BombaTipo = "BF60S3"
        ' Each block starts with BombaTipo before X and Y, so the first BF60S3 call already
        ' carries the new name. Each block is 80 lines of the same four-line pattern. A copied
        ' block must change BombaTipo and all 20 Y values, while the 20 X values stay the same.
        X = 0
        Y = 40.1
        ' First call for BF60S3. At zero flow its head is 13.2 above BF60S2, but at 60000 only
        ' 2.91 above. The curves lie closer together at high X.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 38.64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 37.94
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 36.73
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 35.08
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 25000 the head is 33.69, 6.41 below its start; BF60S2 had lost only 4.06 by the same
        ' point. Higher curves bend down sooner in absolute terms.
        X = 25000
        Y = 33.69
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 32.84
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 31.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 30.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 29.25
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 27.81
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 26.19
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 24.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 22.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 20.25
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 17.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 15.58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 13.04
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 10.47
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S3 ends at 7.91, so it loses 32.19 across the block, about 80 percent of its
        ' zero-flow head.
        X = 60000
        Y = 7.91
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 53 at X = 0 (13.25 per suffix unit), falling to 12.11 at 60000.
        BombaTipo = "BF60S4"
        ' Each model block follows the previous one with no branch between them. Reaching this
        ' line means every point of BF60S2 and BF60S3, 40 in all, was tried without EncBomb
        ' turning True.
        X = 0
        Y = 53
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 51.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 50.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 48.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 46.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        ' 44.89 at 25000 is 8.11 below the start of 53, against 6.41 for BF60S3 at the same X.
        Y = 44.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 43.98
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 42.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 41.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 39.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 37.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 35.69
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 33.46
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 31.01
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 28.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 25.11
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 21.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 18.26
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 15.34
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S4 ends at 12.11. At 60000 it sits 4.20 above BF60S3, against 12.9 at zero flow.
        X = 60000
        Y = 12.11
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 65.51 at X = 0 (about 13.10 per suffix unit), falling to 13.99 at 60000.
        BombaTipo = "BF60S5"
        ' 65.51 at zero flow is 12.51 above BF60S4. Between blocks whose suffixes differ by one,
        ' that zero-flow step runs from 12.51 here up to 15.01 at BF60S24.
        X = 0
        Y = 65.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 63.71
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 62.29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 60.29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 57.5
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 25000 the head is 54.75, 10.76 below the start.
        X = 25000
        Y = 54.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 53.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 52.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 48.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 48.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 45.97
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 43.44
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 40.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 37.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 34.03
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 30.08
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 26.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 22.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 18.18
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S5 ends at 13.99, only 1.88 above BF60S4 at the same X, though the two blocks start
        ' 12.51 apart.
        X = 60000
        Y = 13.99
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 78.61 at X = 0 (about 13.10 per suffix unit), falling to 16.79 at 60000.
        BombaTipo = "BF60S6"
        ' 78.61 at zero flow, 13.1 above BF60S5.
        X = 0
        Y = 78.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 76.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 74.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 72.35
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 69
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 25000 the head is 65.7, 12.91 below the start of 78.61.
        X = 25000
        Y = 65.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 64.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 62.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 55.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 52.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 48.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 45.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 40.83
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 36.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 31.34
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 26.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 21.81
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S6 ends at 16.79, about 21 percent of its zero-flow head of 78.61.
        X = 60000
        Y = 16.79
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 92.69 at X = 0 (about 13.24 per suffix unit), falling to 22.4 at 60000.
        BombaTipo = "BF60S7"
        ' 92.69 at zero flow, 14.08 above BF60S6. That is the largest step between suffixes one
        ' apart reached so far in the search.
        X = 0
        Y = 92.69
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 90.01
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 87.39
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 84.57
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 81.43
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 25000 the head is 78.11, 14.58 below the start.
        X = 25000
        Y = 78.11
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 76.28
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 74.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 71.85
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 69.11
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 65.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 62.29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 58.31
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 53.97
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 49.24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 44.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 39.23
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 33.81
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 28.15
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S7 ends at 22.4, 5.61 above BF60S6 at 60000.
        X = 60000
        Y = 22.4
        Calcular()
        If EncBomb = True Then Exit Sub

        ' BF60S9 follows BF60S7 directly, with no BF60S8 block. Head at X = 0 jumps from 92.69 to
        ' 119.88, a gap of 27.19, roughly twice the per-unit step (119.88 / 9 is about 13.32). At
        ' 60000 it ends at 28.33.
        BombaTipo = "BF60S9"
        X = 0
        Y = 119.88
        ' First call for BF60S9. The search moves straight from the last BF60S7 point to this one,
        ' with nothing between them.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 116.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 113.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 109.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 105.72
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 25000 the head is 101.2, 18.68 below the zero-flow head of 119.88.
        X = 25000
        Y = 101.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 98.53
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 95.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 92.26
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 88.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 84.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 80.01
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 75.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 69.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 63.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 57.19
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 50.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 43.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 35.82
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S9 ends at 28.33, 5.93 above BF60S7 at 60000. That is the widest gap at this X
        ' between any two neighbouring blocks in the routine.
        X = 60000
        Y = 28.33
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 133.2 at X = 0 (13.32 per suffix unit), falling to 31.48 at 60000.
        BombaTipo = "BF60S10"
        ' 133.2 at zero flow, 13.32 above BF60S9.
        X = 0
        Y = 133.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 129.41
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 125.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 121.79
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 117.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 112.44
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 109.48
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 106.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 102.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 98.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 93.95
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 40000 the head is 88.9, about two thirds of the zero-flow head of 133.2. The last
        ' third of the X range then removes most of the rest.
        X = 40000
        Y = 88.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 83.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 77.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 70.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 63.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 55.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 47.97
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 39.8
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S10 ends at 31.48, 3.15 above BF60S9. The last step from 57500 drops 8.32.
        X = 60000
        Y = 31.48
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 146.89 at X = 0 (about 13.35 per suffix unit), falling to 36.87 at 60000.
        BombaTipo = "BF60S11"
        ' 146.89 at zero flow, 13.69 above BF60S10.
        X = 0
        Y = 146.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 142.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 138.03
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 133.35
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 128.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 122.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 119.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 115.52
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 111.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 107.31
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 102.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 97.28
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 91.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 85.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 78.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 71.04
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 63.23
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 54.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 46.07
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S11 ends at 36.87. Its last five steps drop 7.34, 7.81, 8.34, 8.82 and 9.20, each
        ' larger than the one before.
        X = 60000
        Y = 36.87
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 160.24 at X = 0 (about 13.35 per suffix unit), falling to 40.22 at 60000.
        BombaTipo = "BF60S12"
        ' 160.24 at zero flow, 13.35 above BF60S11.
        X = 0
        Y = 160.24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 155.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 150.58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 145.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 139.85
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 133.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 129.93
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 126.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 121.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 117.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 111.88
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 106.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 99.81
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 92.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 85.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 77.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 68.98
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 59.88
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 50.26
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S12 ends at 40.22, about 25 percent of its zero-flow head.
        X = 60000
        Y = 40.22
        Calcular()
        If EncBomb = True Then Exit Sub

        ' No BF60S13 block. Head at X = 0 rises from 160.24 to 185.01, a gap of 24.77 (185.01 / 14
        ' is about 13.22). At 60000 it ends at 41.37.
        BombaTipo = "BF60S14"
        X = 0
        Y = 185.01
        ' First call for BF60S14. At 60000 this curve ends only 1.15 above BF60S12, 41.37 against
        ' 40.22. That is the closest any two neighbouring blocks come at that X.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 178.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 172.97
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 166.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 160.52
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 25000 the head is 153.54, 31.47 below the start.
        X = 25000
        Y = 153.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 149.53
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 144.84
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 139.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 133.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 126.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 119.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 112.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 104.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 95.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 85.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 74.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 62.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 52
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S14 ends at 41.37. Its steepest step is 52500 to 55000, a drop of 11.46. Unlike
        ' BF60S11, the drops shrink again after it, to 10.99 and 10.63.
        X = 60000
        Y = 41.37
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 198.23 at X = 0 (about 13.22 per suffix unit), falling to 44.33 at 60000.
        BombaTipo = "BF60S15"
        ' 198.23 at zero flow, 13.22 above BF60S14.
        X = 0
        Y = 198.23
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 191.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 185.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 178.81
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 171.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 164.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 160.21
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 155.19
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 149.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 143.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 136.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 128.43
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 120.41
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 111.82
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 102.39
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 91.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 79.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 67.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 55.71
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S15 ends at 44.33, 2.96 above BF60S14 at 60000.
        X = 60000
        Y = 44.33
        Calcular()
        If EncBomb = True Then Exit Sub

        ' No BF60S16 block. Head at X = 0 rises from 198.23 to 224.7, a gap of 26.47 (224.7 / 17
        ' is about 13.22). At 60000 it ends at 50.5.
        BombaTipo = "BF60S17"
        X = 0
        Y = 224.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 217.4
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 10000 the head is exactly 210, 14.7 below the start of 224.7.
        X = 10000
        Y = 210
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 202.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 195
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 186.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 181.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 176.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 170.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 163.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        ' 154.5 at 37500. The step from 35000 drops 8.7, where the step before it dropped 7.0.
        Y = 154.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 145.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 136.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 127.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 116.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 104.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 90.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 76.73
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 63.7
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S17 ends at 50.5, 6.17 above BF60S15 at 60000.
        X = 60000
        Y = 50.5
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 238.76 at X = 0 (about 13.26 per suffix unit), falling to 56.3 at 60000.
        BombaTipo = "BF60S18"
        ' 238.76 at zero flow, 14.06 above BF60S17.
        X = 0
        Y = 238.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 231.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 224.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 216.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 209.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 199.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 194.25
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 188.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 181.29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 173.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 165.24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 156.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 146.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 136.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 124.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 111.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 97.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 84.42
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 70.62
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S18 ends at 56.3, so the block loses 182.46 across the 60000 of X. That is 5.8 above
        ' BF60S17 at the same point.
        X = 60000
        Y = 56.3
        Calcular()
        If EncBomb = True Then Exit Sub

        ' No BF60S19 block. Head at X = 0 rises from 238.76 to 264.99, a gap of 26.23 (264.99 / 20
        ' is about 13.25). At 60000 it ends at 61.18.
        BombaTipo = "BF60S20"
        X = 0
        Y = 264.99
        ' First call for BF60S20. Its first three drops per 5000 are 7.33, 7.29 and 7.43, nearly
        ' even, before the curve bends down.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 257.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 250.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 242.94
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 234.44
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 25000 the head is 223.8, 41.19 below the start. The step from 20000 alone drops
        ' 10.64.
        X = 25000
        Y = 223.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 217.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 210.55
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 202.86
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 194.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 185.03
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 174.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 163.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 150.95
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 137.52
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 123.24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 108.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 92.93
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 77.17
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S20 ends at 61.18, 4.88 above BF60S18 at 60000.
        X = 60000
        Y = 61.18
        Calcular()
        If EncBomb = True Then Exit Sub

        ' No BF60S21 block. Head at X = 0 rises from 264.99 to 286.87, a gap of 21.88 (286.87 / 22
        ' is about 13.04). At 60000 it ends at 66.76.
        BombaTipo = "BF60S22"
        X = 0
        Y = 286.87
        ' First call for BF60S22. Its first three drops per 5000 are 8.73, 8.72 and 8.76.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 278.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 269.42
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 260.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 251.32
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 25000 the head is 240.67, 46.2 below the start of 286.87.
        X = 25000
        Y = 240.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 234.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 227.73
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 219.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 210.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 200.64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 189.27
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 177.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 164.69
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 150.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 135.09
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 118.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 101.58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 84.26
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S22 ends at 66.76, 5.58 above BF60S20.
        X = 60000
        Y = 66.76
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 299.91 at X = 0 (about 13.04 per suffix unit), falling to 69.79 at 60000.
        BombaTipo = "BF60S23"
        ' 299.91 at zero flow, 13.04 above BF60S22.
        X = 0
        Y = 299.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 290.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 281.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 272.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 262.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 251.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 245.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 238.08
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 229.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 220.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 209.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 197.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 185.19
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 172.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 157.21
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 141.23
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 123.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 106.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 88.09
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S23 ends at 69.79, 3.03 above BF60S22 at 60000.
        X = 60000
        Y = 69.79
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 314.92 at X = 0 (about 13.12 per suffix unit), falling to 74.93 at 60000.
        BombaTipo = "BF60S24"
        ' 314.92 at zero flow, 15.01 above BF60S23. That is the largest step at zero flow between
        ' suffixes one apart in this routine.
        X = 0
        Y = 314.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 305.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 296.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 287.27
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 275.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 262.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 255.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 248.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 239.64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 229.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 218.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 205.71
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 192.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 178.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 163.55
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 147.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 130.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 112.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 93.64
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S24 ends at 74.93, 5.14 above BF60S23.
        X = 60000
        Y = 74.93
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 328.04 at X = 0 (about 13.12 per suffix unit), falling to 78.05 at 60000.
        BombaTipo = "BF60S25"
        ' 328.04 at zero flow, 13.12 above BF60S24.
        X = 0
        Y = 328.04
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 318.41
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 309.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 299.24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 286.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 273.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 266.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 258.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 249.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 239.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 227.24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 214.28
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 200.58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 186.03
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 170.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 153.44
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 135.44
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 116.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 97.54
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S25 ends at 78.05, 3.12 above BF60S24, about 24 percent of its zero-flow head.
        X = 60000
        Y = 78.05
        Calcular()
        If EncBomb = True Then Exit Sub

        ' No BF60S26 block. Head at X = 0 rises from 328.04 to 357.83, a gap of 29.79, the widest
        ' between neighbours here (357.83 / 27 is about 13.25). At 60000 it ends at 81.81.
        BombaTipo = "BF60S27"
        X = 0
        Y = 357.83
        ' First call for BF60S27. Its first drop, to 347.12 at 5000, is 10.71.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 347.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 336.82
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 326.79
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 314.5
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 25000 the head is 299.72, 58.11 below the start.
        X = 25000
        Y = 299.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 291.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 283.43
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 274.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 262.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 249.26
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 234.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 219.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 203.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 185.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 164.95
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 143.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 123.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 102.42
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S27 ends at 81.81, 3.76 above BF60S25 at 60000.
        X = 60000
        Y = 81.81
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 371.08 at X = 0 (about 13.25 per suffix unit), falling to 84.84 at 60000.
        BombaTipo = "BF60S28"
        ' 371.08 at zero flow, 13.25 above BF60S27.
        X = 0
        Y = 371.08
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 359.98
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 349.29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 338.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 326.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 310.82
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 302.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 293.93
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 284.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 272.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 258.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 243.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 227.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 210.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 192
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 171.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 149.11
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 127.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 106.21
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S28 ends at 84.84, 3.03 above BF60S27.
        X = 60000
        Y = 84.84
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Head 384.63 at X = 0 (about 13.26 per suffix unit), falling to 89.72 at 60000.
        BombaTipo = "BF60S29"
        ' 384.63 at zero flow, 13.55 above BF60S28.
        X = 0
        Y = 384.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 372.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 361.29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 350.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 338.01
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 25000
        Y = 323.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 315.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 306.34
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 295.48
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 283.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 269.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 254.69
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 237.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 220
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 47500
        Y = 201.24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 180.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 157.43
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 133.86
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 112.44
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF60S29 ends at 89.72, 4.88 above BF60S28.
        X = 60000
        Y = 89.72
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Last and highest curve: head 397.89 at X = 0 (about 13.26 per suffix unit), falling to
        ' 92.81 at 60000. Any model added above this range belongs after this block, and any model
        ' between two suffixes belongs between their blocks. That keeps the search in ascending
        ' order, so the lowest suffix that matches is still the one returned.
        BombaTipo = "BF60S30"
        ' X returns to 0 for the last time. At most 20 calls remain in the whole search.
        X = 0
        Y = 397.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 385.48
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 373.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 362.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 349.67
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At 25000 the head is 335.04, 62.85 below the start. From here the drop per 2500 grows
        ' from 8.53 to a peak of 24.38 between 52500 and 55000.
        X = 25000
        Y = 335.04
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 27500
        Y = 326.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 30000
        Y = 316.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 32500
        Y = 305.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 35000
        Y = 293.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 37500
        Y = 279.04
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 40000
        Y = 263.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 42500
        Y = 245.98
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 45000
        Y = 227.59
        Calcular()
        If EncBomb = True Then Exit Sub
        ' Half of the BF60S30 zero-flow head is 198.95. The curve crosses it between this point
        ' (208.18) and 50000 (186.88), in the same interval as BF60S2.
        X = 47500
        Y = 208.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 50000
        Y = 186.88
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 52500
        Y = 162.86
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 55000
        Y = 138.48
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 57500
        Y = 116.32
        Calcular()
        If EncBomb = True Then Exit Sub
        ' Last point of the whole search. At 92.81, BF60S30 loses 305.08 across the block and ends
        ' 3.09 above BF60S29.
        X = 60000
        Y = 92.81
        Calcular()
        ' If this last point does not match either, the routine ends with EncBomb False, BombaTipo
        ' "BF60S30", X 60000 and Y 92.81 as set here. Those are the same values a match on this
        ' last point would leave, so a caller must test EncBomb, not BombaTipo, X or Y, to tell a
        ' match from an exhausted search.
        If EncBomb = True Then Exit Sub
    End Sub

End Module
