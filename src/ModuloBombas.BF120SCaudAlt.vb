Partial Module ModuloBombas
    ''' <summary>
    ''' Tries the BF120S models in a fixed order and stops at the first point after which EncBomb is
    ''' True. Calcular is called with no arguments, so each point is handed over through the shared
    ''' X and Y, and the model through BombaTipo, all set just before the call. The routine returns
    ''' nothing. A caller reads the outcome from EncBomb and the shared variables once it returns.
    ''' When nothing matches, all 24 models × 41 points = 984 calls run.
    ''' </summary>
    Sub BF120SCaudAlt()
        ' Set once for the whole walk. Every block below belongs to this family, so it is not set
        ' again between models.
        BombaFamilia = "BF120S"
        ' Cleared before the first call so that a True seen at any check below comes from this
        ' walk. A True left from an earlier search could otherwise end this one at the first
        ' check, unless Calcular cleared it. If no point matches, EncBomb is still False when End
        ' Sub is reached. That is the only way this routine signals that nothing was found.
        EncBomb = False
        ' X1 and Y1 are zeroed here and never assigned again in this routine. The first call of
        ' each walk therefore starts from 0 for both, not from values left by an earlier search.
        ' Any other value they hold during the walk comes from Calcular.
        X1 = 0
        Y1 = 0
        '-------------------------------
        BombaTipo = "BF120S2*"
        ' First block, BF120S2*. BombaTipo is set before its first point because Calcular only
        ' gets the model through it. Every point up to the next BombaTipo assignment is tried
        ' under this name. Y runs from 39.26 at X = 0 down to 10.65 at X = 120000, the lowest
        ' table in the routine. Models follow in rising order of Y at X = 0 (39.26 here, up to
        ' 399.83 for BF120S20). Because the walk ends at the first hit, the model listed first is
        ' the one kept when more than one would fit. Moving a block changes the result.
        X = 0
        Y = 39.26
        ' First Calcular call of a walk. Counting models and points from 0, a call's place in a
        ' full walk is model index × 41 + point index + 1. Here that is 0 × 41 + 0 + 1 = 1. The
        ' call numbers given in later comments come from the same count.
        Calcular()
        ' Exit Sub leaves X, Y and BombaTipo as they were for this call, because nothing in this
        ' routine changes them after Calcular returns. A caller can read the matching point from
        ' them. The same check follows every call below.
        If EncBomb = True Then Exit Sub

        ' Each model is tabulated at the same 41 X values. They run from 0 to 40000 in steps of
        ' 5000 (9 points), then from 42500 to 120000 in steps of 2500 (32 points). Points run in
        ' rising X and the walk stops at the first hit. A new point must therefore go in its X
        ' order, so that the lowest matching X in a model is the one that ends the search.
        X = 5000
        ' Y falls 0.66 from the first point (39.26 − 38.6). Each point carries its own Y, so
        ' editing one value changes only the call made for that X under this model name.
        Y = 38.6
        Calcular()
        ' A True here ends the walk after 2 calls and skips the other 982.
        If EncBomb = True Then Exit Sub

        X = 10000
        ' 0.73 below the previous point (38.6 − 37.87). In this part of the table the drop per
        ' 5000 step grows: 0.66, 0.73, then 0.99 at the next point.
        Y = 37.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        ' 36.88 is 2.38 below the X = 0 value (39.26 − 36.88), after three steps of 5000.
        Y = 36.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 36.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        ' 1.14 below the point at 20000 (36.05 − 34.91). The step to the next point, 1.36, is the
        ' largest among the first nine points of this table.
        Y = 34.91
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 33.55
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 32.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' X = 40000 is point index 8, so this is the ninth call. It is the last point at the 5000
        ' spacing, and Y here is 7.76 below the X = 0 value (39.26 − 31.5).
        Y = 31.5
        Calcular()
        If EncBomb = True Then Exit Sub

        ' From here the step in X halves from 5000 to 2500. The span from 40000 to 120000 holds 32
        ' of each model's 41 points.
        X = 42500
        ' The first step at the finer spacing drops 0.52 (31.5 − 30.98). That is less than any of
        ' the eight 5000 steps before it, the smallest of which is 0.66.
        Y = 30.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 30.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 29.95
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        ' X = 50000 is point index 12 (8 + (50000 − 40000) / 2500), so this call is number 13. The
        ' same index rule places every point from 40000 up in every model.
        Y = 29.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 28.9
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 28.37
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 27.86
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At X = 60000, point index 16 and call 17, Y is 27.38. That is 11.88 below the start of
        ' this table (39.26 − 27.38).
        Y = 27.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 26.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 26.51
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 26.13
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 25.62
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 25.45
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 24.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 24.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000 is point index 24, call 25. Y here, 24.4, is 14.86 below this model's value at
        ' X = 0.
        Y = 24.4
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 23.95
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 23.44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 22.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 22.25
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 21.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 20.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 20.08
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' At X = 100000 (point index 32, call 33) Y is 19.1. From here to 120000 the table loses a
        ' further 8.45 across eight steps of 2500 (19.1 − 10.65).
        Y = 19.1
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 18.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 17.5
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 16.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 15.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 14.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 13.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 12.03
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Last point of BF120S2*. Without a hit, control runs straight into the next block with
        ' EncBomb still False, and that model is tried from X = 0 again.
        X = 120000
        ' 10.65 ends a fall of 28.61 over the whole model (39.26 − 10.65).
        Y = 10.65
        ' Call 41, the last of the first model. Every later model also makes 41 calls, so model m,
        ' counted from 0, runs calls 41m + 1 to 41m + 41.
        Calcular()
        If EncBomb = True Then Exit Sub
        '------------------- 3
        BombaTipo = "BF120S3*"
        ' BF120S3*: 58.78 at X = 0 down to 19.11 at X = 120000. It is above BF120S2* at both ends
        ' (39.26 and 10.65), so it is only reached when the lower table gave no hit.
        X = 0
        ' 19.52 above the first value of BF120S2* (58.78 − 39.26). A search that none of
        ' BF120S2*'s 41 points satisfied is tried here from the bottom of the X range again.
        Y = 58.78
        ' Call 42, that is 1 × 41 + 0 + 1. Reaching it means the 41 calls under BF120S2* all left
        ' EncBomb False.
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 58.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 57.03
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 55.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 54.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 52.67
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 52.51
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 49.33
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At X = 40000 (call 50) Y is 47.84, which is 16.34 above BF120S2* at the same X (47.84 −
        ' 31.5).
        Y = 47.84
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 47.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 46.35
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 45.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        ' X = 50000, call 54. Y is 44.74 against 29.43 for BF120S2* at the same X, a gap of 15.31.
        Y = 44.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 44.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 43.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 42.94
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000 this table sits 14.74 above BF120S2* (42.12 − 27.38). The gap narrows towards
        ' high X: 13.83 at 80000, 12.05 at 100000 and 8.46 at 120000.
        Y = 42.12
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 41.6
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 40.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 40.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 39.62
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 39.36
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 39.01
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 38.66
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        Y = 38.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 37.67
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 36.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 36.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 35.33
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 34.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 33.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 32.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        Y = 31.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 29.91
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 28.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 27.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 25.69
        Calcular()
        If EncBomb = True Then Exit Sub
        ' X = 112500 is point index 37 (8 + 72500 / 2500), call 79 of a full walk.
        X = 112500
        Y = 24.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 23.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 20.92
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 19.11 at X = 120000, which ends a fall of 39.67 from this model's first value (58.78 −
        ' 19.11).
        Y = 19.11
        Calcular()
        ' A True here stops the walk after 82 calls. Without it, 902 calls remain for the 22
        ' models that follow.
        If EncBomb = True Then Exit Sub

        '------------------- 4
        BombaTipo = "BF120S4*"
        ' BF120S4*: 77.52 at X = 0 down to 26.13 at X = 120000. At X = 0 it sits 18.74 above the
        ' previous model (77.52 − 58.78).
        X = 0
        Y = 77.52
        ' Call 83, the first of the third model (2 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 76.26
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 75.07
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 73.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 71.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 69.24
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 66.75
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 64.77
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' 62.6 at X = 40000 is 14.92 below the start of this table (77.52 − 62.6) and 14.76 above
        ' BF120S3* at the same X (62.6 − 47.84).
        Y = 62.6
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 61.81
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 60.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 59.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 58.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 58.18
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 57.24
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 56.29
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        Y = 55.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 54.5
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 53.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 52.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 51.8
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 51.28
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 50.75
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 107. Here the table is 11.76 above BF120S3* (49.99 − 38.23), against
        ' 18.74 at X = 0.
        Y = 49.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 49.45
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 48.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 47.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 46.28
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 45.25
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 42.68
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' At X = 100000 (call 115), 41.11 is 9.96 above BF120S3* at the same X.
        Y = 41.11
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 39.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 38.08
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 36.3
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 34.42
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 32.46
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 30.44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 28.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 26.13 ends a fall of 51.39 from this model's first point (77.52 − 26.13) and is 7.02
        ' above BF120S3*'s last value (26.13 − 19.11).
        Y = 26.13
        Calcular()
        ' Passing this check means 123 calls have run with EncBomb False. 861 are still to come.
        If EncBomb = True Then Exit Sub
        '----------------------- 5
        BombaTipo = "BF120S5*"
        ' BF120S5*: 95.95 at X = 0 down to 29.82 at X = 120000. This is the last model with only a
        ' starred name. From the next block to BF120S10, each number appears twice.
        X = 0
        ' 18.43 above BF120S4* at X = 0 (95.95 − 77.52).
        Y = 95.95
        ' Call 124 (3 × 41 + 1), the first point of the fourth model.
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 94.68
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 93.24
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 91.46
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 89.25
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        ' The step ending here is 3.17 (89.25 − 86.08), the largest between neighbouring points at
        ' the 5000 spacing in this table.
        Y = 86.08
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 83.16
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 80.5
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 78.06 lies 17.89 below this model's X = 0 value and 15.46 above BF120S4* at
        ' the same X (78.06 − 62.6).
        Y = 78.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 76.84
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 75.62
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 74.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 73.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 71.92
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 70.72
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 69.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 68.3 against 55.2 for BF120S4*, a gap of 13.1.
        Y = 68.3
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 67.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 66.32
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 65.62
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 64.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 64.24
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 63.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 62.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' Call 148 at X = 80000. The gap to BF120S4* is now 11.88 (61.87 − 49.99).
        Y = 61.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 60.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 59.63
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 58.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 57.22
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 55.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 54.01
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 51.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 156. The gap to BF120S4* is down to 8.48 (49.59 − 41.11).
        Y = 49.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 47.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 45.07
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 42.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 40.78
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 38.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 36.11
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        ' The step from here to 120000, 3.43 (33.25 − 29.82), is the largest between neighbouring
        ' points in this table. The step before it is 2.86 (36.11 − 33.25).
        Y = 33.25
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 29.82 ends a fall of 66.13 and is only 3.69 above BF120S4* at the same X, against 18.43
        ' at X = 0.
        Y = 29.82
        Calcular()
        ' An exit after call 164 leaves 820 calls unmade. Without it, the first of the models that
        ' come in starred and unstarred pairs begins.
        If EncBomb = True Then Exit Sub
        '--------------- 6
        BombaTipo = "BF120S6*"
        ' BF120S6*: 116.03 at X = 0 down to 39.2 at X = 120000. From here to BF120S10 the starred
        ' name of each number comes first. A starred model that produces a hit is kept. The
        ' unstarred one of the same number only runs when no earlier point set EncBomb.
        X = 0
        ' 20.08 above BF120S5* at X = 0 (116.03 − 95.95).
        Y = 116.03
        ' Call 165 (4 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 114.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 112.36
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 109.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 107.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 103.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 100.33
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 97.25
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 16.25 above BF120S5* at the same X (94.31 − 78.06).
        Y = 94.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 92.96
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 91.65
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 90.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 88.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 87.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 86.32
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 84.96
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 15.19 above BF120S5* (83.49 − 68.3).
        Y = 83.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 82.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 81.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 80.18
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 79.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 78.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 77.46
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 76.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 189, 13.82 above BF120S5* (75.69 − 61.87).
        Y = 75.69
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 74.68
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 73.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 72.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 70.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 68.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 66.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 64.73
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 197, 12.68 above BF120S5* (62.27 − 49.59).
        Y = 62.27
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 60.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 57.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 55.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 52.44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 49.82
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 46.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 43.42
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 39.2 ends a fall of 76.83 from this model's first value and is 9.38 above BF120S5* at
        ' the same X.
        Y = 39.2
        Calcular()
        ' A True at call 205 ends the walk with BombaTipo still "BF120S6*", so the unstarred
        ' BF120S6 below is never tried in that walk.
        If EncBomb = True Then Exit Sub

        '------------------- 6
        BombaTipo = "BF120S6"
        ' BF120S6: 119.1 at X = 0 and 46.43 at X = 120000. It is above BF120S6* at both ends
        ' (116.03 and 39.2). This block only runs when none of the 41 points of BF120S6* set
        ' EncBomb.
        X = 0
        ' 3.07 above BF120S6* at X = 0 (119.1 − 116.03), the smallest rise in first value between
        ' neighbouring models so far. The earlier rises are 19.52, 18.74, 18.43 and 20.08.
        Y = 119.1
        ' Call 206 (5 × 41 + 1), the first made under the unstarred name.
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 117.5
        Calcular()
        If EncBomb = True Then Exit Sub
        ' X = 10000 is point index 2, call 208. Adding or removing a point in any block shifts the
        ' call number of every later point by one.
        X = 10000
        Y = 115.73
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 113.62
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 111.19
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 108.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 104.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 101.35
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000 the gap to BF120S6* is 4.31 (98.62 − 94.31). It widens with X: 5.01 at 60000,
        ' 5.7 at 80000, 6.95 at 100000 and 7.23 at 120000.
        Y = 98.62
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 97.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 95.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 94.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 93.33
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 92.25
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 91
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 89.75
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        Y = 88.5
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 87.28
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 85.95
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 85.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 83.96
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 83.36
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 82.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 82.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 230.
        Y = 81.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 80.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 80.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 79.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 77.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 75.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 73.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 71.62
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 238.
        Y = 69.22
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 66.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 64.28
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 61.75
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 58.76
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 55.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 52.9
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 49.77
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 46.43 ends a fall of 72.67 from 119.1, a smaller fall than BF120S6*'s 76.83 across the
        ' same X range.
        Y = 46.43
        Calcular()
        ' An exit after call 246 leaves 738 calls unmade.
        If EncBomb = True Then Exit Sub

        '-------------------- 7
        BombaTipo = "BF120S7*"
        ' BF120S7*: 138.74 at X = 0 down to 53.45 at X = 120000. At X = 0 it is 19.64 above
        ' BF120S6 (138.74 − 119.1).
        X = 0
        Y = 138.74
        ' Call 247 (6 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 136.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 134.63
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 132.08
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 128.76
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 124.84
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 120.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 117.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 15.59 above BF120S6 at the same X (114.21 − 98.62).
        Y = 114.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 112.75
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 111.11
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 109.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 107.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 106.34
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 104.86
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 103.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 13.31 above BF120S6 (101.81 − 88.5).
        Y = 101.81
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 100.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 99.16
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 97.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 96.73
        Calcular()
        If EncBomb = True Then Exit Sub
        ' X = 72500 is point index 21 (8 + 32500 / 2500), call 268.
        X = 72500
        Y = 95.78
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 94.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 94.13
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 271, 11.74 above BF120S6 (93.13 − 81.39).
        Y = 93.13
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 92.35
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 91.25
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 89.96
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 88.46
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 86.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 84.67
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 82.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 279, 10.58 above BF120S6 (79.8 − 69.22).
        Y = 79.8
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 76.94
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 73.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 70.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 67.45
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 64.55
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 61.16
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 57.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 53.45 ends a fall of 85.29 from 138.74 and is 7.02 above BF120S6's last value (53.45 −
        ' 46.43).
        Y = 53.45
        Calcular()
        If EncBomb = True Then Exit Sub
        '--------------------- 7
        BombaTipo = "BF120S7"
        ' BF120S7: 140.28 at X = 0 down to 61.23 at X = 120000. The gap to BF120S7* is 1.54 at X =
        ' 0 (140.28 − 138.74) but 7.78 at X = 120000 (61.23 − 53.45). The two tables differ most
        ' at the high-X end.
        X = 0
        Y = 140.28
        ' Call 288 (7 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 138.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 136.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 134.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 131.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 128.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 124.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 120.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000 the gap to BF120S7* is 3.58 (117.79 − 114.21), between the 1.54 at X = 0 and
        ' the 7.78 at the end.
        Y = 117.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 116.32
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 114.92
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 113.55
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 112.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 110.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 109.55
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 108.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000 the gap to BF120S7* is 4.88 (106.69 − 101.81).
        Y = 106.69
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 105.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 104.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 102.91
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 101.65
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 100.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 100.11
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 99.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 312, gap 5.44 to BF120S7* (98.57 − 93.13).
        Y = 98.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 98.02
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 97.03
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 96.16
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 94.84
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 93.16
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 91.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 88.84
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 320, gap 6.36 to BF120S7* (86.16 − 79.8).
        Y = 86.16
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 83.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 80.66
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 77.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 74.75
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 71.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 68.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 64.82
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 61.23 ends a fall of 79.05 from 140.28.
        Y = 61.23
        Calcular()
        ' An exit after call 328 leaves 656 calls unmade.
        If EncBomb = True Then Exit Sub

        '------------------------------ 8
        BombaTipo = "BF120S8*"
        ' BF120S8*: 156.64 at X = 0 down to 58.39 at X = 120000. Its value at X = 120000 is below
        ' BF120S7's 61.23, even though its value at X = 0 is higher. The list order follows Y at X
        ' = 0, not Y at the far end. A later model is therefore not above an earlier one at every
        ' X.
        X = 0
        ' 16.36 above BF120S7 at X = 0 (156.64 − 140.28).
        Y = 156.64
        ' Call 329 (8 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 154.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 151.45
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 148.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 144.75
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 140.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 135.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 131.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000 this table is 10.25 above BF120S7 (128.04 − 117.79). The margin shrinks with X:
        ' 7.49 at 60000, 5.43 at 80000 and 2.61 at 100000.
        Y = 128.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 126.26
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 124.37
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 122.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 120.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 119.45
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 117.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 116.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        Y = 114.18
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 112.65
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 110.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 109.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 108.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 107.11
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 106.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 105.19
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 353.
        Y = 104
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 102.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 101.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 100.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 98.18
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 96.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 94.16
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 91.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 361.
        Y = 88.77
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 85.5
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 81.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        ' At 107500 this table is still 0.35 above BF120S7 at the same X (78.2 − 77.85).
        Y = 78.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        ' First point of this table below BF120S7 at the same X: 74.32 against 74.75. Every later
        ' point of BF120S8*, up to 120000, is also lower than BF120S7's at its X.
        Y = 74.32
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 70.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 67.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 63.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 58.39 ends a fall of 98.25 from 156.64.
        Y = 58.39
        Calcular()
        If EncBomb = True Then Exit Sub

        '-------------------- 8
        BombaTipo = "BF120S8"
        ' BF120S8: 160.26 at X = 0 down to 69.66 at X = 120000. That is 3.62 above BF120S8* at X =
        ' 0 and 11.27 above it at X = 120000.
        X = 0
        Y = 160.26
        ' Call 370 (9 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 158.33
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 156.18
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 153.76
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 150.48
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 146.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 141.82
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 137.92
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 6.23 above BF120S8* (134.27 − 128.04).
        Y = 134.27
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 132.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 130.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 129.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 127.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 126.37
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 124.84
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 123.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 7.43 above BF120S8* (121.61 − 114.18).
        Y = 121.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 120.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 118.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 117.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 116.01
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 114.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 113.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 112.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 394, 8.17 above BF120S8* (112.17 − 104).
        Y = 112.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 111.4
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 110.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 109.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 108.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 106.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 103.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 101.22
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 402, 9.38 above BF120S8* (98.15 − 88.77).
        Y = 98.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 95.24
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 91.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 88.63
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 84.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 81.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 77.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 73.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 69.66 ends a fall of 90.6 from 160.26.
        Y = 69.66
        Calcular()
        ' An exit after call 410 leaves 574 calls unmade.
        If EncBomb = True Then Exit Sub

        '---------------------- 9
        BombaTipo = "BF120S9*"
        ' BF120S9*: 175.58 at X = 0 down to 63.76 at X = 120000. Its last value is again below the
        ' previous model's 69.66.
        X = 0
        ' 15.32 above BF120S8 at X = 0 (175.58 − 160.26).
        Y = 175.58
        ' Call 411 (10 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 172.3
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 168.82
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 165.12
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 160.82
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 155.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 151.28
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 146.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 7.95 above BF120S8 (142.22 − 134.27).
        Y = 142.22
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 140.3
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 138.27
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 136.3
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 134.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 132.56
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 130.6
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 128.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        Y = 127.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 125.42
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 123.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 122
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 120.51
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 119.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 118.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 116.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 435, only 3.47 above BF120S8 (115.64 − 112.17).
        Y = 115.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 114.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 112.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 111.12
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 108.8
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        ' At 92500 this table is still 0.24 above BF120S8 at the same X (106.41 − 106.17).
        Y = 106.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        ' First point below BF120S8 at the same X: 103.51 against 103.71. From here to 120000
        ' every point of this table is below BF120S8's.
        Y = 103.51
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 100.37
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 443, 1.22 below BF120S8 here (98.15 − 96.93).
        Y = 96.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 93.76
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 90.16
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 86.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 82.63
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 78.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 73.68
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 68.95
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 63.76 ends a fall of 111.82 from 175.58.
        Y = 63.76
        Calcular()
        If EncBomb = True Then Exit Sub

        '--------------------- 9
        BombaTipo = "BF120S9"
        ' BF120S9: 181.47 at X = 0 down to 78.31 at X = 120000. That is 5.89 above BF120S9* at X =
        ' 0 and 14.55 above it at X = 120000.
        X = 0
        Y = 181.47
        ' Call 452 (11 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 179.29
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 176.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 173.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 169.77
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 165.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 160.36
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 155.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 9.2 above BF120S9* (151.42 − 142.22).
        Y = 151.42
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 149.67
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 147.69
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 146.08
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 144.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 142.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 140.68
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 139.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 10.12 above BF120S9* (137.17 − 127.05).
        Y = 137.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 135.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 133.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 132.29
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 130.86
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 129.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 128.42
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 127.6
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 476, 10.85 above BF120S9* (126.49 − 115.64).
        Y = 126.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 125.66
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 124.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 123.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 121.36
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 119.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 116.72
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 114
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 484, 13.93 above BF120S9* (110.86 − 96.93).
        Y = 110.86
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 107.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 103.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 100.26
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 96.13
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 92.08
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 87.5
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 83.1
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 78.31 ends a fall of 103.16 from 181.47.
        Y = 78.31
        Calcular()
        ' An exit after call 492 leaves 492 calls unmade, exactly half of a full walk.
        If EncBomb = True Then Exit Sub

        '------------------- 10
        BombaTipo = "BF120S10*"
        ' BF120S10*: 191.91 at X = 0 down to 67.13 at X = 120000. Its last value is below both
        ' BF120S9 (78.31) and BF120S8 (69.66), which come earlier in the list.
        X = 0
        ' 10.44 above BF120S9 at X = 0 (191.91 − 181.47).
        Y = 191.91
        ' Call 493 (12 × 41 + 1), the first call of the second half of a full walk.
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 189.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 186.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 182.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 177.84
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 172.1
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 166.34
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 161.28
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 5.29 above BF120S9 (156.71 − 151.42).
        Y = 156.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 154.66
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 152.45
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 150.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 147.8
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 145.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 143.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 141.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        Y = 138.82
        Calcular()
        If EncBomb = True Then Exit Sub
        ' X = 62500 is point index 17, call 510.
        X = 62500
        Y = 137.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 135.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 133.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 132.12
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 130.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 129.6
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 128.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 517. Here this table is only 0.57 above BF120S9 (127.06 − 126.49).
        Y = 127.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        ' At 82500 the margin over BF120S9 is 0.1 (125.76 − 125.66).
        Y = 125.76
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        ' First point below BF120S9 at the same X: 123.9 against 124.39. Every later point of this
        ' table stays below BF120S9's.
        Y = 123.9
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 122.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 119.48
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 116.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 113.33
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 109.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 525, 5.32 below BF120S9 (110.86 − 105.54).
        Y = 105.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 101.72
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 97.48
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 93.36
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 88.81
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 83.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        ' At 115000 this table is still 0.84 above BF120S8 at the same X (78.45 − 77.61).
        Y = 78.45
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        ' First point below BF120S8 as well: 73.06 against 73.74.
        Y = 73.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 67.13 ends a fall of 124.78 from 191.91.
        Y = 67.13
        Calcular()
        If EncBomb = True Then Exit Sub

        '----------------------- 10
        BombaTipo = "BF120S10"
        ' BF120S10: 200.61 at X = 0 down to 87.35 at X = 120000. This is the last number with a
        ' starred twin. From BF120S11 on, each number appears once, so the next model is always
        ' the next number.
        X = 0
        ' 8.7 above BF120S10* at X = 0 (200.61 − 191.91).
        Y = 200.61
        ' Call 534 (13 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 198.35
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 195.67
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 192.27
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 188.18
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 183.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 177.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 172.73
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 11.21 above BF120S10* (167.92 − 156.71).
        Y = 167.92
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 165.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 163.81
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 162.02
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 159.95
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 158.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 156.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 154.4
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 13.48 above BF120S10* (152.3 − 138.82).
        Y = 152.3
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 150.5
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 148.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 146.81
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 145.26
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 143.96
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 142.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 141.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 558, 13.79 above BF120S10* (140.85 − 127.06).
        Y = 140.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 139.77
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 138.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 137.07
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 135.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 133.13
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 130.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 127.03
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 566, 17.44 above BF120S10* (122.98 − 105.54).
        Y = 122.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 119.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 114.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 110.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 106.44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 102.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 97.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 92.46
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 87.35 is 20.22 above BF120S10* at 120000, the widest end gap of any starred and
        ' unstarred pair. The others are 7.23, 7.78, 11.27 and 14.55.
        Y = 87.35
        Calcular()
        ' An exit after call 574 leaves 410 calls, the 41 points of each of the ten models
        ' BF120S11 to BF120S20.
        If EncBomb = True Then Exit Sub

        '------------------- 11
        BombaTipo = "BF120S11"
        ' BF120S11: 221.07 at X = 0 down to 93.17 at X = 120000. From here to BF120S20, the value
        ' at X = 0 rises by 19.86 per model on average ((399.83 − 221.07) / 9).
        X = 0
        ' 20.46 above BF120S10 at X = 0 (221.07 − 200.61).
        Y = 221.07
        ' Call 575 (14 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 216.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 212.78
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 208.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 204.01
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 198.86
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 193.29
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 187.62
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 14.35 above BF120S10 (182.27 − 167.92).
        Y = 182.27
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 179.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 177.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 175.29
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 173.12
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 170.95
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 168.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 166.66
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 164.57 is 56.5 below this model's first value and 12.27 above BF120S10.
        Y = 164.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 162.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 160.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 158.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 157.19
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 155.81
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 154.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 153.48
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 599, 11.54 above BF120S10 (152.39 − 140.85).
        Y = 152.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 151.26
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 149.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 148.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 146.36
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 143.75
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 140.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 136.9
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 607, 9.85 above BF120S10 (132.83 − 122.98).
        Y = 132.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 128.35
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 123.86
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 119.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 114.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 108.94
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 103.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 98.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 93.17 ends a fall of 127.9 and is 5.82 above BF120S10's last value.
        Y = 93.17
        Calcular()
        ' An exit after call 615 leaves 369 calls unmade.
        If EncBomb = True Then Exit Sub

        '------------------ 12
        BombaTipo = "BF120S12"
        ' BF120S12: 239.87 at X = 0 down to 101.69 at X = 120000. At X = 0 it is 18.8 above
        ' BF120S11.
        X = 0
        Y = 239.87
        ' Call 616 (15 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 236.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 232.18
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 227.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 222.48
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 216.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 209.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 203.51
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 15.93 above BF120S11 (198.2 − 182.27).
        Y = 198.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 195.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 193.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 190.94
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 188.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 186.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 183.5
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 180.96
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 13.9 above BF120S11 (178.47 − 164.57).
        Y = 178.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 176.08
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 173.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 171.86
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 170.16
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 168.76
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 167.56
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 166.42
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 640, 12.81 above BF120S11.
        Y = 165.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 163.78
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 162.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 160.07
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 157.66
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 154.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 151.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 147.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 648, 10.52 above BF120S11.
        Y = 143.35
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 138.67
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 133.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 128.37
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        ' X = 110000 is point index 36, call 652.
        Y = 123
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 117.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 112.3
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 106.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 101.69 ends a fall of 138.18 and is 8.52 above BF120S11's last value.
        Y = 101.69
        Calcular()
        If EncBomb = True Then Exit Sub
        '------------------ 13
        BombaTipo = "BF120S13"
        ' BF120S13: 260.99 at X = 0 down to 111.3 at X = 120000. At X = 0 it is 21.12 above
        ' BF120S12.
        X = 0
        Y = 260.99
        ' Call 657 (16 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 256.8
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 252.42
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 247.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 242.13
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 235.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 229.29
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 222.68
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 18.34 above BF120S12 (216.54 − 198.2).
        Y = 216.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 213.76
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 211.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 208.63
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 206.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 203.73
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 201.28
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 198.8
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 17.81 above BF120S12 (196.28 − 178.47).
        Y = 196.28
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 193.73
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 191.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 188.9
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 186.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 185.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 183.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 182.22
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 681, 15.67 above BF120S12.
        Y = 180.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 179.44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 177.84
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 175.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 173.72
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 170.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 167.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 163.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 689, 16.17 above BF120S12. The gap widens again here after narrowing
        ' from 40000 to 80000.
        Y = 159.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 154.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 149.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 143.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 136.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 130.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 124.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 117.78
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 111.3 ends a fall of 149.69 and is 9.61 above BF120S12's last value.
        Y = 111.3
        Calcular()
        If EncBomb = True Then Exit Sub

        '------------------ 14
        BombaTipo = "BF120S14"
        ' BF120S14: 280.85 at X = 0 down to 120.65 at X = 120000. At X = 0 it is 19.86 above
        ' BF120S13.
        X = 0
        Y = 280.85
        ' Call 698 (17 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 276.51
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        ' X = 10000 is point index 2, call 700.
        Y = 272
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 267.02
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 261.19
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 254.19
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 246.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 239.73
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 16.73 above BF120S13 (233.27 − 216.54).
        Y = 233.27
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 230.22
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 227.27
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 224.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 221.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 218.78
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 216.03
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 213.29
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 14.3 above BF120S13 (210.58 − 196.28).
        Y = 210.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 207.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 205.32
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 202.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 200.4
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 199.26
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 197.81
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 196.44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 722, 14.11 above BF120S13.
        Y = 194.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 193.32
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 191.37
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 189.07
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 186.33
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 183.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 179.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 174.9
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 730, 10.57 above BF120S13.
        Y = 170.09
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 164.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 159.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 153.26
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 147.03
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 140.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 134.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 127.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 120.65 ends a fall of 160.2 and is 9.35 above BF120S13's last value.
        Y = 120.65
        Calcular()
        If EncBomb = True Then Exit Sub

        '-------------------- 15
        BombaTipo = "BF120S15"
        ' BF120S15: 299.19 at X = 0 down to 129.6 at X = 120000. At X = 0 it is 18.34 above
        ' BF120S14.
        X = 0
        Y = 299.19
        ' Call 739 (18 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 294.8
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 290.2
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 285.1
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 278.91
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 271.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 262.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 255.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 15.44 above BF120S14 (248.71 − 233.27).
        Y = 248.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 245.51
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 242.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 239.4
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 236.5
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 233.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 230.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 228.25
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 14.91 above BF120S14 (225.49 − 210.58).
        Y = 225.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 222.65
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 219.86
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 217.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 214.9
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 212.95
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 211.28
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 209.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 763, 13.37 above BF120S14.
        Y = 208.35
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 206.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 205.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 203.07
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 200.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 196.86
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 192.51
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 187.48
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 771, 11.94 above BF120S14.
        Y = 182.03
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 176.44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 170.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 164.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 158.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 151.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 144.58
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 137.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 129.6 ends a fall of 169.59 and is 8.95 above BF120S14's last value.
        Y = 129.6
        Calcular()
        If EncBomb = True Then Exit Sub

        '------------------- 16
        BombaTipo = "BF120S16"
        ' BF120S16: 321.12 at X = 0 down to 142.6 at X = 120000. At X = 0 it is 21.93 above
        ' BF120S15.
        X = 0
        Y = 321.12
        ' Call 780 (19 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 316.92
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 312.72
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 307.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 300.91
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 292.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 284.27
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 276.24
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 20.33 above BF120S15 (269.04 − 248.71).
        Y = 269.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 265.74
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 262.6
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 259.56
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 256.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 253.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 250.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 247.76
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 19.34 above BF120S15 (244.83 − 225.49).
        Y = 244.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 241.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 239.03
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 236.34
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 233.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 231.72
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 229.81
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 228.1
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 804, 18.18 above BF120S15.
        Y = 226.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 225.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 223.44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 221.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 219.07
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 215.77
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 211.6
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 206.63
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 812, 18.96 above BF120S15.
        Y = 200.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 194.84
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 188.24
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 181.24
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 173.9
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 166.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 158.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 150.6
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 142.6 ends a fall of 178.52 and is 13 above BF120S15's last value.
        Y = 142.6
        Calcular()
        ' An exit after call 820 leaves 164 calls, those of the last four models.
        If EncBomb = True Then Exit Sub

        '------------------- 17
        BombaTipo = "BF120S17"
        ' BF120S17: 340.76 at X = 0 down to 151.94 at X = 120000. At X = 0 it is 19.64 above
        ' BF120S16.
        X = 0
        Y = 340.76
        ' Call 821 (20 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 336.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 331.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 325.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 318.95
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 310.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 301.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 293.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 16.06 above BF120S16 (285.1 − 269.04).
        Y = 285.1
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 281.66
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 278.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 275.42
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 272.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 269.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 266.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 262.96
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 14.9 above BF120S16 (259.73 − 244.83).
        Y = 259.73
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 256.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 253.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 250.51
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 247.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 245.72
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 243.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 242.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 845, 13.9 above BF120S16.
        Y = 240.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 238.82
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 237.07
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 234.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 232.34
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 228.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 224.56
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 219.4
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 853, 12.48 above BF120S16.
        Y = 213.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 206.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 199.67
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 192.01
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 184.07
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 176.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 168.03
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 159.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 151.94 ends a fall of 188.82 and is 9.34 above BF120S16's last value.
        Y = 151.94
        Calcular()
        If EncBomb = True Then Exit Sub

        '---------------------- 18
        BombaTipo = "BF120S18"
        ' BF120S18: 360.18 at X = 0 down to 161.68 at X = 120000. At X = 0 it is 19.42 above
        ' BF120S17.
        X = 0
        Y = 360.18
        ' Call 862 (21 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 355.4
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 350.28
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 344.44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 337.32
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 328.44
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 318.87
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 310.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 17 above BF120S17 (302.1 − 285.1).
        Y = 302.1
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 298.4
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 294.84
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 291.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 288.08
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 284.83
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 281.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 278.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 15.35 above BF120S17 (275.08 − 259.73).
        Y = 275.08
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 271.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 268.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 265.26
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 262.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 260.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 258.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 256.34
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 886, 14.21 above BF120S17.
        Y = 254.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 252.93
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 251.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 248.81
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 245.96
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 242.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 237.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 232.03
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 894, 12.32 above BF120S17.
        Y = 225.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 219.06
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 211.89
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 204.29
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 196.31
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 187.98
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 179.38
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 170.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 161.68 ends a fall of 198.5 and is 9.74 above BF120S17's last value.
        Y = 161.68
        Calcular()
        If EncBomb = True Then Exit Sub

        '---------------------- 19
        BombaTipo = "BF120S19"
        ' BF120S19: 378.65 at X = 0 down to 164.81 at X = 120000. At X = 0 it is 18.47 above
        ' BF120S18.
        X = 0
        Y = 378.65
        ' Call 903 (22 × 41 + 1).
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 373.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 367.66
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 361.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 353.25
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 343.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 333.14
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 323.69
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 13.15 above BF120S18 (315.25 − 302.1).
        Y = 315.25
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 311.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 307.54
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 304.02
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 300.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 296.8
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 293.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 289.63
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 10.97 above BF120S18 (286.05 − 275.08).
        Y = 286.05
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 282.48
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 279.03
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 275.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 272.88
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 270.66
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 268.41
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 266.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 927, 9.81 above BF120S18.
        Y = 264.45
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 262.45
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 259.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 257.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 253.64
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 249.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 244.67
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 239.17
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 935, 6.78 above BF120S18.
        Y = 232.57
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 225.56
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        Y = 217.59
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 209.46
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 200.79
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 192.46
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 183.66
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        Y = 174.69
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 120000
        ' 164.81 ends a fall of 213.84 and is only 3.13 above BF120S18's last value. That is the
        ' smallest end gap between neighbouring models from BF120S10 on.
        Y = 164.81
        Calcular()
        ' An exit after call 943 leaves 41 calls, the points of BF120S20 alone.
        If EncBomb = True Then Exit Sub

        '-------------------------- 20
        BombaTipo = "BF120S20"
        ' BF120S20 is the last model and has the highest Y at X = 0 in the routine: 399.83,
        ' falling to 174.51 at X = 120000. A request this table cannot meet gets no model from
        ' this family.
        X = 0
        ' 21.18 above BF120S19 at X = 0 (399.83 − 378.65).
        Y = 399.83
        ' Call 944 (23 × 41 + 1), the first of the last 41.
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 5000
        Y = 393.3
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 10000
        Y = 386.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 15000
        Y = 379.86
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 20000
        Y = 372.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 25000
        Y = 362.56
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 30000
        Y = 351.8
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 35000
        Y = 341.3
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 40000
        ' At 40000, 17.12 above BF120S19 (332.37 − 315.25).
        Y = 332.37
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 42500
        Y = 328.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 45000
        Y = 324.67
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 47500
        Y = 321.04
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 50000
        Y = 317.21
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 52500
        Y = 313.55
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 55000
        Y = 309.47
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 57500
        Y = 305.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 60000
        ' At 60000, 15.8 above BF120S19 (301.85 − 286.05).
        Y = 301.85
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 62500
        Y = 298.15
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 65000
        Y = 294.52
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 67500
        Y = 291.49
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 70000
        Y = 288.48
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 72500
        Y = 286.13
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 75000
        Y = 283.71
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 77500
        Y = 281.73
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 80000
        ' X = 80000, call 968, 15.16 above BF120S19.
        Y = 279.61
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 82500
        Y = 277.39
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 85000
        Y = 274.94
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 87500
        Y = 272.11
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 90000
        Y = 268.53
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 92500
        Y = 264.43
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 95000
        Y = 258.99
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 97500
        Y = 252.65
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 100000
        ' X = 100000, call 976, 12.12 above BF120S19.
        Y = 244.69
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 102500
        Y = 236.4
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 105000
        ' X = 105000 is point index 34, call 978.
        Y = 228
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 107500
        Y = 220.08
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 110000
        Y = 211.7
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 112500
        Y = 203.23
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 115000
        Y = 193.97
        Calcular()
        If EncBomb = True Then Exit Sub

        X = 117500
        ' X = 117500 is point index 39, call 983, the next to last of a full walk.
        Y = 184.57
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Final point of the walk. If this check does not exit, End Sub is reached with EncBomb
        ' False. BombaTipo is still "BF120S20", X is 120000 and Y is 174.51. A caller must test
        ' EncBomb, not those values, to tell that no model matched.
        X = 120000
        ' 174.51 ends a fall of 225.32 from 399.83, the largest fall of any model here, and is 9.7
        ' above BF120S19's last value.
        Y = 174.51
        ' Call 984, the last one a walk can make. It runs only when all 983 earlier calls left
        ' EncBomb False.
        Calcular()
        If EncBomb = True Then Exit Sub

    End Sub

End Module
