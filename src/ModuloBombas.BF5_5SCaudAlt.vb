Partial Module ModuloBombas

    ''' <summary>
    ''' Tries the BF5.5S models from fewest to most stages, checking each catalogue point in turn,
    ''' and returns at the first point for which Calcular sets EncBomb.
    ''' </summary>
    Sub BF5_5SCaudAlt()
        ' BombaFamilia is set once for the whole search and does not change below, while BombaTipo
        ' changes at the top of each model block. Every BombaTipo set here starts with "BF5.5S",
        ' so the family and the model name stay consistent across all 13 models. With 13 models of
        ' 12 points each, one run makes at most 156 calls to Calcular.
        BombaFamilia = "BF5.5S"
        ' This must be cleared before the first check. A True left from an earlier search would
        ' end this one after its first point unless Calcular clears it.
        EncBomb = False
        ' X1 and Y1 are zeroed on every run. This routine never writes them again, so any later
        ' value comes from Calcular or elsewhere.
        X1 = 0 : Y1 = 0
        ' Models run in rising stage count, from 5 up to 70, so the first model that passes is the
        ' one with the fewest stages. Reordering the blocks changes which model is selected.
        BombaTipo = "BF5.5S5"
        ' Within a model, flow rises in steps of 500 from 0 to 5500 and head generally falls. The
        ' first matching point ends the search, so no point after it is ever checked.
        X = 0 : Y = 33.42
        ' Exit Sub leaves X, Y and BombaTipo unchanged, so they still describe the matching point
        ' when the routine returns.
        Calcular() : If EncBomb = True Then Exit Sub
        ' Second point of the first curve. Head falls 1.10, from 33.42 to 32.32, over the first
        ' 500 of flow. Each point uses two lines: one sets X and Y, the next calls and tests. A
        ' point inserted or moved must keep that pair together and in that order, or Calcular will
        ' be called with the previous point's values.
        X = 500 : Y = 32.32
        ' The test reads EncBomb right after Calcular returns, and nothing runs between the call
        ' and the test. So a match can only be reported by Calcular setting EncBomb during that
        ' call.
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 30.8
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 29.28
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 28.35
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 26.95
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 25.11
        Calcular() : If EncBomb = True Then Exit Sub
        ' Head drops 2.31 here, from 25.11 to 22.80, about twice the first step of 1.10. The flow
        ' step stays at 500, but the head step widens toward the end of the curve.
        X = 3500 : Y = 22.8
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 20.48
        Calcular() : If EncBomb = True Then Exit Sub
        ' Head at 4500 is 17.54, just above half the zero-flow head of 33.42 (16.71). The next
        ' point, 14.35 at 5000, is below that half.
        X = 4500 : Y = 17.54
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 14.35
        Calcular() : If EncBomb = True Then Exit Sub
        ' Last point for BF5.5S5. The step from 14.35 to 10.18 loses 4.17, the largest step in
        ' this block. Across the whole curve head falls 23.24 from 33.42, so the head at 5500 is
        ' about 30 percent of the head at zero flow. If this point fails too, control continues
        ' into the BF5.5S7 block.
        X = 5500 : Y = 10.18
        Calcular() : If EncBomb = True Then Exit Sub
        ' BombaTipo is switched before the new block's first X and Y are set, so the first call
        ' for this model already carries the new name. Placed after that call, this line would
        ' leave the BF5.5S7 zero-flow point labelled BF5.5S5.
        BombaTipo = "BF5.5S7"
        ' Each model restarts at zero flow with its own head. For example, this model starts at
        ' 46.43, against 33.42 for BF5.5S5.
        X = 0 : Y = 46.43
        ' First call for BF5.5S7, with flow back at 0. At equal flow this curve lies above BF5.5S5
        ' at all 12 points, for example 44.75 against 32.32 at 500.
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 44.75
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 42.76
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 40.64
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 39.13
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 37.12
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 34.78
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 31.41
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 27.95
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 23.54
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 17.54
        Calcular() : If EncBomb = True Then Exit Sub
        ' End of BF5.5S7. Head falls from 46.43 to 13.12, a loss of 33.31 across the block,
        ' against 23.24 for BF5.5S5.
        X = 5500 : Y = 13.12
        Calcular() : If EncBomb = True Then Exit Sub
        ' Nine stages. Head at zero flow is 59.98, about 6.66 per stage and 13.55 above BF5.5S7,
        ' falling to 19.23 at 5500.
        BombaTipo = "BF5.5S9"
        X = 0 : Y = 59.98
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 57.81
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 55.3
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 52.42
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 50.45
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 48.3
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 45.02
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 41.11
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 36.93
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 31.67
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 25.98
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 19.23
        Calcular() : If EncBomb = True Then Exit Sub
        ' Twelve stages. Here the stage count jumps by three where the earlier jumps were two, so
        ' head at zero flow rises 19.54 from BF5.5S9, to 79.52. That is about 6.63 per stage.
        BombaTipo = "BF5.5S12"
        X = 0 : Y = 79.52
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 77.41
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 73.98
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 70.83
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 67.91
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 65.01
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 60.73
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 55.77
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 50.23
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 42.84
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 34.83
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 25.05
        Calcular() : If EncBomb = True Then Exit Sub
        ' Fifteen stages, 98.18 at zero flow (about 6.55 per stage). At 5500 head is 28.32, so the
        ' block spans 69.86 of head.
        BombaTipo = "BF5.5S15"
        X = 0 : Y = 98.18
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 94.84
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 90.3
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 85.85
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 82.64
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 78.77
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 73.05
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 66.84
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 59.47
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 50.39
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 39.85
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 28.32
        Calcular() : If EncBomb = True Then Exit Sub
        ' Nineteen stages; 124.22 / 19 is about 6.54. From here the stage count grows by 5, 5, 6,
        ' 8, 9, 10 and 8 between blocks, so the head gap between neighbouring models widens as the
        ' search climbs.
        BombaTipo = "BF5.5S19"
        X = 0 : Y = 124.22
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 119.1
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 114.52
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 108.84
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 104.71
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 99.29
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 92.03
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 83.87
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 75.17
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 63.79
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 50.46
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 36.87
        Calcular() : If EncBomb = True Then Exit Sub
        ' Twenty-four stages, 155.67 at zero flow (about 6.49 per stage), down to 45.5 at 5500.
        BombaTipo = "BF5.5S24"
        X = 0 : Y = 155.67
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 150.25
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 142.98
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 136.34
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 130.12
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 123.08
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 113.99
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 103.53
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 92.89
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 79.96
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 63.69
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 45.5
        Calcular() : If EncBomb = True Then Exit Sub
        ' Twenty-nine stages; 187.58 / 29 is about 6.47, the lowest head-per-stage ratio among the
        ' zero-flow points in this routine.
        BombaTipo = "BF5.5S29"
        X = 0 : Y = 187.58
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 180.8
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 172.02
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 164.04
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 156.76
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 148.2
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 136.94
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 124.51
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 111.26
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 94.34
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 74.97
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 54.41
        Calcular() : If EncBomb = True Then Exit Sub
        ' Thirty-five stages; 227.65 / 35 is 6.50. The block ends at 74.42, so 153.23 of head is
        ' lost across the 5500 of flow.
        BombaTipo = "BF5.5S35"
        X = 0 : Y = 227.65
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 220.77
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 210.4
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 199.15
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 191.96
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 183.49
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 170.83
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 155.85
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 140.83
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 121.54
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 98.85
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 74.42
        Calcular() : If EncBomb = True Then Exit Sub
        ' Forty-three stages, 280.15 at zero flow (about 6.52 per stage), falling to 91.4 at 5500.
        BombaTipo = "BF5.5S43"
        X = 0 : Y = 280.15
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 271.52
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 258.98
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 244.65
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 235.05
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 224.52
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 209.96
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 190.75
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 171.69
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 148.23
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 119.23
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 91.4
        Calcular() : If EncBomb = True Then Exit Sub
        ' Fifty-two stages; 337.58 / 52 is about 6.49. The last step, from 144.01 to 108.13, drops
        ' 35.88.
        BombaTipo = "BF5.5S52"
        X = 0 : Y = 337.58
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 325.07
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 311.05
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 295.03
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 282.27
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 269.62
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 250.12
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 228.04
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 205.61
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 176.43
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 144.01
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 108.13
        Calcular() : If EncBomb = True Then Exit Sub
        ' Sixty-two stages, 406.14 at zero flow (about 6.55 per stage), down to 129.62 at 5500.
        BombaTipo = "BF5.5S62"
        X = 0 : Y = 406.14
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 391.96
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 373.83
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 356.58
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 343.79
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 328.06
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 304.54
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 278.79
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 251.86
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 216.5
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5000 : Y = 175.53
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 129.62
        Calcular() : If EncBomb = True Then Exit Sub
        ' This is the last model. If none of its points match, the routine returns with EncBomb
        ' False while BombaTipo, X and Y still hold BF5.5S70, 5500 and 141.16. Only EncBomb tells
        ' a match from no match.
        BombaTipo = "BF5.5S70"
        ' Head at zero flow runs at about 6.6 to 6.7 per stage across the family. For example,
        ' 33.42 / 5 = 6.68 and 459.94 / 70 = 6.57, which gives a quick check when adding or
        ' editing a model block.
        X = 0 : Y = 459.94
        Calcular() : If EncBomb = True Then Exit Sub
        X = 500 : Y = 442.91
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1000 : Y = 418.22
        Calcular() : If EncBomb = True Then Exit Sub
        X = 1500 : Y = 398.42
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 384.19
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2500 : Y = 365.22
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3000 : Y = 339.15
        Calcular() : If EncBomb = True Then Exit Sub
        X = 3500 : Y = 310.02
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 276.23
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4500 : Y = 236.37
        Calcular() : If EncBomb = True Then Exit Sub
        ' Half of the BF5.5S70 zero-flow head is 229.97. The curve crosses it between 4500
        ' (236.37) and this point (190.69), at the same position as BF5.5S5. The final step to
        ' 5500 drops 49.53.
        X = 5000 : Y = 190.69
        Calcular() : If EncBomb = True Then Exit Sub
        X = 5500 : Y = 141.16
        ' No statement follows, so exiting here and reaching End Sub leave the same state. The
        ' test keeps this last point in the same form as every other point.
        Calcular() : If EncBomb = True Then Exit Sub
    End Sub


End Module
