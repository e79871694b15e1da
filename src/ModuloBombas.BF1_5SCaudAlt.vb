' Feeds a fixed table of X,Y points for the "BF1.5S" family into Calcular, one point at a time,
' and stops at the first point after which EncBomb is True. The points are grouped by type in
' thirteen blocks, each of sixteen points at X = 0, 100, …, 1500. The routine itself only writes
' module-level fields (EncBomb, X1, Y1, BombaFamilia, BombaTipo, X, Y) and calls Calcular.
' Calcular takes no arguments, so these shared fields are the only values this code passes to it.
' On return the caller reads the outcome from EncBomb and from the BombaTipo, X and Y left behind.
Partial Module ModuloBombas
    ''' <summary>
    ''' Results come back through module fields, not a return value. If Calcular never sets EncBomb,
    ''' all 208 calls run (13 types × 16 points). The sub then ends with BombaTipo = "BF1.5S93", X =
    ''' 1500, Y = 216.73 and EncBomb still False.
    ''' </summary>
    Public Sub BF1_5SCaudAlt()
        ' This reset must come before the first Calcular. The first check runs right after that
        ' call, so a True left over from an earlier search would end this scan at the first
        ' BF1.5S6 point, unless Calcular itself cleared it.
        EncBomb = False
        ' X1 and Y1 are zeroed once here and never written again by this routine. Any change to
        ' them during the scan comes from Calcular or other code, not from the table below.
        X1 = 0
        Y1 = 0

        ' The family name is set once and holds for all thirteen types; only BombaTipo changes
        ' from one block to the next.
        BombaFamilia = "BF1.5S"

        ' First type tried. Its Y of 34.6 at X = 0 is the lowest starting value in the table. The
        ' X = 0 values rise with every later type, up to 480 for BF1.5S93, so types are tried from
        ' the lowest starting Y to the highest.
        BombaTipo = "BF1.5S6"
        ' Both X and Y are assigned before every Calcular call. Calcular has no parameters, so a
        ' point that skipped either assignment would reuse the value left from the previous point.
        X = 0
        Y = 34.6

        ' Calcular is the only thing here that can turn EncBomb True. This routine only ever sets
        ' it to False, so every early exit below depends on Calcular.
        Calcular()

        ' Exiting right after the call keeps BombaTipo, X and Y at the point that set the flag.
        ' Without this check, the next assignments would overwrite them before the caller could
        ' read them. Each of the 208 calls follows this pattern, and any added point needs the
        ' same check after its call.
        If EncBomb Then Exit Sub

        ' Within a type, X rises in steps of 100 and Y falls at every step. For BF1.5S6 the first
        ' step drops Y by 0.94 (34.6 to 33.66), while the last step, 1400 to 1500, drops it by
        ' 1.55 (18.31 to 16.76). The fall steepens as X grows.
        X = 100
        Y = 33.66
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 32.71
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 31.75
        Calcular()
        If EncBomb Then Exit Sub


        X = 400
        Y = 30.77
        Calcular()
        If EncBomb Then Exit Sub


        X = 500
        Y = 29.76
        Calcular()
        If EncBomb Then Exit Sub


        X = 600
        Y = 28.71
        Calcular()
        If EncBomb Then Exit Sub


        X = 700
        Y = 27.63
        Calcular()
        If EncBomb Then Exit Sub


        X = 800
        Y = 26.49
        Calcular()
        If EncBomb Then Exit Sub


        X = 900
        Y = 25.29
        Calcular()
        If EncBomb Then Exit Sub


        X = 1000
        Y = 24.03
        Calcular()
        If EncBomb Then Exit Sub


        X = 1100
        Y = 22.7
        Calcular()
        If EncBomb Then Exit Sub


        X = 1200
        Y = 21.29
        Calcular()
        If EncBomb Then Exit Sub


        X = 1300
        Y = 19.83
        Calcular()
        If EncBomb Then Exit Sub


        X = 1400
        Y = 18.31
        Calcular()
        If EncBomb Then Exit Sub


        ' Last point of BF1.5S6. Reaching the next line means none of its 16 points set EncBomb,
        ' so the search moves on to the next type.
        X = 1500
        Y = 16.76
        Calcular()
        If EncBomb Then Exit Sub

        ' BombaTipo changes here, before X is reset to 0, so it already names the new type when
        ' this block's first Calcular runs. Moving this line after that call would send (0, 69.3)
        ' under the old BF1.5S6 name.
        BombaTipo = "BF1.5S12"

        ' BF1.5S12 starts at 69.3, roughly twice the 34.6 of BF1.5S6. Its steps grow from 2.03 (to
        ' 67.27) to 3.66 (34.13 to 30.47), and it ends at 30.47, still above the 16.76 that
        ' BF1.5S6 reaches at X = 1500.
        X = 0
        Y = 69.3
        Calcular()
        If EncBomb Then Exit Sub

        X = 100
        Y = 67.27
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 65.24
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 63.17
        Calcular()
        If EncBomb Then Exit Sub

        X = 400
        Y = 61.07
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 58.91
        Calcular()
        If EncBomb Then Exit Sub

        X = 600
        Y = 56.69
        Calcular()
        If EncBomb Then Exit Sub

        X = 700
        Y = 54.38
        Calcular()
        If EncBomb Then Exit Sub


        X = 800
        Y = 51.98
        Calcular()
        If EncBomb Then Exit Sub


        X = 900
        Y = 49.47
        Calcular()
        If EncBomb Then Exit Sub


        X = 1000
        Y = 46.81
        Calcular()
        If EncBomb Then Exit Sub


        X = 1100
        Y = 43.99
        Calcular()
        If EncBomb Then Exit Sub


        X = 1200
        Y = 40.95
        Calcular()
        If EncBomb Then Exit Sub


        X = 1300
        Y = 37.66
        Calcular()
        If EncBomb Then Exit Sub


        X = 1400
        Y = 34.13
        Calcular()
        If EncBomb Then Exit Sub


        X = 1500
        Y = 30.47
        Calcular()
        If EncBomb Then Exit Sub

        ' BF1.5S18 runs from 100.8 at X = 0 down to 46.04 at X = 1500, a total fall of 54.76 over
        ' its sixteen points.
        BombaTipo = "BF1.5S18"

        X = 0
        Y = 100.8
        Calcular()
        If EncBomb Then Exit Sub

        X = 100
        Y = 98.09
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 95.35
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 92.57
        Calcular()
        If EncBomb Then Exit Sub

        X = 400
        Y = 89.7
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 86.74
        Calcular()
        If EncBomb Then Exit Sub

        X = 600
        Y = 83.64
        Calcular()
        If EncBomb Then Exit Sub

        X = 700
        Y = 80.39
        Calcular()
        If EncBomb Then Exit Sub


        X = 800
        Y = 76.95
        Calcular()
        If EncBomb Then Exit Sub


        X = 900
        Y = 73.31
        Calcular()
        If EncBomb Then Exit Sub


        X = 1000
        Y = 69.43
        Calcular()
        If EncBomb Then Exit Sub


        X = 1100
        Y = 65.28
        Calcular()
        If EncBomb Then Exit Sub


        X = 1200
        Y = 60.84
        Calcular()
        If EncBomb Then Exit Sub


        X = 1300
        Y = 56.12
        Calcular()
        If EncBomb Then Exit Sub


        X = 1400
        Y = 51.17
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 46.04
        Calcular()
        If EncBomb Then Exit Sub

        ' BF1.5S25 starts at 135.4. Its first step drops Y by 4.33 (to 131.07) and its last by
        ' 6.87 (63.56 to 56.69).
        BombaTipo = "BF1.5S25"

        X = 0
        Y = 135.4
        Calcular()
        If EncBomb Then Exit Sub

        X = 100
        Y = 131.07
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 126.72
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 122.35
        Calcular()
        If EncBomb Then Exit Sub

        X = 400
        Y = 117.93
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 113.45
        Calcular()
        If EncBomb Then Exit Sub

        X = 600
        Y = 108.89
        Calcular()
        If EncBomb Then Exit Sub

        X = 700
        Y = 104.22
        Calcular()
        If EncBomb Then Exit Sub


        X = 800
        Y = 99.37
        Calcular()
        If EncBomb Then Exit Sub


        X = 900
        Y = 94.26
        Calcular()
        If EncBomb Then Exit Sub


        X = 1000
        Y = 88.81
        Calcular()
        If EncBomb Then Exit Sub


        X = 1100
        Y = 82.99
        Calcular()
        If EncBomb Then Exit Sub


        X = 1200
        Y = 76.81
        Calcular()
        If EncBomb Then Exit Sub


        X = 1300
        Y = 70.3
        Calcular()
        If EncBomb Then Exit Sub


        X = 1400
        Y = 63.56
        Calcular()
        If EncBomb Then Exit Sub


        X = 1500
        Y = 56.69
        Calcular()
        If EncBomb Then Exit Sub

        ' BF1.5S31 goes from 168 to 71.43. Its steps widen from 5.88 (to 162.12) to 8.78 (80.21 to
        ' 71.43).
        BombaTipo = "BF1.5S31"

        X = 0
        Y = 168
        Calcular()
        If EncBomb Then Exit Sub


        X = 100
        Y = 162.12
        Calcular()
        If EncBomb Then Exit Sub


        X = 200
        Y = 156.24
        Calcular()
        If EncBomb Then Exit Sub


        X = 300
        Y = 150.39
        Calcular()
        If EncBomb Then Exit Sub


        X = 400
        Y = 144.57
        Calcular()
        If EncBomb Then Exit Sub


        X = 500
        Y = 138.8
        Calcular()
        If EncBomb Then Exit Sub


        X = 600
        Y = 133.07
        Calcular()
        If EncBomb Then Exit Sub


        X = 700
        Y = 127.41
        Calcular()
        If EncBomb Then Exit Sub


        X = 800
        Y = 121.73
        Calcular()
        If EncBomb Then Exit Sub


        X = 900
        Y = 115.91
        Calcular()
        If EncBomb Then Exit Sub


        X = 1000
        Y = 109.83
        Calcular()
        If EncBomb Then Exit Sub


        X = 1100
        Y = 103.34
        Calcular()
        If EncBomb Then Exit Sub


        X = 1200
        Y = 96.29
        Calcular()
        If EncBomb Then Exit Sub


        X = 1300
        Y = 88.56
        Calcular()
        If EncBomb Then Exit Sub


        X = 1400
        Y = 80.21
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 71.43
        Calcular()
        If EncBomb Then Exit Sub

        ' BF1.5S38 spans 201.2 down to 84.03, with steps from 6.5 to 10.94. At X = 1500 it stays
        ' above the 71.43 where BF1.5S31 ends. Across all thirteen blocks, both the X = 0 value
        ' and the X = 1500 value rise with each later type.
        BombaTipo = "BF1.5S38"

        X = 0
        Y = 201.2
        Calcular()
        If EncBomb Then Exit Sub

        X = 100
        Y = 194.7
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 188.17
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 181.6
        Calcular()
        If EncBomb Then Exit Sub

        X = 400
        Y = 174.96
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 168.23
        Calcular()
        If EncBomb Then Exit Sub

        X = 600
        Y = 161.38
        Calcular()
        If EncBomb Then Exit Sub

        X = 700
        Y = 154.38
        Calcular()
        If EncBomb Then Exit Sub


        X = 800
        Y = 147.19
        Calcular()
        If EncBomb Then Exit Sub


        X = 900
        Y = 139.75
        Calcular()
        If EncBomb Then Exit Sub


        X = 1000
        Y = 132
        Calcular()
        If EncBomb Then Exit Sub


        X = 1100
        Y = 123.79
        Calcular()
        If EncBomb Then Exit Sub


        X = 1200
        Y = 114.99
        Calcular()
        If EncBomb Then Exit Sub


        X = 1300
        Y = 105.39
        Calcular()
        If EncBomb Then Exit Sub


        X = 1400
        Y = 94.97
        Calcular()
        If EncBomb Then Exit Sub


        X = 1500
        Y = 84.03
        Calcular()
        If EncBomb Then Exit Sub

        ' BF1.5S44 falls from 233.4 to 96.03, a total of 137.37. Its first step is 8.09 (to
        ' 225.31) and its last is 12.05 (108.08 to 96.03).
        BombaTipo = "BF1.5S44"


        X = 0
        Y = 233.4
        Calcular()
        If EncBomb Then Exit Sub

        X = 100
        Y = 225.31
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 217.2
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 209.08
        Calcular()
        If EncBomb Then Exit Sub

        X = 400
        Y = 200.91
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 192.69
        Calcular()
        If EncBomb Then Exit Sub

        X = 600
        Y = 184.41
        Calcular()
        If EncBomb Then Exit Sub

        X = 700
        Y = 176.05
        Calcular()
        If EncBomb Then Exit Sub


        X = 800
        Y = 167.6
        Calcular()
        If EncBomb Then Exit Sub


        X = 900
        Y = 159.02
        Calcular()
        If EncBomb Then Exit Sub


        X = 1000
        Y = 150.15
        Calcular()
        If EncBomb Then Exit Sub


        X = 1100
        Y = 140.78
        Calcular()
        If EncBomb Then Exit Sub


        X = 1200
        Y = 130.7
        Calcular()
        If EncBomb Then Exit Sub


        X = 1300
        Y = 119.74
        Calcular()
        If EncBomb Then Exit Sub


        X = 1400
        Y = 108.08
        Calcular()
        If EncBomb Then Exit Sub


        X = 1500
        Y = 96.03
        Calcular()
        If EncBomb Then Exit Sub

        ' BF1.5S51 starts at 267.19. Its first step drops 8.85 (to 258.34), and the fall grows to
        ' 14.63 between X = 1400 and 1500 (123.59 to 108.96).
        BombaTipo = "BF1.5S51"

        X = 0
        Y = 267.19
        Calcular()
        If EncBomb Then Exit Sub

        X = 100
        Y = 258.34
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 249.48
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 240.59
        Calcular()
        If EncBomb Then Exit Sub

        X = 400
        Y = 231.67
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 222.69
        Calcular()
        If EncBomb Then Exit Sub

        X = 600
        Y = 213.66
        Calcular()
        If EncBomb Then Exit Sub

        X = 700
        Y = 204.54
        Calcular()
        If EncBomb Then Exit Sub

        X = 800
        Y = 195.28
        Calcular()
        If EncBomb Then Exit Sub

        X = 900
        Y = 185.64
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 175.31
        Calcular()
        If EncBomb Then Exit Sub

        X = 1100
        Y = 163.97
        Calcular()
        If EncBomb Then Exit Sub

        X = 1200
        Y = 151.42
        Calcular()
        If EncBomb Then Exit Sub

        X = 1300
        Y = 137.85
        Calcular()
        If EncBomb Then Exit Sub

        X = 1400
        Y = 123.59
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 108.96
        Calcular()
        If EncBomb Then Exit Sub

        ' BF1.5S59 runs from 309 to 126.69, a total fall of 182.31 across the sixteen points.
        BombaTipo = "BF1.5S59"

        X = 0
        Y = 309
        Calcular()
        If EncBomb Then Exit Sub

        X = 100
        Y = 299.21
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 289.37
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 279.41
        Calcular()
        If EncBomb Then Exit Sub

        X = 400
        Y = 269.29
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 258.95
        Calcular()
        If EncBomb Then Exit Sub

        X = 600
        Y = 248.32
        Calcular()
        If EncBomb Then Exit Sub

        X = 700
        Y = 237.33
        Calcular()
        If EncBomb Then Exit Sub

        X = 800
        Y = 225.93
        Calcular()
        If EncBomb Then Exit Sub

        X = 900
        Y = 214.02
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 201.5
        Calcular()
        If EncBomb Then Exit Sub

        X = 1100
        Y = 188.24
        Calcular()
        If EncBomb Then Exit Sub

        X = 1200
        Y = 174.1
        Calcular()
        If EncBomb Then Exit Sub

        X = 1300
        Y = 158.97
        Calcular()
        If EncBomb Then Exit Sub

        X = 1400
        Y = 143.05
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 126.69
        Calcular()
        If EncBomb Then Exit Sub

        ' BF1.5S68 runs from 351.37 to 140.58, a fall of 210.79, with the steps widening toward X
        ' = 1500 as in the earlier blocks.
        BombaTipo = "BF1.5S68"

        X = 0
        Y = 351.37
        Calcular()
        If EncBomb Then Exit Sub

        X = 100
        Y = 339.45
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 327.46
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 315.33
        Calcular()
        If EncBomb Then Exit Sub

        X = 400
        Y = 303
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 290.38
        Calcular()
        If EncBomb Then Exit Sub

        X = 600
        Y = 277.4
        Calcular()
        If EncBomb Then Exit Sub

        X = 700
        Y = 263.98
        Calcular()
        If EncBomb Then Exit Sub

        X = 800
        Y = 250.11
        Calcular()
        If EncBomb Then Exit Sub

        X = 900
        Y = 235.8
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 221.09
        Calcular()
        If EncBomb Then Exit Sub

        X = 1100
        Y = 206
        Calcular()
        If EncBomb Then Exit Sub

        X = 1200
        Y = 190.48
        Calcular()
        If EncBomb Then Exit Sub

        X = 1300
        Y = 174.46
        Calcular()
        If EncBomb Then Exit Sub

        X = 1400
        Y = 157.84
        Calcular()
        If EncBomb Then Exit Sub

        X = 1500
        Y = 140.58
        Calcular()
        If EncBomb Then Exit Sub

        ' BF1.5S76 drops 14.75 on its first step and 14.54 on its second, so the Y steps do not
        ' grow at every point. This routine relies only on X being spaced by 100, never on even
        ' spacing in Y.
        BombaTipo = "BF1.5S76"

        X = 0
        Y = 392.14
        Calcular()
        If EncBomb Then Exit Sub

        X = 100
        Y = 377.39
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 362.85
        Calcular()
        If EncBomb Then Exit Sub


        X = 300
        Y = 348.45
        Calcular()
        If EncBomb Then Exit Sub


        X = 400
        Y = 334.08
        Calcular()
        If EncBomb Then Exit Sub


        X = 500
        Y = 319.69
        Calcular()
        If EncBomb Then Exit Sub


        X = 600
        Y = 305.18
        Calcular()
        If EncBomb Then Exit Sub


        X = 700
        Y = 290.48
        Calcular()
        If EncBomb Then Exit Sub


        X = 800
        Y = 275.48
        Calcular()
        If EncBomb Then Exit Sub


        X = 900
        Y = 260
        Calcular()
        If EncBomb Then Exit Sub


        X = 1000
        Y = 243.94
        Calcular()
        If EncBomb Then Exit Sub


        X = 1100
        Y = 227.03
        Calcular()
        If EncBomb Then Exit Sub


        X = 1200
        Y = 209.3
        Calcular()
        If EncBomb Then Exit Sub


        X = 1300
        Y = 190.91
        Calcular()
        If EncBomb Then Exit Sub


        X = 1400
        Y = 172.02
        Calcular()
        If EncBomb Then Exit Sub


        X = 1500
        Y = 152.31
        Calcular()
        If EncBomb Then Exit Sub

        ' BF1.5S85 starts at 433 and ends at 187.85. Its first step is 14.46. Its X = 1500 value
        ' sits 35.54 above the 152.31 where BF1.5S76 ends, the widest gap between neighbouring
        ' types at that X.
        BombaTipo = "BF1.5S85"

        X = 0
        Y = 433
        Calcular()
        If EncBomb Then Exit Sub


        X = 100
        Y = 418.54
        Calcular()
        If EncBomb Then Exit Sub


        X = 200
        Y = 404.05
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 389.52
        Calcular()
        If EncBomb Then Exit Sub

        X = 400
        Y = 374.92
        Calcular()
        If EncBomb Then Exit Sub


        X = 500
        Y = 360.24
        Calcular()
        If EncBomb Then Exit Sub


        X = 600
        Y = 345.44
        Calcular()
        If EncBomb Then Exit Sub


        X = 700
        Y = 330.49
        Calcular()
        If EncBomb Then Exit Sub


        X = 800
        Y = 315.22
        Calcular()
        If EncBomb Then Exit Sub


        X = 900
        Y = 299.44
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 282.9
        Calcular()
        If EncBomb Then Exit Sub


        X = 1100
        Y = 265.41
        Calcular()
        If EncBomb Then Exit Sub


        X = 1200
        Y = 247.01
        Calcular()
        If EncBomb Then Exit Sub


        X = 1300
        Y = 227.84
        Calcular()
        If EncBomb Then Exit Sub


        X = 1400
        Y = 208.06
        Calcular()
        If EncBomb Then Exit Sub


        X = 1500
        Y = 187.85
        Calcular()
        If EncBomb Then Exit Sub

        ' Last type in the order. If none of its points sets EncBomb, no type of the family was
        ' accepted in this run. Its first step is 15.24 (480 to 464.76) and its last is 22.5.
        BombaTipo = "BF1.5S93"

        X = 0
        Y = 480
        Calcular()
        If EncBomb Then Exit Sub

        X = 100
        Y = 464.76
        Calcular()
        If EncBomb Then Exit Sub

        X = 200
        Y = 449.51
        Calcular()
        If EncBomb Then Exit Sub

        X = 300
        Y = 434.23
        Calcular()
        If EncBomb Then Exit Sub

        X = 400
        Y = 418.91
        Calcular()
        If EncBomb Then Exit Sub

        X = 500
        Y = 403.48
        Calcular()
        If EncBomb Then Exit Sub

        X = 600
        Y = 387.9
        Calcular()
        If EncBomb Then Exit Sub

        X = 700
        Y = 372.13
        Calcular()
        If EncBomb Then Exit Sub

        X = 800
        Y = 356.03
        Calcular()
        If EncBomb Then Exit Sub

        X = 900
        Y = 339.29
        Calcular()
        If EncBomb Then Exit Sub

        X = 1000
        Y = 321.5
        Calcular()
        If EncBomb Then Exit Sub

        X = 1100
        Y = 302.46
        Calcular()
        If EncBomb Then Exit Sub

        X = 1200
        Y = 282.27
        Calcular()
        If EncBomb Then Exit Sub

        X = 1300
        Y = 261.14
        Calcular()
        If EncBomb Then Exit Sub

        X = 1400
        Y = 239.23
        Calcular()
        If EncBomb Then Exit Sub

        ' When the scan reaches this point without a hit, X, Y and BombaTipo stay at 1500, 216.73
        ' and BF1.5S93. A caller must therefore check EncBomb before treating these fields as a
        ' found result.
        X = 1500
        Y = 216.73
        Calcular()
        If EncBomb Then Exit Sub
    End Sub
End Module
