' Walks a fixed table of points for the pump family "BF2.8S" and hands each point to Calcular
' through the shared module variables until EncBomb turns True. The table has ten BombaTipo curves
' of fifteen points each. X runs from 0 to 2800 in steps of 200 and Y falls strictly along every
' curve. Calcular takes no arguments, so each call depends on BombaFamilia, BombaTipo, X and Y
' being assigned first. Curves and points run in file order, so their order sets which point is
' tried first.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module ModuloBombas

    ''' <summary>
    ''' Takes no parameters and returns nothing; its outcome is what it leaves in the shared
    ''' variables: either EncBomb True with BombaTipo, X and Y holding the point at which it
    ''' stopped, or the last point of the table after 150 calls.
    ''' </summary>
    Public Sub BF2_8SCaudAlt()

        ' This sub only reads EncBomb, after each call, and never sets it True. A True left from
        ' an earlier run would therefore end the sub after the first point unless Calcular cleared
        ' it.
        EncBomb = False
        ' X1 and Y1 start every run at zero and are not assigned again here, even when BombaTipo
        ' changes. Any other value they take during the run comes from outside this sub.
        X1 = 0
        Y1 = 0
        ' The family stays the same for the whole run; only BombaTipo changes between blocks.
        BombaFamilia = "BF2.8S"
        ' First curve: Y falls from 51.3 at X = 0 to 15.83 at X = 2800, and the drop per step
        ' grows from 51.3 - 49.36 = 1.94 to 20.57 - 15.83 = 4.74.
        BombaTipo = "BF2.8S9"
        X = 0
        Y = 51.3
        ' Every point follows the same pattern: set X and Y, call Calcular, then test EncBomb.
        ' Keep that order when editing, because a missing assignment sends the previous point's
        ' value again.
        Call Calcular()
        ' Stopping here keeps BombaTipo, X and Y at the point that set the flag. With a hit at X =
        ' 0 on the first curve, the sub returns after a single call, leaving "BF2.8S9", 0 and
        ' 51.3.
        If EncBomb Then Exit Sub
        X = 200
        Y = 49.36
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 400
        Y = 47.42
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 600
        Y = 45.46
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 800
        Y = 43.5
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 41.51
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1200
        Y = 39.5
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1400
        Y = 37.45
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1600
        Y = 35.34
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1800
        Y = 33.16
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 30.86
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2200
        Y = 28.17
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2400
        Y = 24.8
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2600
        Y = 20.57
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Last point of the first curve. A point added beyond X = 2800 must come before the
        ' BombaTipo change below, or it is sent under the next curve's name.
        X = 2800
        Y = 15.83
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Only the type changes between curves. X restarts at 0, and the point at X = 0 rises from
        ' 51.3 to 72.7.
        BombaTipo = "BF2.8S13"
        X = 0
        Y = 72.7
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 200
        Y = 70.11
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 400
        Y = 67.49
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 600
        Y = 64.81
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 800
        Y = 62.04
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 59.16
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1200
        Y = 56.13
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1400
        Y = 52.94
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1600
        Y = 49.57
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1800
        ' A whole number such as 46 is assigned as written. With Option Strict Off it converts
        ' implicitly to whatever type Y has.
        Y = 46
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 42.2
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2200
        Y = 38.12
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2400
        Y = 33.56
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2600
        Y = 28.29
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2800
        ' This curve ends at 22.49, above the first curve's 15.83 at the same X.
        Y = 22.49
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Third curve: Y goes from 102.1 to 32.1. Up to X = 1400 the steps stay near 4 (102.1 -
        ' 98.06 = 4.04), then widen to 8.8 at the end.
        BombaTipo = "BF2.8S18"
        X = 0
        Y = 102.1
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 200
        Y = 98.06
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 400
        Y = 94.03
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 600
        Y = 90.01
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 800
        Y = 85.99
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 81.99
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1200
        Y = 78
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1400
        Y = 74
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1600
        Y = 69.86
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1800
        Y = 65.42
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 60.49
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2200
        Y = 54.92
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2400
        Y = 48.48
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2600
        Y = 40.9
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2800
        Y = 32.1
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Fourth curve, from 151.2 down to 45.75. The per-step drop grows from 5.08 at the start
        ' to about 11 near the end.
        BombaTipo = "BF2.8S27"
        X = 0
        Y = 151.2
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 200
        Y = 146.12
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 400
        Y = 140.98
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 600
        Y = 135.69
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 800
        Y = 130.2
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 124.43
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1200
        Y = 118.3
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1400
        Y = 111.72
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1600
        Y = 104.61
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1800
        Y = 96.86
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 88.36
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2200
        Y = 78.98
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2400
        Y = 68.58
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2600
        Y = 57.38
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2800
        Y = 45.75
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Fifth curve, from 200 down to 57.14. Its largest drop is 74.16 - 57.14 = 17.02 on the
        ' last step.
        BombaTipo = "BF2.8S36"
        X = 0
        Y = 200
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 200
        Y = 191.4
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 400
        Y = 182.85
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 600
        Y = 174.42
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 800
        Y = 166.15
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 158.03
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1200
        Y = 149.98
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1400
        ' At X = 1400 the ten curves give 37.45, 52.94, 74, 111.72, 141.92, 184.16, 219.04, 258.3,
        ' 290.53 and 328.92, rising in file order. The same holds at X = 0 and at X = 2800.
        Y = 141.92
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1600
        Y = 133.72
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1800
        Y = 124.96
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 115.05
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2200
        Y = 103.46
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2400
        Y = 89.88
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2600
        Y = 74.16
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2800
        Y = 57.14
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Sixth curve, from 254.6 down to 65.03. A hit on any earlier curve means this block never
        ' runs.
        BombaTipo = "BF2.8S47"
        X = 0
        Y = 254.6
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 200
        Y = 245.14
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 400
        Y = 235.63
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 600
        Y = 226.02
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 800
        Y = 216.26
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 206.27
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1200
        Y = 195.71
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1400
        Y = 184.16
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1600
        Y = 171.18
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1800
        Y = 156.74
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 141.1
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2200
        Y = 124.56
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2400
        Y = 106.93
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2600
        Y = 87.35
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2800
        Y = 65.03
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Seventh curve, from 305.4 down to 82.12, still fifteen points at the same X values as
        ' every other curve.
        BombaTipo = "BF2.8S56"
        X = 0
        Y = 305.4
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 200
        Y = 293.77
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 400
        Y = 282.17
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 600
        Y = 270.6
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 800
        Y = 258.8
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 246.46
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1200
        Y = 233.26
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1400
        Y = 219.04
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1600
        Y = 203.75
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1800
        Y = 187.32
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 169.67
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2200
        Y = 150.56
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2400
        Y = 129.53
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2600
        Y = 106.49
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2800
        Y = 82.12
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Eighth curve, from 356.4 down to 99.68. Its first step drops 15.15, more than its middle
        ' steps near 13.
        BombaTipo = "BF2.8S65"
        X = 0
        Y = 356.4
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 200
        Y = 341.25
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 400
        Y = 326.57
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 600
        Y = 312.79
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 800
        Y = 299.87
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 287.05
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1200
        Y = 273.5
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1400
        Y = 258.3
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1600
        Y = 240.82
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1800
        Y = 221.53
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 201.27
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2200
        Y = 180.77
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2400
        Y = 158.5
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2600
        Y = 131.64
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2800
        Y = 99.68
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Ninth curve, from 403 down to 113.6. Its last step drops 147 - 113.6 = 33.4.
        BombaTipo = "BF2.8S74"
        X = 0
        Y = 403
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 200
        Y = 385.1
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 400
        Y = 367.75
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 600
        Y = 351.2
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 800
        Y = 335.62
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 320.97
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1200
        Y = 306.31
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1400
        Y = 290.53
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1600
        Y = 272.36
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1800
        Y = 251.12
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 227.27
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2200
        Y = 201.58
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2400
        Y = 175.11
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2600
        Y = 147
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2800
        Y = 113.6
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Tenth and last curve, from 460 down to 124.52. It is reached only if none of the 135
        ' earlier points set EncBomb.
        BombaTipo = "BF2.8S83"
        X = 0
        Y = 460
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 200
        Y = 437.6
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 400
        Y = 416.67
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 600
        Y = 398.33
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 800
        Y = 382.26
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 366.37
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1200
        Y = 348.71
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1400
        Y = 328.92
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1600
        Y = 307.64
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 1800
        Y = 285.03
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 259.8
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2200
        Y = 230.35
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2400
        Y = 196.92
        Call Calcular()
        If EncBomb Then Exit Sub
        X = 2600
        Y = 161.13
        Call Calcular()
        If EncBomb Then Exit Sub
        ' Final point of the table.
        X = 2800
        Y = 124.52
        Call Calcular()
        ' Reaching the end means all 150 calls left EncBomb False. The shared variables then keep
        ' BombaTipo "BF2.8S83", X 2800 and Y 124.52, so a caller must test EncBomb rather than
        ' read these values as a match.
        If EncBomb Then Exit Sub
    End Sub
End Module
