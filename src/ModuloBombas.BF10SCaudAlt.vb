Partial Module ModuloBombas

    ''' <summary>
    ''' Runs the duty-point check over the BF10S series. Each model's curve goes to Calcular one
    ''' point at a time through the shared values X, Y, BombaFamilia and BombaTipo. The routine
    ''' returns at the first point after which EncBomb is True. There are at most 13 models of 21
    ''' points each, so at most 273 calls. If it returns with EncBomb True, BombaTipo, X and Y still
    ''' hold the model and point that matched. If it returns with EncBomb False, no point in the
    ''' series matched, and BombaTipo is left at the last model, "BF10S47". So callers must test
    ''' EncBomb before reading BombaTipo.
    ''' </summary>
    Public Sub BF10SCaudAlt()

        ' Cleared before any call so that the flag read after each Calcular belongs to this search
        ' only, not to whatever an earlier search left in it.
        EncBomb = False
        ' X1 and Y1 start at zero for this run and are not assigned again in this routine. Between
        ' models they keep whatever Calcular leaves in them.
        X1 = 0
        Y1 = 0

        ' Set once for the whole series. Only BombaTipo changes from one model to the next.
        BombaFamilia = "BF10S"
        ' Each model name must be assigned before that model's first point, because Calcular sees
        ' only the current shared values. A point placed above the next BombaTipo assignment is
        ' checked under the previous model's name.
        BombaTipo = "BF10S6"

        ' Flow steps by 500 from 0 to 10000, which gives 21 points per model. On every curve the
        ' head is highest at flow 0 and falls at each step. For this model it goes from 35.81 at
        ' flow 0 down to 5.27 at flow 10000.
        X = 0
        ' The D suffix makes each head a Decimal literal. The whole-number heads further down,
        ' such as 16, 46 and 276, are written without it.
        Y = 35.81D
        ' This routine itself only ever writes False to EncBomb. So a True seen by the check below
        ' can only have been left by this call or by code that this call reaches.
        Calcular()
        ' This check must follow every Calcular call. Without it, the next assignments overwrite X
        ' and Y, and later BombaTipo. The values left on return would then no longer be the point
        ' that matched.
        If EncBomb Then Exit Sub

        ' Every point takes the same four steps: flow, head, call, check. Both X and Y must be
        ' written for each point. A point that wrote only Y would be checked at the previous
        ' point's flow, here 0.
        X = 500
        Y = 34.81D
        Calcular()
        If EncBomb Then Exit Sub

        ' Within a model the flows are tried in rising order. If several points of one model would
        ' match, X is left at the lowest of those flows.
        X = 1000
        Y = 33.91D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 33.16D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 32.4D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 31.49D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 30.43D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 29.26D
        Calcular()
        If EncBomb Then Exit Sub

        ' The drops along this curve are not uniform. This step falls 1.14 (29.26 to 28.12), the
        ' next falls 1.00 (to 27.12), and the one after only 0.88 (to 26.24).
        X = 4000
        Y = 28.12D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 27.12D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 26.24D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 25.44D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 24.64D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 23.64D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        Y = 22.14D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 20.24D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 18.17D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        ' 16 has no D suffix, so it is an Integer literal. It still assigns the whole number 16 to
        ' Y, the same value as 16D.
        Y = 16
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 13.29D
        Calcular()
        If EncBomb Then Exit Sub

        ' The curve drops faster at the high-flow end. Here the head falls 3.68 between 9000 and
        ' 9500 and 4.34 between 9500 and 10000, against 1.00 between 0 and 500. Large steps near
        ' the end of a curve are expected when entering or checking these values.
        X = 9500
        Y = 9.61D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        ' This is the last point of BF10S6. A miss here falls through to the BombaTipo assignment
        ' below, so X and Y keep 10000 and 5.27 only until the next model's first point overwrites
        ' them.
        Y = 5.27D
        Calcular()
        If EncBomb Then Exit Sub

        ' Models are listed in rising order of head at zero flow: 35.81 for BF10S6, 53.87 here, up
        ' to 276 for BF10S47. The search stops at the first match, so when more than one model
        ' would match, the one listed earliest is reported. Moving a model's block changes which
        ' model is reported.
        BombaTipo = "BF10S9"

        ' BombaTipo already reads BF10S9 here, while X and Y still hold 10000 and 5.27 from
        ' BF10S6. No call runs in that gap, so no point is ever checked with one model's name and
        ' another model's values.
        X = 0
        Y = 53.87D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 52.33D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 50.91D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 49.67D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 48.55D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 47.42D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        ' This is another whole-number head without the D suffix, like 40 and 36 further on in
        ' this model.
        Y = 46
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 44.13D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 42.33D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 41.05D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 40
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 38.72D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 37.38D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 36
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        Y = 34.01D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 31.21D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 28.06D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 24.93D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        ' From here the curve steepens. 21.05 to 15.43 is a drop of 5.62, then 15.43 to 8.53 is
        ' 6.90, against 1.54 between flow 0 and flow 500.
        Y = 21.05D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        Y = 15.43D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        Y = 8.53D
        Calcular()
        If EncBomb Then Exit Sub

        ' Same 21 flows as the models above. Only the head values differ, so a block can be copied
        ' for a new model as long as its BombaTipo line and every EncBomb check come with it.
        BombaTipo = "BF10S12"

        ' BF10S12 starts 17.29 above BF10S9 at zero flow (71.16 against 53.87) and ends at 11.3
        ' against 8.53. So at both ends of the range the later model has the higher head.
        X = 0
        Y = 71.16D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 69.35D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 67.61D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 65.98D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 64.65D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        ' The drop between 2000 and 2500 is 2.03 (64.65 to 62.62), larger than the 1.33 between
        ' 1500 and 2000. A step's size cannot be inferred from the steps beside it.
        Y = 62.62D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 60.59D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 58.2D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 55.86D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        ' 54 is written as a whole number without the D suffix. It is the same value as 54D.
        Y = 54
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 52.53D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 51.16D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 49.47D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 47.23D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        Y = 44.7D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 40.94D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 36.59D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 32.51D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 27.68D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        Y = 20.52D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        Y = 11.3D
        Calcular()
        If EncBomb Then Exit Sub

        BombaTipo = "BF10S15"

        ' BF10S15 starts at 89.19, 18.03 above BF10S12's 71.16 at zero flow, and ends at 14.08 at
        ' flow 10000.
        X = 0
        Y = 89.19D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 86.83D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 84.63D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 82.71D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 80.88D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 78.89D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 76.4D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 73.27D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 70.18D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 67.83D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 66
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 64.27D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 62.27D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 59.68D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        Y = 56.31D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 51.56D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 46.1D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 40.77D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 34.5D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        ' The last two steps of BF10S15 fall by 9.00 (34.5 to 25.5) and 11.42 (25.5 to 14.08).
        ' These are the largest drops on this curve; the steps from 7000 to 9000 each fall between
        ' 4.75 and 6.27.
        Y = 25.5D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        Y = 14.08D
        Calcular()
        If EncBomb Then Exit Sub

        BombaTipo = "BF10S19"

        ' The gap at zero flow widens here. 111.35 is 22.16 above BF10S15's 89.19, while the three
        ' gaps before it lie between 17.29 and 18.06.
        X = 0
        Y = 111.35D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 108.42D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 105.69D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 103.23D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 100.75D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 97.89D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 94.4D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 90.29D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 86.42D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 83.54D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 81.26D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        ' 79 has no D suffix; the value assigned is still exactly 79.
        Y = 79
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 76.41D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 73.17D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        Y = 68.81D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 62.82D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 56.1D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 49.68D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 42.28D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        Y = 31.55D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        Y = 17.44D
        Calcular()
        If EncBomb Then Exit Sub

        BombaTipo = "BF10S22"

        ' BF10S22 opens with two equal drops of 3.00 (129.87, 126.87, 123.87 at flows 0, 500 and
        ' 1000). After that the drops shrink to 2.97 and 2.93, then grow to 2.99 and 3.62.
        X = 0
        Y = 129.87D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 126.87D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 123.87D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 120.9D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 117.97D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 114.98D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 111.36D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 106.69D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 102.19D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 98.99D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 96.53D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 94.08D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 91.11D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 87.2D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        Y = 82.29D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 75.81D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 68.17D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 60.07D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 50.75D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        Y = 38.03D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        Y = 21.14D
        Calcular()
        If EncBomb Then Exit Sub

        BombaTipo = "BF10S25"

        ' BF10S25 starts at 147.26, 17.39 above BF10S22 at zero flow, and ends at 23.28, 2.14
        ' above BF10S22's 21.14.
        X = 0
        Y = 147.26D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 143.64D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 140.1D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 136.67D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 133.17D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 129.31D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 124.78D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 119.43D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 114.35D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 110.48D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 107.46D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 104.74D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 101.58D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 97.18D
        Calcular()
        If EncBomb Then Exit Sub

        ' Between 6500 and 7000 the head falls 6.30 (97.18 to 90.88). That is about twice the 3.02
        ' of the step from 4500 to 5000.
        X = 7000
        Y = 90.88D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 83.1D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 74.66D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 66.15D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 56.26D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        Y = 42.19D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        Y = 23.28D
        Calcular()
        If EncBomb Then Exit Sub

        BombaTipo = "BF10S28"

        ' BF10S28 starts at 165.23 and ends at 26.69. Both are above BF10S25's 147.26 and 23.28,
        ' which keeps the rising order of the list at each end of the range.
        X = 0
        Y = 165.23D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 160.99D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 156.92D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 153.15D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 149.52D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 145.76D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 141.17D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 135.26D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 129.59D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 125.54D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 122.13D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 118.37D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 114.35D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 110.19D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        Y = 104.69D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        ' The step from 7000 to 7500 falls 8.84 (104.69 to 95.85), after only 5.50 over the step
        ' before it.
        Y = 95.85D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 84.44D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 73.12D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 61.09D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        Y = 45.83D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        Y = 26.69D
        Calcular()
        If EncBomb Then Exit Sub

        BombaTipo = "BF10S31"

        ' BF10S31 starts only 15.36 above BF10S28 (180.59 against 165.23). This is the smallest
        ' gap at zero flow between neighbouring models in the series.
        X = 0
        Y = 180.59D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 176.22D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 171.92D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 167.68D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 163.25D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 158.32D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 152.79D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 146.76D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 140.84D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 135.64D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 131.26D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 127.49D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 123.24D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 117.48D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        Y = 110.45D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 101.19D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        ' 90 is a whole-number head written without the D suffix.
        Y = 90
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 78.96D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 66.24D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        Y = 49.4D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        ' BF10S31 ends at 29.98 at flow 10000, 3.29 above BF10S28's 26.69.
        Y = 29.98D
        Calcular()
        If EncBomb Then Exit Sub

        BombaTipo = "BF10S34"

        ' BF10S34 starts 20.37 above BF10S31 at zero flow (200.96 against 180.59) and ends at
        ' 32.25.
        X = 0
        Y = 200.96D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 195.88D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 191.11D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 186.79D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 182.49D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 177.66D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 171.76D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 164.52D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 157.66D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 152.57D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 148.35D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 144.12D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 139.64D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 134.36D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        ' The step from 6500 to 7000 falls 8.38 (134.36 to 125.98), while the step before it fell
        ' 5.28.
        Y = 125.98D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 115.28D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 103.37D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 90.92D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 76.79D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        Y = 58.23D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        Y = 32.25D
        Calcular()
        If EncBomb Then Exit Sub

        BombaTipo = "BF10S38"


        ' BF10S38 starts 24.55 above BF10S34 (225.51 against 200.96). It ends 7.14 above it at
        ' flow 10000 (39.39 against 32.25).
        X = 0
        Y = 225.51D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        ' Here the second step is larger than the first. 225.51 to 220.74 is 4.77, and 220.74 to
        ' 215.83 is 4.91.
        Y = 220.74D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 215.83D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 210.72D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 205.68D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 200.78D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 194.92D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 186.99D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 179.19D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 173.66D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 169.24D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 164.83D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 159.89D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 153.94D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        ' 146 is assigned as a whole number without the D suffix.
        Y = 146
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 134.28D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 119.73D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 105.71D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 90.48D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        ' 9000 to 9500 falls 21.13 (90.48 to 69.35) and 9500 to 10000 falls 29.96 (to 39.39).
        ' These are the two largest steps in BF10S38.
        Y = 69.35D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        Y = 39.39D
        Calcular()
        If EncBomb Then Exit Sub

        BombaTipo = "BF10S42"

        ' BF10S42 starts at 247.81, 22.30 above BF10S38 at zero flow, and ends at 44.76, 5.37
        ' above it at flow 10000.
        X = 0
        Y = 247.81D
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        ' As in BF10S38, the drops grow from the start: 5.28 (247.81 to 242.53), then 5.49 (to
        ' 237.04), then 5.81 (to 231.23).
        Y = 242.53D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 237.04D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 231.23D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 225.37D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 219.62D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 213.06D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 204.75D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 196.35D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 189.67D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 184.23D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 179.33D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 174.09D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 167.54D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        Y = 158.77D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        Y = 146.28D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 130.82D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 115.36D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 98.02D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        ' The final drops here are 24.28 (98.02 to 73.74) and 28.98 (73.74 to 44.76).
        Y = 73.74D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        Y = 44.76D
        Calcular()
        If EncBomb Then Exit Sub

        ' Last model of the series. If none of its points matches, the routine ends with EncBomb
        ' False and BombaTipo still set to "BF10S47", which here means only that the whole series
        ' was searched.
        BombaTipo = "BF10S47"

        X = 0
        ' 276 is the largest head in the series and, like the other whole-number heads, has no D
        ' suffix. It is 28.19 above BF10S42's 247.81, the widest gap at zero flow between
        ' neighbouring models.
        Y = 276
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        ' Here too the second step is larger than the first. 276 to 269.93 is 6.07, and 269.93 to
        ' 263.58 is 6.35.
        Y = 269.93D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 263.58D
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 257.11D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2000
        Y = 250.67D
        Calcular()
        If EncBomb Then Exit Sub

        X = 2500
        Y = 244.18D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3000
        Y = 236.36D
        Calcular()
        If EncBomb Then Exit Sub

        X = 3500
        Y = 225.74D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4000
        Y = 215.61D
        Calcular()
        If EncBomb Then Exit Sub

        X = 4500
        Y = 208.74D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5000
        Y = 203.37D
        Calcular()
        If EncBomb Then Exit Sub

        X = 5500
        Y = 198.08D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6000
        Y = 191.69D
        Calcular()
        If EncBomb Then Exit Sub

        X = 6500
        Y = 183.11D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7000
        Y = 173.22D
        Calcular()
        If EncBomb Then Exit Sub

        X = 7500
        ' From 7000 to 7500 the head falls 14.46 (173.22 to 158.76), and from 7500 to 8000 it
        ' falls 18.65 (to 140.11).
        Y = 158.76D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8000
        Y = 140.11D
        Calcular()
        If EncBomb Then Exit Sub

        X = 8500
        Y = 122.93D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9000
        Y = 105.09D
        Calcular()
        If EncBomb Then Exit Sub

        X = 9500
        Y = 81.29D
        Calcular()
        If EncBomb Then Exit Sub

        X = 10000
        ' This is the last point of the whole search. If nothing matched earlier, this call is the
        ' 273rd: 13 models times 21 points.
        Y = 49.1D
        Calcular()
        ' No statement follows this check. On a match, this Exit Sub and the End Sub below leave
        ' the same shared values.
        If EncBomb Then Exit Sub


    End Sub

End Module
