' Holds seven private routines that each pass one fixed table of (X, Y) points to CalcExtra, one
' routine per pair of BombaFamilia and BombaTipo. Each routine first clears EncBomb, X1 and Y1 and
' sets the two name strings. It then writes the module-level X and Y and calls CalcExtra once per
' point, in order of rising X and falling Y. No arguments are passed, so CalcExtra gets all its
' input from shared module fields. After every call the routine checks EncBomb and returns as soon
' as it reads True, so the later points of the table are skipped.
Partial Module ModuloBombasExtra
    ''' <summary>
    ''' Feeds 16 points, with X from 0 to 1500 in steps of 100 and Y falling from 480 to 216.73. The
    ''' drop per step grows from 15.24 (480 to 464.76) to 22.5 (239.23 to 216.73).
    ''' </summary>
    Private Sub BF1_5CaudAltExtra()
        ' EncBomb is cleared first because every check below reads it. Unless CalcExtra clears it,
        ' a True left from an earlier routine would end this one after its first call.
        EncBomb = False
        ' X1 and Y1 are zeroed here and never written again in this file, so any other value they
        ' hold during the calls comes from outside this file.
        X1 = 0
        Y1 = 0
        ' The family and type strings are set once before any point, so every CalcExtra call in
        ' this routine sees the same pair.
        BombaFamilia = "BF1.5S"
        BombaTipo = "BF1.5S93"
        X = 0
        Y = 480
        ' Both X and Y are assigned right before each call, so each call sees the pair written
        ' just above it and not one left from the previous point.
        CalcExtra()
        ' The first True ends the scan. For example, if EncBomb reads True after the call at X =
        ' 0, the remaining 15 points are never passed on.
        If EncBomb = True Then Exit Sub
        X = 100
        Y = 464.76
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 200
        Y = 449.51
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 300
        Y = 434.23
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 400
        Y = 418.91
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 403.48
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 600
        Y = 387.9
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 700
        Y = 372.13
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 800
        Y = 356.03
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 900
        Y = 339.29
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 321.5
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1100
        Y = 302.46
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1200
        Y = 282.27
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1300
        Y = 261.14
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1400
        Y = 239.23
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 216.73
        CalcExtra()
        If EncBomb = True Then Exit Sub
    End Sub
    ''' <summary>
    ''' Same pattern over 15 points spaced 200 apart, with X from 0 to 2800 and Y from 460 to
    ''' 124.52. The drop per step shrinks from 22.4 to 15.89 (800 to 1000), then widens to 36.61 in
    ''' the last step (161.13 to 124.52).
    ''' </summary>
    Private Sub BF2_8CaudAltExtra()
        EncBomb = False
        X1 = 0
        Y1 = 0
        BombaFamilia = "BF2.8"
        BombaTipo = "BF2.8S83"
        X = 0
        Y = 460
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 200
        Y = 437.6
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 400
        Y = 416.67
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 600
        Y = 398.33
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 800
        Y = 382.26
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 366.37
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1200
        Y = 348.71
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1400
        Y = 328.92
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1600
        Y = 307.64
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1800
        Y = 285.03
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 259.8
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2200
        Y = 230.35
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2400
        Y = 196.92
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2600
        Y = 161.13
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2800
        Y = 124.52
        CalcExtra()
        If EncBomb = True Then Exit Sub
    End Sub
    ''' <summary>
    ''' The shortest table has 9 points, with X from 0 to 4000 in steps of 500 and Y from 411.33 to
    ''' 121.46. If no check reads True, all nine calls run, and the last values this routine assigns
    ''' are X = 4000 and Y = 121.46.
    ''' </summary>
    Private Sub BF4CaudAltExtra()
        EncBomb = False
        X1 = 0
        Y1 = 0
        BombaFamilia = "BF4S"
        BombaTipo = "BF4S68"
        X = 0
        Y = 411.33
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 389.97
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 372.99
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 348.89
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 316.23
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 280.63
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 238.21
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 184.65
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 121.46
        CalcExtra()
        If EncBomb = True Then Exit Sub
    End Sub
    ''' <summary>
    ''' Feeds 12 points, with X from 0 to 5500 in steps of 500 and Y from 459.94 to 141.16. For
    ''' example, a True after the call at X = 2000 (Y = 384.19) leaves the seven points from 2500 to
    ''' 5500 unused.
    ''' </summary>
    Private Sub BF5_5CaudAltExtra()
        EncBomb = False
        X1 = 0
        Y1 = 0
        BombaFamilia = "BF5.5S"
        BombaTipo = "BF5.5S70"
        X = 0
        Y = 459.94
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 442.91
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 418.22
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 398.42
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 384.19
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 365.22
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 339.15
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 310.02
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 276.23
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 236.37
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 190.69
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 141.16
        CalcExtra()
        If EncBomb = True Then Exit Sub
    End Sub
    ''' <summary>
    ''' Feeds 21 points, with X from 0 to 10000 in steps of 500 and Y from 276 to 49.1. Its first Y
    ''' is lower than in any routine above. The drop per step ranges from 5.29 (5000 to 5500) to
    ''' 32.19 in the last step (81.29 to 49.1).
    ''' </summary>
    Private Sub BF10CaudAltExtra()
        EncBomb = False
        X1 = 0
        Y1 = 0
        BombaFamilia = "BF10S"
        BombaTipo = "BF10S47"
        X = 0
        Y = 276
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 269.93
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 263.58
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 257.11
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 250.67
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 244.18
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 236.36
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 225.74
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 215.61
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 208.74
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 203.37
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 198.08
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 191.69
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 6500
        Y = 183.11
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 173.22
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 7500
        Y = 158.76
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 140.11
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 8500
        Y = 122.93
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 105.09
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 9500
        Y = 81.29
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 49.1
        CalcExtra()
        If EncBomb = True Then Exit Sub
    End Sub
    ''' <summary>
    ''' Feeds 14 points, with X from 0 to 13000 in steps of 1000, twice the X spacing of the routine
    ''' above, and Y from 252.47 to 70.16.
    ''' </summary>
    Private Sub BF13CaudAltExtra()
        EncBomb = False
        X1 = 0
        Y1 = 0
        BombaFamilia = "BF13S"
        BombaTipo = "BF13S40"
        X = 0
        Y = 252.47
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 243.36
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 233.91
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 223.95
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 214.19
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 205.43
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 197.89
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 189.9
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 179.5
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 165.56
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 146.83
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 123.22
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 97.46
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 70.16
        CalcExtra()
        If EncBomb = True Then Exit Sub
    End Sub
    ''' <summary>
    ''' Covers the widest X range: 21 points, with X from 0 to 20000 in steps of 1000 and Y from
    ''' 177.13 to 61.77. The first step drops only 1.74, while the last drops 10.11 (71.88 to
    ''' 61.77).
    ''' </summary>
    Private Sub BF20CaudAltExtra()
        EncBomb = False
        X1 = 0
        Y1 = 0
        BombaFamilia = "BF20S"
        BombaTipo = "BF20S29"
        X = 0
        Y = 177.13
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 175.39
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 173.49
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 171.25
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 168.47
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 164.98
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 160.9
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 156.51
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 152.12
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 147.91
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 143.57
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 138.61
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 132.49
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 125.19
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 117.06
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 108.59
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 16000
        ' The whole-number values at 16000 and 17000 fit the trend around them, with drops of
        ' 8.59, 9 and 9.33 across 15000 to 18000.
        Y = 100
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 91
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 81.67
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 71.88
        CalcExtra()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 61.77
        ' This is the last point of the longest table. Whatever EncBomb reads afterwards, the
        ' routine returns after this call.
        CalcExtra()
        If EncBomb = True Then Exit Sub
    End Sub
End Module
