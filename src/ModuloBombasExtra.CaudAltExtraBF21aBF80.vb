''' <summary>
''' Walks four pump curves, one per family, as lists of points with X rising and Y falling. Each
''' point is handed to CalcExtra one at a time through the shared variables X and Y. Before the
''' first point, each routine clears the flag EncBomb, zeroes X1 and Y1, and names the family and
''' type in BombaFamilia and BombaTipo. After every call it tests EncBomb and stops at the first
''' point where it is True, so later points are reached only while it stays False. All four routines
''' write the same shared variables, so each one overwrites the family, type and point values that
''' the previous one left.
''' </summary>
Module ModuloBombasExtra

    '*********************************************************************************************
    '*********************************************************************************************
    '*********************************************************************************************
    '             CURVAS CAUDAL ALTURA NO DÉCADAS
    '*********************************************************************************************
    '*********************************************************************************************
    '*********************************************************************************************

    '*********************************************************************************************
    '    BF21
    '*********************************************************************************************
    Private Sub BF21CaudAltExtra()

        ' EncBomb has to start False because every test below only looks for True. The walk ends
        ' at the first point after which CalcExtra has left it True.
        EncBomb = False
        'BF21S
        X1 = 0
        Y1 = 0
        ' Family and type are set before any point is passed, so both hold this curve's values
        ' during every CalcExtra call below.
        BombaFamilia = "BF21S"
        BombaTipo = "BF21S41"

        ' First point of the BF21S curve. It has 22 points, one every 1000 in X from 0 to 21000,
        ' with Y falling from 400.33 to 138.6.
        X = 0
        Y = 400.33
        CalcExtra()
        ' The Then branch is empty. When the first point already sets EncBomb, the whole Else
        ' block is skipped, which has the same effect as the Exit Sub used after each later point.
        If EncBomb = True Then
        Else

            ' Each block below repeats three steps: load X and Y, call CalcExtra, and leave as
            ' soon as EncBomb is True. The order of the blocks decides which point is reached
            ' first, because the first hit ends the walk.
            X = 1000
            Y = 389.5
            CalcExtra()
            If EncBomb = True Then Exit Sub
            X = 2000
            Y = 380.61
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 3000
            Y = 371.68
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 4000
            Y = 364.89
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 5000
            Y = 359.62
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 6000
            Y = 355.8
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 7000
            Y = 352.58
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 8000
            Y = 348.92
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 9000
            Y = 343.76
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 10000
            Y = 336.24
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 11000
            Y = 326.96
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 12000
            Y = 315.76
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 13000
            Y = 302.02
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 14000
            Y = 286.13
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 15000
            Y = 269.12
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 16000
            Y = 250.92
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 17000
            Y = 231.35
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 18000
            Y = 211.33
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 19000
            Y = 190.52
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 20000
            Y = 165.89
            CalcExtra()
            If EncBomb = True Then Exit Sub

            ' Last BF21S point. If EncBomb is still False after this call, the routine runs out of
            ' points, and EncBomb is False for whatever called it.
            X = 21000
            Y = 138.6
            CalcExtra()
            If EncBomb = True Then Exit Sub


        End If

    End Sub
    '*********************************************************************************************
    '    BF35S
    '*********************************************************************************************
    Private Sub BF35CaudAltExtra()

        ' Same start as the BF21 routine. EncBomb is cleared and X1 and Y1 are zeroed before
        ' family BF35S and type BF35S30 are set.
        EncBomb = False

        X1 = 0
        Y1 = 0

        BombaFamilia = "BF35S"
        BombaTipo = "BF35S30"

        ' BF35S30 has 29 points. They are 2000 apart from 0 to 14000, then 1000 apart from 15000
        ' to 35000, with Y going from 349.31 down to 103.34.
        X = 0
        Y = 349.31
        CalcExtra()
        If EncBomb = True Then
        Else


            ' No point lies between 0 and 2000. After (0, 349.31), the next point CalcExtra sees
            ' is (2000, 341.76).
            X = 2000
            Y = 341.76
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 4000
            Y = 330.84
            CalcExtra()
            If EncBomb = True Then Exit Sub


            X = 6000
            Y = 321.12
            CalcExtra()
            If EncBomb = True Then Exit Sub


            X = 8000
            Y = 307.49
            CalcExtra()
            If EncBomb = True Then Exit Sub


            X = 10000
            Y = 294.53
            CalcExtra()
            If EncBomb = True Then Exit Sub


            X = 12000
            Y = 282.38
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 14000
            Y = 269.19
            CalcExtra()
            If EncBomb = True Then Exit Sub

            ' Here the step in X halves to 1000, so the rest of the curve is passed in finer
            ' steps. For example, 14000, 15000 and 16000 give Y values of 269.19, 262.47 and
            ' 256.04.
            X = 15000
            Y = 262.47
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 16000
            Y = 256.04
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 17000
            Y = 250.02
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 18000
            Y = 244.31
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 19000
            Y = 238.69
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 20000
            Y = 232.94
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 21000
            Y = 226.9
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 22000
            Y = 220.49
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 23000
            Y = 213.48
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 24000
            Y = 205.97
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 25000
            Y = 198.02
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 26000
            Y = 189.71
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 27000
            Y = 181.39
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 28000
            Y = 173.27
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 29000
            Y = 164.93
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 30000
            Y = 155.2
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 31000
            Y = 143.9
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 32000
            Y = 132.73
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 33000
            Y = 122.42
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 34000
            Y = 112.59
            CalcExtra()
            If EncBomb = True Then Exit Sub

            ' Final BF35S30 point. Reaching End If with EncBomb still False means no point of this
            ' curve produced a hit.
            X = 35000
            Y = 103.34
            CalcExtra()
            If EncBomb = True Then Exit Sub

        End If

    End Sub
    '*********************************************************************************************
    '    BF60
    '*********************************************************************************************
    Private Sub BF60CaudAltExtra()

        ' Same reset as the other curves, so a hit left over from an earlier walk is not carried
        ' into this one.
        EncBomb = False

        X1 = 0
        Y1 = 0

        BombaFamilia = "BF60S"
        BombaTipo = "BF60S30"

        ' BF60S30 has 20 points. Six of them are 5000 apart from 0 to 25000, and fourteen are 2500
        ' apart from 27500 to 60000. Y falls from 397.89 to 92.81.
        X = 0
        Y = 397.89
        CalcExtra()
        If EncBomb = True Then
        Else


            ' The first gap is 5000 wide. From 0 to 5000, Y drops by only 12.41, from 397.89 to
            ' 385.48.
            X = 5000
            Y = 385.48
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 10000
            Y = 373.75
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 15000
            Y = 362.22
            CalcExtra()
            If EncBomb = True Then Exit Sub


            X = 20000
            Y = 349.67
            CalcExtra()
            If EncBomb = True Then Exit Sub


            X = 25000
            Y = 335.04
            CalcExtra()
            If EncBomb = True Then Exit Sub


            ' Spacing drops to 2500 here, on the part of the curve where Y falls faster per step.
            ' From 25000 to 27500 Y loses 8.53, and from 57500 to 60000 it loses 23.51.
            X = 27500
            Y = 326.51
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 30000
            Y = 316.9
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 32500
            Y = 305.67
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 35000
            Y = 293.56
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 37500
            Y = 279.04
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 40000
            Y = 263.47
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 42500
            Y = 245.98
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 45000
            Y = 227.59
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 47500
            Y = 208.18
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 50000
            Y = 186.88
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 52500
            Y = 162.86
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 55000
            Y = 138.48
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 57500
            Y = 116.32
            CalcExtra()
            If EncBomb = True Then Exit Sub

            ' Last BF60S30 point. After this test the routine ends whether or not EncBomb was set.
            X = 60000
            Y = 92.81
            CalcExtra()
            If EncBomb = True Then Exit Sub

        End If

    End Sub
    '*********************************************************************************************
    '    BF80
    '*********************************************************************************************
    Private Sub BF80CaudAltExtra()

        ' Clearing EncBomb first matters here as well, since the same True-only tests follow.
        EncBomb = False
        X1 = 0
        Y1 = 0

        BombaFamilia = "BF80S"
        BombaTipo = "BF80S21"


        ' Unlike the other three curves, BF80S21 does not begin at X = 0. The first pair handed to
        ' CalcExtra is (20000, 295.8). The curve has 25 points, 2500 apart up to 80000, where Y is
        ' 85.8.
        X = 20000
        Y = 295.8
        CalcExtra()
        If EncBomb = True Then
        Else


            ' From here on, every point follows the same pattern, stepping X by 2500. For example,
            ' Y goes 295.8, 290.34, 282.74 over the first three points.
            X = 22500
            Y = 290.34
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 25000
            Y = 282.74
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 27500
            Y = 273.29
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 30000
            Y = 263.1
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 32500
            Y = 253.58
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 35000
            Y = 245.07
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 37500
            Y = 237.56
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 40000
            Y = 231
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 42500
            Y = 225.21
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 45000
            Y = 219.79
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 47500
            Y = 214.4
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 50000
            Y = 208.7
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 52500
            Y = 202.35
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 55000
            Y = 195.26
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 57500
            Y = 187.42
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 60000
            Y = 178.9
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 62500
            Y = 169.77
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 65000
            Y = 160
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 67500
            Y = 149.57
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 70000
            Y = 138.4
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 72500
            Y = 126.45
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 75000
            Y = 113.69
            CalcExtra()
            If EncBomb = True Then Exit Sub

            X = 77500
            Y = 100.13
            CalcExtra()
            If EncBomb = True Then Exit Sub

            ' The last point has no EncBomb test after it. The routine ends right after this call
            ' either way, so EncBomb keeps whatever value CalcExtra left.
            X = 80000
            Y = 85.8
            CalcExtra()

        End If

    End Sub

End Module
