Partial Module ModuloBombas

    ''' <summary>
    ''' Searches the BF80S models in a fixed order, BF80S2 through BF80S21, and within each model
    ''' goes from the lowest listed X upward, calling Calcular once per point. The sub ends at the
    ''' first point after which EncBomb is True. So the earliest model in this order that matches
    ''' wins, and a later model is reached only after every point of every earlier block has been
    ''' tried. At most 557 points are tried: 28 for each model from BF80S2 to BF80S20 and 25 for
    ''' BF80S21.
    ''' </summary>
    Public Sub BF80SCaudAlt()
        ' Set once for the whole search. Every block below runs under this family, and only
        ' BombaTipo changes between blocks.
        BombaFamilia = "BF80S"
        ' Cleared before the first check, because every check below reads EncBomb right after
        ' Calcular. A True left from an earlier search would end this one after its first point
        ' unless Calcular clears it itself.
        EncBomb = False
        ' Zeroed once per call, not once per model. Whatever these hold after the last point of
        ' one block is still in place when the next block's first point goes to Calcular.
        X1 = 0
        ' Y1 is cleared together with X1, and neither name is assigned again anywhere in this sub.
        ' While the search runs, any value either one holds can only have been written by
        ' Calcular. That value then carries over from one model block into the next.
        Y1 = 0

        'BF80S2
        BombaTipo = "BF80S2"
        ' Calcular is called without arguments, so a point reaches it only through X and Y, with
        ' BombaTipo naming the model. Both values must be assigned before the call. Every block
        ' except BF80S21 uses the same X grid: 5000, 10000, 15000 and 20000, then steps of 2500 up
        ' to 80000, for 28 points.
        X = 5000
        ' BF80S2 has the lowest Y of all the blocks at X = 5000, 50000 and 80000: 28.7, 19.3 and
        ' 7.62. Its values decrease from here to the end of the block, apart from the flat first
        ' pair.
        Y = 28.7
        ' This is the first of up to 557 calls. EncBomb was set to False just above, so a True
        ' read on the next line can only have been set during this call. BombaFamilia and
        ' BombaTipo already read "BF80S" and "BF80S2" here.
        Calcular()
        ' This check after each call is what stops the search at the match. Without it, the
        ' following lines go on to assign later points and models, and X, Y and BombaTipo would no
        ' longer hold the point that was checked when EncBomb became True. A new point keeps the
        ' same order: X, then Y, then Calcular, then this check.
        If EncBomb Then
            ' An exit this early leaves BombaTipo = "BF80S2", X = 5000 and Y = 28.7 behind, unless
            ' Calcular changed them. Every Exit Sub below works the same way. The three values
            ' left are those written just before the call that set EncBomb, so after the sub they
            ' still describe the matched point.
            Exit Sub
        End If
        ' The head at X = 10000 repeats the 28.7 given at X = 5000, so this curve is flat over its
        ' first two points. Both points are still passed to Calcular.
        X = 10000
        ' Between this point and the previous one, only X moves, by 5000. Y, BombaTipo and
        ' BombaFamilia stay the same. A different outcome between these two calls therefore comes
        ' from X or from state that Calcular changed itself.
        Y = 28.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        ' Y falls 28.7 − 28.3 = 0.4 over this 5000 step and 28.3 − 27.5 = 0.8 over the next. The
        ' drop doubles while the X step stays the same, and BF80S3 repeats this shape with 0.6 and
        ' 1.2.
        Y = 28.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 27.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        ' From here the X step halves from 5000 to 2500 and stays there up to 80000. On this curve
        ' the head falls 1.2 between X = 5000 and X = 20000 but 2.48 between X = 75000 and X =
        ' 80000. The closer spacing therefore covers the range where the head changes fastest.
        X = 22500
        ' The first half-sized step lowers Y by 27.5 − 26.88 = 0.62 over 2500, about 0.25 per 1000
        ' of X. Over the previous 5000 step the rate was 0.8 / 5 = 0.16 per 1000, so the slope is
        ' already steeper where the finer grid begins.
        Y = 26.88
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 26.16
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 25.39
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        ' At X = 30000, Y has come down 28.7 − 24.6 = 4.1 from its starting value. Between X =
        ' 30000 and X = 40000 it falls a further 24.6 − 21.8 = 2.8.
        Y = 24.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 23.85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 23.13
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 22.45
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 21.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 21.17
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 20.55
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 19.93
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' The 19.3 here sits 9.4 below BF80S3's 28.7 at the same X. Between X = 40000 and this
        ' point Y falls 21.8 − 19.3 = 2.5, slightly less than the 2.8 of the stretch before. The
        ' drop per 10000 of X is therefore not strictly increasing along this curve.
        Y = 19.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 18.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 17.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 17.21
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        ' From X = 50000 to 60000, Y falls 19.3 − 16.4 = 2.9. From 60000 to 70000 it falls 16.4 −
        ' 12.43 = 3.97, and from 70000 to 80000 it falls 12.43 − 7.62 = 4.81. Each of these three
        ' stretches drops more than the one before.
        Y = 16.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 15.51
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 14.55
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 13.52
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        Y = 12.43
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 11.29
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 10.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 8.87
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        ' Last point of BF80S2. If EncBomb is still False after it, execution falls through to the
        ' BF80S3 block, which overwrites X and Y. No other state is reset between models.
        X = 80000
        Y = 7.62
        ' This is the 28th and last call for BF80S2. If it leaves EncBomb False, BombaTipo is
        ' switched before any further call. No BF80S3 point ever reaches Calcular under the name
        ' "BF80S2".
        Calcular()
        If EncBomb Then
            ' An exit here, at the last BF80S2 point, still skips 557 − 28 = 529 calls, which is
            ' every point of BF80S3 to BF80S21.
            Exit Sub
        End If

        'BF80S3
        BombaTipo = "BF80S3"
        ' First point of BF80S3. BombaTipo was switched just above, before any X or Y of this
        ' block, so every Calcular call in the block runs under the new name. Heads run from 43.2
        ' at X = 5000 down to 11.28 at X = 80000. At X = 50000 this curve gives 28.7 against 19.3
        ' for BF80S2.
        X = 5000
        ' 43.2 − 28.7 = 14.5 is the gap between BF80S3 and BF80S2 at X = 5000. At X = 80000 the
        ' same gap is 11.28 − 7.62 = 3.66, so the two curves close in on each other as X rises.
        Y = 43.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        Y = 43.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        ' As in BF80S2, the first two points are flat and then the drop doubles. Y falls 43.2 −
        ' 42.6 = 0.6 over this step and 42.6 − 41.4 = 1.2 over the next.
        Y = 42.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 41.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 40.44
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 39.33
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 38.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 37
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 35.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 34.97
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 34
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 33
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 31.93
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 30.82
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 29.73
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' The 28.7 here is the same number BF80S2 gave at X = 5000 and X = 10000. The calls are
        ' still different points, because X is 50000 and BombaTipo is "BF80S3" when this one
        ' reaches Calcular.
        Y = 28.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 27.77
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 26.86
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 25.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 24.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 23.49
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 21.98
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 20.34
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        Y = 18.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 16.81
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 13.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S3 is 43.2 − 11.28 = 31.92, against 28.7 − 7.62 = 21.08 for
        ' BF80S2 over the same X range.
        Y = 11.28
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S4
        BombaTipo = "BF80S4"
        ' BF80S4 repeats the 28-point grid and switches BombaTipo before its first point. Heads go
        ' from 57.9 at X = 5000 down to 15.78 at X = 80000. At X = 50000 the head is 39.3, which
        ' is 10.6 above BF80S3 at the same X.
        X = 5000
        ' BF80S4 starts 57.9 − 43.2 = 14.7 above BF80S3 at X = 5000. That is close to the 14.5 gap
        ' between BF80S3 and BF80S2 at the same X.
        Y = 57.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' Unlike BF80S2 and BF80S3, this curve is not flat over its first two points: Y falls 57.9
        ' − 57.8 = 0.1. The next two steps fall 0.6 and 1.4, so the drop still grows but no longer
        ' doubles exactly.
        Y = 57.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 57.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 55.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 54.71
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 53.41
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 51.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 50.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 48.83
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 47.27
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 45.75
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        ' Between X = 30000 (50.4) and this point, Y falls 50.4 − 44.3 = 6.1. From here to X =
        ' 50000 it falls 44.3 − 39.3 = 5.0.
        Y = 44.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 42.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 41.68
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 40.47
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        Y = 39.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 38.14
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 36.94
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 35.62
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        ' Past the midpoint, the drop per 10000 of X grows fast. It is 39.3 − 34.1 = 5.2 up to
        ' here, 34.1 − 25.85 = 8.25 up to X = 70000, and 25.85 − 15.78 = 10.07 up to X = 80000.
        Y = 34.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 32.33
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 30.34
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 28.16
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        Y = 25.85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 23.45
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 20.97
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 18.41
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S4 is 57.9 − 15.78 = 42.12. Its gap to BF80S3 is 15.78 − 11.28
        ' = 4.5 at X = 80000, against 14.7 at X = 5000.
        Y = 15.78
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S5
        BombaTipo = "BF80S5"
        ' BF80S5 runs from 74.1 at X = 5000 down to 19.6 at X = 80000, with 49.9 at X = 50000. It
        ' is reached only if no point of BF80S2 to BF80S4 set EncBomb.
        X = 5000
        ' 74.1 − 57.9 = 16.2 above BF80S4 at X = 5000. The step-to-step gaps at that X for BF80S3
        ' to BF80S6 are 14.5, 14.7, 16.2 and 13.4, so this one is the largest of the four.
        Y = 74.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The first step falls only 74.1 − 73.8 = 0.3. The next two 5000 steps fall 1.0 and 2.0,
        ' which doubles again as in BF80S2 and BF80S3, but from a non-zero start.
        Y = 73.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 72.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 70.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 69.29
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 67.49
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 65.53
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 63.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 61.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 59.57
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 57.73
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        ' Y is set to the whole number 56 here. From X = 30000, this curve has fallen 63.5 − 56 =
        ' 7.5.
        Y = 56
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 54.39
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 52.87
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 51.39
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 49.9 − 39.3 = 10.6 above BF80S4 at this X. That matches the gap BF80S4 keeps above
        ' BF80S3 at X = 50000, so these three curves are evenly spaced at this point.
        Y = 49.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 48.36
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 46.72
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 44.92
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 42.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 40.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 38.06
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 35.34
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' Between X = 60000 (42.9) and this point, Y falls 10.4. Over the last 10000 it falls 32.5
        ' − 19.6 = 12.9, the steepest ten-thousand stretch of this block.
        Y = 32.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 29.58
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 26.53
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 23.24
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S5 is 74.1 − 19.6 = 54.5. At X = 80000 it sits 19.6 − 15.78 =
        ' 3.82 above BF80S4.
        Y = 19.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S6
        BombaTipo = "BF80S6"
        ' BF80S6 runs from 87.5 at X = 5000 down to 23.3 at X = 80000. As in the other full
        ' blocks, the first four points keep the 5000 step and the 2500 step starts at 22500.
        X = 5000
        ' 87.5 − 74.1 = 13.4 above BF80S5 at X = 5000. This is a smaller jump than the 16.2 from
        ' BF80S4 to BF80S5.
        Y = 87.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The whole number 87 is a fall of 0.5 from X = 5000. Over the next two 5000 steps, Y
        ' falls 87 − 85.9 = 1.1 and 85.9 − 83.58 = 2.32.
        Y = 87
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 85.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 83.58
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 81.86
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 79.81
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 77.54
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 75.16
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 72.77
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 70.44
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 68.21
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 66.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 64.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 62.32
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 60.59
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' At X = 50000, BF80S6 is 58.9 − 49.9 = 9.0 above BF80S5. That is less than the 10.6
        ' between BF80S5 and BF80S4 at the same X.
        Y = 58.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 57.22
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 55.46
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 53.52
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        ' Past this point the drops widen: 51.3 − 38.9 = 12.4 up to X = 70000, and 38.9 − 23.3 =
        ' 15.6 up to X = 80000.
        Y = 51.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 48.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 45.73
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 42.44
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        Y = 38.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 35.17
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 31.29
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 27.32
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S6 is 87.5 − 23.3 = 64.2. Its gap to BF80S5 at X = 80000 is
        ' 23.3 − 19.6 = 3.7.
        Y = 23.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S7
        BombaTipo = "BF80S7"
        ' BF80S7 runs from 104.47 at X = 5000 down to 27.57 at X = 80000, with 68.2 at X = 50000.
        X = 5000
        ' 104.47 − 87.5 = 16.97 above BF80S6 at X = 5000.
        Y = 104.47
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' BF80S7's first step falls 104.47 − 100.95 = 3.52, more than the first step of any other
        ' block in this sub; the largest elsewhere is 1.94, in BF80S20. The next step falls only
        ' 100.95 − 99.7 = 1.25. Here the drop shrinks before it grows, while in every other
        ' 28-point block it grows from the first step.
        Y = 100.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 99.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 97
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 94.88
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 92.34
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 89.55
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 86.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 83.96
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 81.37
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 78.92
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 76.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 74.41
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 72.31
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 70.25
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 68.2 − 58.9 = 9.3 above BF80S6 at this X. From X = 40000 (76.6), Y has fallen 8.4.
        Y = 68.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 66.11
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 63.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 61.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 58.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 55.73
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 52.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 48.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' From X = 60000 (58.8) to here, Y falls 14.09. Over the last 10000 it falls 44.71 − 27.57
        ' = 17.14.
        Y = 44.71
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 40.69
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 36.53
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 32.18
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S7 is 104.47 − 27.57 = 76.9. Its gap to BF80S6 at X = 80000 is
        ' 27.57 − 23.3 = 4.27.
        Y = 27.57
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S8
        BombaTipo = "BF80S8"
        ' BF80S8 runs from 117.46 at X = 5000 down to 33 at X = 80000, with 80.1 at X = 50000. Its
        ' BombaTipo is set just above, so a match anywhere in this block leaves "BF80S8" in
        ' BombaTipo on exit.
        X = 5000
        ' 117.46 − 104.47 = 12.99 above BF80S7 at X = 5000.
        Y = 117.46
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The first step falls 117.46 − 116.97 = 0.49, and the next two 5000 steps fall 1.29 and
        ' 2.88. This block returns to the small opening drop seen before BF80S7.
        Y = 116.97
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 115.68
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 112.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 110.51
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 107.71
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 104.57
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 101.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 98.06
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 94.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 92.01
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 89.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 86.83
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 84.54
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 82.32
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 80.1 − 68.2 = 11.9 above BF80S7 at this X. Between X = 40000 (89.3) and here, Y falls
        ' 9.2.
        Y = 80.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 77.79
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 75.33
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 72.63
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 69.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 66.17
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 62.33
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 58.12
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' The drops per 10000 of X past the midpoint are 80.1 − 69.6 = 10.5, then 69.6 − 53.6 =
        ' 16.0, then 53.6 − 33 = 20.6.
        Y = 53.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 48.81
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 43.77
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 38.49
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The whole number 33 ends BF80S8. That gives a total fall of 117.46 − 33 = 84.46 and a
        ' gap of 33 − 27.57 = 5.43 above BF80S7 at X = 80000.
        Y = 33
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S9
        BombaTipo = "BF80S9"
        ' BF80S9 runs from 132.91 at X = 5000 down to 36.55 at X = 80000, with 90.25 at X = 50000.
        X = 5000
        ' 132.91 − 117.46 = 15.45 above BF80S8 at X = 5000.
        Y = 132.91
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 0.47, 1.49 and 3.3, from 132.91 to 132.44, 130.95 and 127.65.
        Y = 132.44
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 130.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 127.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 124.98
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 121.68
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 117.98
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 114.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 110.44
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 106.94
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 103.66
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 100.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 97.89
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 95.31
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 92.79
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 90.25 − 80.1 = 10.15 above BF80S8 here. From X = 30000 (114.15), Y has fallen 23.9 over
        ' 20000 of X.
        Y = 90.25
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 87.59
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 84.75
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 81.63
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 78.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 74.21
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 69.82
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        ' The whole number 65 at X = 67500 is the only Y in this block written without a fraction.
        ' Around it, Y falls 69.82 − 65 = 4.82 and then 65 − 59.8 = 5.2 per 2500 step.
        Y = 65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        Y = 59.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 54.29
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 48.53
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 42.58
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S9 is 132.91 − 36.55 = 96.36. At X = 80000 it sits 36.55 − 33 =
        ' 3.55 above BF80S8.
        Y = 36.55
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S10
        BombaTipo = "BF80S10"
        ' BF80S10 runs from 147.84 at X = 5000 down to 39.7 at X = 80000. At X = 50000 the head is
        ' exactly 100.
        X = 5000
        ' 147.84 − 132.91 = 14.93 above BF80S9 at X = 5000.
        Y = 147.84
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 0.34, 1.6 and 3.8, from 147.84 to 147.5, 145.9 and 142.1.
        Y = 147.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 145.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 142.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 139.01
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 135.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 130.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 126.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 122.44
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 118.54
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 114.92
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 111.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 108.55
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 105.67
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 102.86
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' The round 100 is 100 − 90.25 = 9.75 above BF80S9 at this X. Y falls 2.86 over the 2500
        ' before it and 3 over the 2500 after.
        Y = 100
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 97
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 93.77
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 90.24
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 86.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 81.85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 76.88
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 71.44
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' From X = 60000 (86.3) to here, Y falls 20.7. Over the last 10000 it falls 65.6 − 39.7 =
        ' 25.9.
        Y = 65.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 59.43
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 53.01
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 46.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S10 is 147.84 − 39.7 = 108.14. Its gap to BF80S9 at X = 80000
        ' is 39.7 − 36.55 = 3.15.
        Y = 39.7
        Calcular()
        If EncBomb Then
            ' An exit at this last BF80S10 point has made 9 × 28 = 252 calls. The 10 × 28 + 25 =
            ' 305 calls for BF80S11 to BF80S21 are never made.
            Exit Sub
        End If

        'BF80S11
        BombaTipo = "BF80S11"
        ' BF80S11 runs from 162.28 at X = 5000 down to 45.95 at X = 80000. At X = 50000 the head
        ' is 110.2, which is 10.2 above BF80S10 at the same X.
        X = 5000
        ' 162.28 − 147.84 = 14.44 above BF80S10 at X = 5000.
        Y = 162.28
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 0.46, 1.74 and 3.98, from 162.28 to 161.82, 160.08 and 156.1.
        Y = 161.82
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 160.08
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 156.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 152.88
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 148.89
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 144.41
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 139.75
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 135.23
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 130.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 126.91
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 123.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 119.66
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 116.38
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 113.25
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        Y = 110.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 107.16
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        ' The whole numbers 104 here and 74 at X = 70000 are the only two values in this block
        ' without a fraction. Between X = 50000 and here, Y falls 110.2 − 104 = 6.2 over 5000.
        Y = 104
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 100.55
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 96.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 91.94
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 86.54
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 80.51
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' From X = 60000 (96.6) to here, Y falls 22.6. Over the final 10000 it falls 74 − 45.95 =
        ' 28.05.
        Y = 74
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 67.22
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 60.24
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 53.13
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S11 is 162.28 − 45.95 = 116.33. Its gap to BF80S10 at X = 80000
        ' is 45.95 − 39.7 = 6.25, wider than the 3.15 between BF80S10 and BF80S9 there.
        Y = 45.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S12
        BombaTipo = "BF80S12"
        ' BF80S12 runs from 175.51 at X = 5000 down to 51 at X = 80000, with 119.2 at X = 50000.
        X = 5000
        ' 175.51 − 162.28 = 13.23 above BF80S11 at X = 5000.
        Y = 175.51
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 0.58, 1.87 and 4.16, from 175.51 to 174.93, 173.06 and 168.9.
        Y = 174.93
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 173.06
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 168.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 165.54
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 161.38
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 156.66
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 151.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 146.83
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 142.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 137.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 133.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 129.57
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 125.89
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 122.44
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 119.2 − 110.2 = 9.0 above BF80S11 at this X. Between X = 40000 (133.5) and here, Y falls
        ' 14.3.
        Y = 119.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 116.13
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 113.02
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 109.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 105.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 100.83
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        ' The whole number 95 sits at X = 65000. Y falls 100.83 − 95 = 5.83 over the 2500 before
        ' it and 95 − 88.36 = 6.64 over the 2500 after.
        Y = 95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 88.36
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        Y = 81.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 73.87
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 66.42
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 58.81
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' BF80S12 ends on the whole number 51. That gives a total fall of 175.51 − 51 = 124.51 and
        ' a gap of 51 − 45.95 = 5.05 above BF80S11 at X = 80000.
        Y = 51
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S13
        BombaTipo = "BF80S13"
        ' BF80S13 runs from 191.43 at X = 5000 down to 56.31 at X = 80000, with 131.06 at X =
        ' 50000.
        X = 5000
        ' 191.43 − 175.51 = 15.92 above BF80S12 at X = 5000.
        Y = 191.43
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 0.41, 1.81 and 4.35, from 191.43 to 191.02, 189.21 and 184.86.
        Y = 191.02
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 189.21
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 184.86
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 181.22
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 176.62
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 171.36
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 165.86
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 160.54
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 155.49
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 150.75
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 146.31
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 142.19
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 138.31
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 134.62
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 131.06 − 119.2 = 11.86 above BF80S12 at this X. From X = 30000 (165.86), Y has fallen
        ' 34.8.
        Y = 131.06
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 127.57
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 123.98
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 120.07
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 115.56
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 110.14
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 103.74
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 96.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' From X = 60000 (115.56) to here, Y falls 26.85. Over the final 10000 it falls 88.71 −
        ' 56.31 = 32.4.
        Y = 88.71
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 80.73
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 72.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 64.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S13 is 191.43 − 56.31 = 135.12. Its gap to BF80S12 at X = 80000
        ' is 56.31 − 51 = 5.31.
        Y = 56.31
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S14
        BombaTipo = "BF80S14"
        ' BF80S14 runs from 205.57 at X = 5000 down to 60.4 at X = 80000, with 141.7 at X = 50000.
        X = 5000
        ' 205.57 − 191.43 = 14.14 above BF80S13 at X = 5000.
        Y = 205.57
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 0.54, 1.79 and 4.36, from 205.57 to 205.03, 203.24 and 198.88.
        Y = 205.03
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 203.24
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 198.88
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 195.11
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 190.24
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 184.59
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 178.67
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 172.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 167.58
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 162.55
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 157.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 153.59
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 149.53
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 145.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 141.7 − 131.06 = 10.64 above BF80S13 at this X. Between X = 40000 (157.9) and here, Y
        ' falls 16.2.
        Y = 141.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 137.74
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 133.61
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 129.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 124.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 118.55
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 112.13
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 104.96
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' Past the midpoint, the drop per 10000 grows: 141.7 − 124.2 = 17.5, then 124.2 − 97.1 =
        ' 27.1, then 97.1 − 60.4 = 36.7.
        Y = 97.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 88.63
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 79.62
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 70.16
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S14 is 205.57 − 60.4 = 145.17. Its gap to BF80S13 at X = 80000
        ' is 60.4 − 56.31 = 4.09.
        Y = 60.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S15
        BombaTipo = "BF80S15"
        ' BF80S15 runs from 219.85 at X = 5000 down to 63.45 at X = 80000, with 150.2 at X =
        ' 50000.
        X = 5000
        ' 219.85 − 205.57 = 14.28 above BF80S14 at X = 5000.
        Y = 219.85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 0.8, 2.24 and 5.01, from 219.85 to 219.05, 216.81 and 211.8.
        Y = 219.05
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 216.81
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 211.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 207.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 202.24
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 196.07
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 189.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 183.52
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 177.79
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 172.45
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 167.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 162.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 158.55
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 154.34
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 150.2 − 141.7 = 8.5 above BF80S14 at this X. BF80S16 keeps exactly the same 8.5 above
        ' this block at X = 50000.
        Y = 150.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 146.02
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 141.68
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        ' The whole number 137 sits at X = 57500. Y falls 141.68 − 137 = 4.68 before it and 137 −
        ' 131.75 = 5.25 after.
        Y = 137
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 131.75
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 125.68
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 118.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 110.85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        Y = 102.25
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 93.09
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 83.49
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 73.56
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S15 is 219.85 − 63.45 = 156.4. Its gap to BF80S14 at X = 80000
        ' is 63.45 − 60.4 = 3.05, the same gap BF80S16 keeps above this block there.
        Y = 63.45
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S16
        BombaTipo = "BF80S16"
        ' BF80S16 runs from 234.4 at X = 5000 down to 66.5 at X = 80000, with 158.7 at X = 50000.
        X = 5000
        ' 234.4 − 219.85 = 14.55 above BF80S15 at X = 5000.
        Y = 234.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 1.29, 2.87 and 5.75, from 234.4 to 233.11, 230.24 and 224.49.
        Y = 233.11
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 230.24
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 224.49
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 219.88
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 214.05
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 207.38
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 200.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 193.99
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 187.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 182.33
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 177.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 172.21
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 167.57
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 163.09
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 158.7 − 150.2 = 8.5 is the same gap to BF80S15 that BF80S15 has to BF80S14 at this X.
        Y = 158.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 154.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 149.75
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 144.84
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 139.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 132.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 125.24
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 116.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' From X = 60000 (139.3) to here, Y falls 31.9. Over the final 10000 it falls 107.4 − 66.5
        ' = 40.9.
        Y = 107.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 97.67
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 87.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 77.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S16 is 234.4 − 66.5 = 167.9. Its gap to BF80S15 here is 66.5 −
        ' 63.45 = 3.05.
        Y = 66.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S17
        BombaTipo = "BF80S17"
        ' BF80S17 starts at 248.66 at X = 5000 and ends at 69.95 at X = 80000, with 168.15 at X =
        ' 50000.
        X = 5000
        ' 248.66 − 234.4 = 14.26 above BF80S16 at X = 5000.
        Y = 248.66
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 1.37, 2.85 and 5.79, from 248.66 to 247.29, 244.44 and 238.65.
        Y = 247.29
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 244.44
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 238.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 233.86
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 227.67
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 220.39
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 213.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 206.14
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 199.72
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 193.74
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 188.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 182.88
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 177.85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 172.96
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 168.15 − 158.7 = 9.45 above BF80S16 at this X. BF80S18 sits the same 9.45 above this
        ' block at X = 50000.
        Y = 168.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 163.33
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 158.35
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 153.01
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 147.05
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 140.13
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 132.14
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 123.14
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' Past X = 60000 (147.05), Y falls 33.75 to here. It then falls 113.3 − 69.95 = 43.35 over
        ' the final 10000.
        Y = 113.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 102.94
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 92.18
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 81.14
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S17 is 248.66 − 69.95 = 178.71. Its gap to BF80S16 at X = 80000
        ' is 69.95 − 66.5 = 3.45, and BF80S18 repeats that gap above this block.
        Y = 69.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S18
        BombaTipo = "BF80S18"
        ' BF80S18 runs from 263.09 at X = 5000 down to 73.4 at X = 80000, with 177.6 at X = 50000.
        X = 5000
        ' 263.09 − 248.66 = 14.43 above BF80S17 at X = 5000.
        Y = 263.09
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        Y = 261.68
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        ' The whole number 259 sits at X = 15000. The opening steps fall 1.41, 2.68 and 5.7, from
        ' 263.09 to 261.68, 259 and 253.3.
        Y = 259
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 253.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 248.31
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 241.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 233.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 225.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 218.23
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 211.42
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 205.12
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 199.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 193.57
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 188.13
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 182.83
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 177.6 − 168.15 = 9.45 above BF80S17 at this X. That is the same gap BF80S17 keeps above
        ' BF80S16 here.
        Y = 177.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 172.36
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 166.96
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 161.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 154.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 147.43
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 138.98
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 129.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' The 119.2 here equals BF80S12's Y at X = 50000. The two calls still differ in X and
        ' BombaTipo. From X = 60000 (154.8), Y has fallen 35.6.
        Y = 119.2
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 108.38
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 97.13
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 85.46
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S18 is 263.09 − 73.4 = 189.69. Its gap to BF80S17 here is 73.4
        ' − 69.95 = 3.45.
        Y = 73.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S19
        BombaTipo = "BF80S19"
        ' BF80S19 runs from 277.6 at X = 5000 down to 76.7 at X = 80000, with 187.3 at X = 50000.
        X = 5000
        ' 277.6 − 263.09 = 14.51 above BF80S18 at X = 5000.
        Y = 277.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 1.93, 3.41 and 6.41, from 277.6 to 275.67, 272.26 and 265.85.
        Y = 275.67
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 272.26
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 265.85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 260.61
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 253.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 245.78
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 237.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 229.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 222.23
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 215.51
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 209.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 203.52
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 198.03
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 192.66
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 187.3 − 177.6 = 9.7 above BF80S18 at this X. From X = 40000 (209.3), Y falls 22.0 to
        ' here.
        Y = 187.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 181.82
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 176.08
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 169.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 163.05
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 155.22
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 146.29
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 136.28
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        ' From X = 60000 (163.05) to here, Y falls 37.7. Over the final 10000 it falls 125.35 −
        ' 76.7 = 48.65.
        Y = 125.35
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 113.79
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 101.73
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 89.31
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' The total fall along BF80S19 is 277.6 − 76.7 = 200.9. Its gap to BF80S18 at X = 80000 is
        ' 76.7 − 73.4 = 3.3.
        Y = 76.7
        Calcular()
        If EncBomb Then
            ' Reaching past this point means 18 × 28 = 504 calls have all left EncBomb False. Only
            ' the 28 + 25 = 53 points of BF80S20 and BF80S21 remain.
            Exit Sub
        End If

        'BF80S20
        BombaTipo = "BF80S20"
        ' BF80S20 is the last block on the full 28-point grid. It runs from 292.63 at X = 5000
        ' down to 82 at X = 80000, with 199 at X = 50000.
        X = 5000
        ' 292.63 − 277.6 = 15.03 above BF80S19 at X = 5000. No point in this sub sets a higher Y
        ' at X = 5000, because BF80S21 has no point there.
        Y = 292.63
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 10000
        ' The opening steps fall 1.94, 3.38 and 6.47, from 292.63 to 290.69, 287.31 and 280.84.
        Y = 290.69
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 15000
        Y = 287.31
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 20000
        Y = 280.84
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        Y = 275.48
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 268.42
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        ' The whole number 260 sits at X = 27500, between 268.42 and 251.1. The 2500 steps on
        ' either side fall 8.42 and 8.9.
        Y = 260
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        Y = 251.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 242.67
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 234.92
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 227.84
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 221.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 215.51
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 209.94
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 204.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        ' 199 − 187.3 = 11.7 above BF80S19 at this X. That is a wider gap than the 9.7 between
        ' BF80S19 and BF80S18 here.
        Y = 199
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 193.27
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 187.19
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 180.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        Y = 173.3
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        ' The whole number 165 sits at X = 62500. Y falls 173.3 − 165 = 8.3 before it and 165 −
        ' 155.6 = 9.4 after.
        Y = 165
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        Y = 155.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 145.06
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        Y = 133.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 121.16
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 108.26
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        Y = 95.09
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 80000
        ' At the last point of BF80S20, the total fall is 292.63 − 82 = 210.63 and the gap above
        ' BF80S19 is 82 − 76.7 = 5.3. If EncBomb is still False after this call, BF80S21 is the
        ' only block left.
        Y = 82
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        'BF80S21
        BombaTipo = "BF80S21"
        ' BF80S21 starts at X = 20000 and has no points at 5000, 10000 or 15000. It has 25 points,
        ' and Calcular is never called for this model below X = 20000. Its head at X = 20000 is
        ' 295.8, against 280.84 for BF80S20.
        X = 20000
        ' X goes straight from 80000 on BF80S20's last call to 20000 on this one, not back to
        ' 5000. The point count follows from the grid: (80000 − 20000) / 2500 + 1 = 25.
        Y = 295.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 22500
        ' The first step falls 295.8 − 290.34 = 5.46, against 280.84 − 275.48 = 5.36 for BF80S20
        ' over the same X range.
        Y = 290.34
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 25000
        Y = 282.74
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 27500
        Y = 273.29
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 30000
        ' At X = 30000, BF80S21 is 263.1 − 251.1 = 12.0 above BF80S20. At X = 40000 the gap is 231
        ' − 221.4 = 9.6, and at X = 50000 it is 208.7 − 199 = 9.7.
        Y = 263.1
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 32500
        Y = 253.58
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 35000
        Y = 245.07
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 37500
        Y = 237.56
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 40000
        Y = 231
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 42500
        Y = 225.21
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 45000
        Y = 219.79
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 47500
        Y = 214.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 50000
        Y = 208.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 52500
        Y = 202.35
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 55000
        Y = 195.26
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 57500
        Y = 187.42
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 60000
        ' At X = 60000 the gap to BF80S20 narrows to 178.9 − 173.3 = 5.6. At X = 70000 it narrows
        ' further, to 138.4 − 133.5 = 4.9.
        Y = 178.9
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 62500
        Y = 169.77
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 65000
        ' The whole number 160 sits at X = 65000. Y falls 169.77 − 160 = 9.77 before it and 160 −
        ' 149.57 = 10.43 after.
        Y = 160
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 67500
        Y = 149.57
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 70000
        Y = 138.4
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 72500
        Y = 126.45
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 75000
        Y = 113.69
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        X = 77500
        ' Y falls 113.69 − 100.13 = 13.56 over this step and 100.13 − 85.8 = 14.33 over the next,
        ' the two largest 2500 drops in BF80S21.
        Y = 100.13
        Calcular()
        If EncBomb Then
            Exit Sub
        End If
        ' Final point of the whole search. No check follows because the sub ends here either way,
        ' and EncBomb keeps whatever Calcular left in it. If EncBomb is still False, no point of
        ' any block ended the search. BombaTipo, X and Y are then left at "BF80S21", 80000 and
        ' 85.8, unless Calcular changed them.
        X = 80000
        ' From X = 20000 to here, BF80S21 falls 295.8 − 85.8 = 210, close to BF80S20's 210.63 over
        ' 5000 to 80000. At X = 80000 it sits 85.8 − 82 = 3.8 above BF80S20.
        Y = 85.8
        ' This is the 557th call. After the 556 calls before it, a True ends the sub at its own
        ' Exit Sub. After this one, a match and a non-match both leave through End Sub, so within
        ' this sub only EncBomb tells them apart.
        Calcular()

    End Sub

End Module
