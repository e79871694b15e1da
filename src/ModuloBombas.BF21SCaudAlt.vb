Imports System.Math

Partial Module ModuloBombas
    ''' <summary>
    ''' Tries every variant of the BF21S family in a fixed order, one point at a time, and returns
    ''' at the first point for which Calcular leaves EncBomb True. It runs at most 20 variants times
    ''' 22 points, which is 440 calls to Calcular. The sub never sets EncBomb True itself; only
    ''' Calcular can end the walk early.
    ''' </summary>
    Public Sub BF21SCaudAlt()
        ' The flag is cleared before the first call. Otherwise a True left over from an earlier
        ' search would pass the first check and end this walk after one point, unless Calcular
        ' clears it itself.
        EncBomb = False
        ' X1 and Y1 start at 0 on every call, and nothing later in this sub assigns them again.
        X1 = 0
        ' X1 and Y1 are written only here in this sub. If either holds another value when the sub
        ' returns, that value was set during one of the Calcular calls. The order of these opening
        ' assignments does not matter, because no Calcular call comes between them.
        Y1 = 0
        ' The family name is set once and stays the same for all twenty variants. Only BombaTipo
        ' changes between blocks.
        BombaFamilia = "BF21S"
        ' BombaTipo must be assigned before a block's first point. If the assignment is moved
        ' below it, that point is passed to Calcular under the previous variant's name.
        BombaTipo = "BF21S2"
        ' Every block uses the same grid: X from 0 to 21000 in steps of 1000, which gives 22
        ' points. Within a block the points run from lowest X to highest, so the lowest matching X
        ' in the first matching variant wins.
        X = 0
        ' At X = 0 the value climbs from variant to variant, from 19.55 here to 400.33 in BF21S41.
        ' Because of this, the variants are tried from the lowest Y at X = 0 to the highest.
        Y = 19.55
        ' Calcular takes no arguments. Between calls from this sub, only X, Y and BombaTipo
        ' change.
        Calcular()
        ' The check must follow every call. A point added without its own Calcular and check is
        ' overwritten by the next assignment and never tested. A point added without the check
        ' lets a match be overwritten by the following points.
        If EncBomb = True Then Exit Sub
        ' Exit Sub leaves BombaTipo, X and Y exactly as they were for the matching point. No later
        ' assignment runs, so the caller can read the matched variant and point from them.
        X = 1000
        ' In BF21S2, Y drops at every step, from 19.55 at X = 0 down to 6.97 at X = 21000.
        Y = 19.26
        ' This is call 2 of at most 440. The BF21S2 steps are uneven. This one drops 0.29, the
        ' step from X = 5000 to X = 6000 drops only 0.10, and the last step drops 1.81.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 18.93
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 18.55
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 18.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 18.08
        ' From X = 4000 to X = 6000 the value falls only 0.24 in total (18.22, 18.08, 17.98). That
        ' is the flattest two-step stretch of this block, but each of these X values still gets
        ' its own call and check.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 17.98
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 17.81
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 17.57
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 17.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 17.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 16.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        ' This point is call 13. A match here skips the remaining 9 points of BF21S2 and all 418
        ' calls of the later variants. The literal 16 has no decimal part and is assigned to Y
        ' just like the fractional values around it.
        Y = 16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 15.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 14.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 13.71
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 12.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 11.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 10.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 10.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        ' The drop from 10.07 to 8.78 is 1.29. That is larger than any earlier step in this block,
        ' where the next largest is 1.17, from 13.71 to 12.54 between X = 15000 and X = 16000.
        Y = 8.78
        Calcular()
        If EncBomb = True Then Exit Sub
        ' The last point of each block is X = 21000. This sub never gives Calcular an X above
        ' 21000.
        X = 21000
        ' 6.97 is the smallest Y that any call in this sub receives. Every later variant ends its
        ' block higher, starting with BF21S3 at 9.78, and all their earlier points lie above their
        ' end values.
        Y = 6.97
        ' If this last point does not match, control falls through to the next variant. It starts
        ' again at X = 0, with no reset of EncBomb or X1 and Y1.
        Calcular()
        ' A True here means a match on call 22, the last point of the first variant. If it stays
        ' False, the next statement switches BombaTipo before the next call. Calls 23 to 44
        ' therefore all run under "BF21S3".
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------
        BombaTipo = "BF21S3"
        ' BF21S3 starts over at X = 0 with a higher value, 29.22, and ends at 9.78 for X = 21000,
        ' a drop of 19.44 over the block.
        X = 0
        ' This is call 23. The start value 29.22 is 9.67 above BF21S2's start. The ranges of the
        ' two variants overlap: BF21S3 drops below 19.55 between X = 15000 (20.1) and X = 16000
        ' (18.77). So values near this block's end repeat the range that BF21S2 covered near its
        ' start, but paired with other X values.
        Y = 29.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 27.96
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 27.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 26.83
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        ' From X = 3000 to X = 5000 the value falls only 0.07 (26.83, 26.8, 26.76). Three
        ' consecutive calls therefore receive nearly the same Y, with X values 2000 apart. The
        ' literal 26.8 is the same number as 26.80.
        Y = 26.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 26.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 26.53
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 26.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 25.84
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 25.53
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 25.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 24.44
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 23.55
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 22.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 21.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 20.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 18.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 17.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 15.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 13.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 11.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last step of BF21S3 drops 1.97, slightly less than the 2.16 drop just before it.
        ' Unlike in BF21S2, the largest step of this block is not its final one.
        Y = 9.78
        Calcular()
        ' A True here is a match on call 44. If it stays False, the walk continues with 44 calls
        ' done and at most 396 left.
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------
        BombaTipo = "BF21S5"
        ' BF21S5 runs from 47.31 at X = 0 to 14.73 at X = 21000. A match here is only reached
        ' after all 44 points of BF21S2 and BF21S3 have failed.
        X = 0
        ' Call 45 is the first point of BF21S5. The variant numbers in BombaTipo are not
        ' consecutive: after BF21S3 comes BF21S5. The start value 47.31 is 18.09 above BF21S3's
        ' start, about twice the 9.67 gap between the first two variants.
        Y = 47.31
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 45.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 44.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 43.05
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 42.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        ' Only 0.17 below the previous point. The steps around X = 5000 are 0.43, 0.17 and 0.28,
        ' so this part of BF21S5 is nearly flat. Larger drops of about 1.6 to 3.2 follow from X =
        ' 8000 onward.
        Y = 42.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 42.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 41.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 40.98
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 40.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 39.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 38.39
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 37.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 35.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 33.68
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 31.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 29.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 27.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 24.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 21.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 17.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last two steps of BF21S5 are almost equal, 3.15 and then 3.18. A match at this point
        ' is call 66, after which no point of BF21S6 or any later variant is passed to Calcular.
        Y = 14.73
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------
        BombaTipo = "BF21S6"
        ' BF21S6 runs from 57.17 at X = 0 to 18.64 at X = 21000.
        X = 0
        ' This is call 67. The value 57.17 appears again as the point at X = 13000 of BF21S8 (call
        ' 102). Each time it comes with a different X and BombaTipo, so the two calls are not
        ' repeats of each other.
        Y = 57.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 55.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 53.83
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 52.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 51.79
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        ' The steps around X = 5000 are 0.41, 0.26 and 0.42 (51.79, 51.38, 51.12, 50.7). This is
        ' the same flat middle stretch that the earlier variants show, here at a higher level.
        Y = 51.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 51.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 50.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 49.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 48.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 48.09
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 46.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 45.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 42.88
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 40.52
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 37.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 35.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 32.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 29.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 25.79
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 22.27
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last step drops 3.63, from 22.27 to 18.64. A match here is call 88. Without one, 88
        ' calls are done and the five variants below BF21S8 have all failed.
        Y = 18.64
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------
        BombaTipo = "BF21S8"
        ' BF21S8 runs from 76.22 at X = 0 to 24.85 at X = 21000.
        X = 0
        ' This is call 89. The start value 76.22 is 19.05 above BF21S6's start, while the end
        ' values differ by only 6.21 (24.85 against 18.64). Variants therefore lie closer together
        ' at high X than at X = 0.
        Y = 76.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 73.83
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 71.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 70.08
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 69.05
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 68.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 68.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 67.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 66.55
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 65.32
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 64.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 62.55
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 60.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        ' 57.17 is the same Y that BF21S6 used at X = 0 (call 67). Here it is call 102, paired
        ' with X = 13000 and BombaTipo "BF21S8", so whatever Calcular reads from X and BombaTipo
        ' differs from that first call.
        Y = 57.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 54.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 50.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 46.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 42.93
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 38.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 34.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 29.69
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The final step of BF21S8 drops 4.84, from 29.69 to 24.85, the largest drop in this
        ' block. The opening step from 76.22 to 73.83 drops only 2.39.
        Y = 24.85
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------
        BombaTipo = "BF21S10"
        ' BF21S10 runs from 95.93 at X = 0 to 32.81 at X = 21000.
        X = 0
        ' This is call 111, the first of BF21S10. Its start value 95.93 is 19.71 above BF21S8's
        ' start.
        Y = 95.93
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 92.32
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 89.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 88.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 87.41
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        ' From X = 4000 to X = 7000 the drops are 0.53, 0.52 and 0.51. Four consecutive calls
        ' therefore receive values about half a unit apart, between 87.41 and 85.85.
        Y = 86.88
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 86.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 85.85
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 85.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 83.68
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 81.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 78.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 75.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 72.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 69.34
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 65.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 61.43
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 56.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 51.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        ' The drops here widen step by step: 5.46, 5.91, 6.19 and then 6.22 on the last step.
        ' Together these four steps account for 23.78 of the block's total drop of 63.12.
        Y = 45.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 39.03
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        Y = 32.81
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------
        BombaTipo = "BF21S12"
        ' BF21S12 runs from 115.12 at X = 0 to 39.37 at X = 21000.
        X = 0
        ' This is call 133. The start value 115.12 is 19.19 above BF21S10's start. The end value
        ' 39.37 is 6.56 above BF21S10's end.
        Y = 115.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 110.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 107.64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 105.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 104.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        ' The steps from X = 4000 to X = 7000 are 0.64, 0.62 and 0.61. That is a near-constant
        ' rate through this stretch, the same shape as the 0.53, 0.52 and 0.51 of BF21S10.
        Y = 104.25
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 103.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 103.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 102.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 100.42
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 97.96
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 94.64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 90.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 87.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 83.21
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 78.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 73.71
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 67.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 61.35
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 54.26
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 46.84
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last step drops 7.47, from 46.84 to 39.37. A match here is call 154. If it fails,
        ' 154 calls are done and 286 at most remain.
        Y = 39.37
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------------
        BombaTipo = "BF21S14"
        ' BF21S14 runs from 137.37 at X = 0 to 47.01 at X = 21000.
        X = 0
        ' This is call 155, the first of BF21S14. Its start value 137.37 is 22.25 above BF21S12's
        ' start, a wider gap than the 19.19 gap just before it.
        Y = 137.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 133.03
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 129.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 125.82
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 123.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        ' 122.05 lies 1.44 below the previous point. The next two steps shrink to 0.89 and 0.86
        ' before the drops grow again from X = 8000 on.
        Y = 122.05
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 121.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 120.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 119.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 117.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 115.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 112.04
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 108.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 103.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 98.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 93.35
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 87.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 80.41
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 72.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 64.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 56.32
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The final step drops 9.31, from 56.32 to 47.01. This block falls 90.36 in total, from
        ' 137.37 to 47.01.
        Y = 47.01
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------
        BombaTipo = "BF21S16"
        ' BF21S16 runs from 156.99 at X = 0 to 53.73 at X = 21000.
        X = 0
        ' This is call 177. The start value 156.99 is 19.62 above BF21S14's start.
        Y = 156.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 152.03
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 147.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 143.79
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 141.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 139.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 138.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 137.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 136.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 134.35
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 131.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 128.04
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 123.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 118.28
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 112.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 106.68
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 99.94
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 91.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 83.04
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        ' The literal 74 has no decimal part and is assigned to Y like the other values. This
        ' point is call 196. It sits between drops of 9.04 (83.04 to 74) and 9.64 (74 to 64.36).
        Y = 74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 64.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last step drops 10.63, the largest in BF21S16. The block falls 103.26 in total. A
        ' failed match here ends the ninth variant, after 198 calls.
        Y = 53.73
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------
        BombaTipo = "BF21S18"
        ' BF21S18 runs from 180.73 at X = 0 to 61.59 at X = 21000.
        X = 0
        ' This is call 199. The start value 180.73 is 23.74 above BF21S16's start, the largest gap
        ' between neighbouring variants up to this point.
        Y = 180.73
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 175.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 170.68
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 166.48
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 163.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 161.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        ' The drops from X = 5000 to X = 7000 are 1.51 and then 1.35. The flat middle stretch is
        ' now over a unit per step, compared with about 0.1 to 0.4 in BF21S2.
        Y = 159.69
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 158.34
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 156.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 154.35
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 151.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 147.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 142.52
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 136.79
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 130.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 122.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 114.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 104.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 94.82
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 84.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 73.01
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last step drops 11.42, from 73.01 to 61.59. A match here is call 220, exactly half
        ' of the 440 possible calls.
        Y = 61.59
        Calcular()
        If EncBomb = True Then Exit Sub
        '--------------------------------------------------
        BombaTipo = "BF21S20"
        ' BF21S20 runs from 200.81 at X = 0 to 68.43 at X = 21000.
        X = 0
        ' This is call 221, the first call of the second half of the walk. The start value 200.81
        ' is 20.08 above BF21S18's start.
        Y = 200.81
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 194.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 189.64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 184.98
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 181.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 179.11
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 177.43
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 175.93
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        ' The literal 174 has no decimal part. This point is call 229. The drops around it are
        ' 1.93 (175.93 to 174) and 2.5 (174 to 171.5).
        Y = 174
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 171.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 168.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 163.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 158.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 151.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 144.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 136.25
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 126.86
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 116.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 105.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 93.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 81.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The final step drops 12.69, from 81.12 to 68.43. A match here is call 242. Otherwise 198
        ' calls at most remain for the last nine variants.
        Y = 68.43
        Calcular()
        If EncBomb = True Then Exit Sub
        '--------------------------------------------------
        BombaTipo = "BF21S22"
        ' BF21S22 runs from 218.05 at X = 0 to 73.07 at X = 21000.
        X = 0
        ' This is call 243. The start value 218.05 is 17.24 above BF21S20's start. This gap is
        ' smaller than the ones just before it, but the rising order at X = 0 still holds.
        Y = 218.05
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 212.83
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 208.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        ' The literal 204 has no decimal part. The opening drops of BF21S22 are large, 5.22, 4.69,
        ' 4.14 and 3.47. This variant has no stretch as flat as the earlier ones.
        Y = 204
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 200.53
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 197.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 194.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 191.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        ' The drop into 188.97 is 2.41, the smallest step of this block. The next step is larger
        ' again, 2.54 to 186.43, so the drops shrink until X = 8000 and then grow.
        Y = 188.97
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 186.43
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 183.32
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 178.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 172.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 165.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 157.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 147.79
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 137.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 126.85
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 115.26
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 102.52
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 88.28
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        Y = 73.07
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------------------------
        BombaTipo = "BF21S24"
        ' BF21S24 runs from 237.87 at X = 0 to 79.71 at X = 21000.
        X = 0
        ' This is call 265. 237.87 is 19.82 above BF21S22's start. At X = 4000 this variant gives
        ' 218.76, only 0.71 above BF21S22's value at X = 0.
        Y = 237.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 232.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 227.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 222.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 218.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 215.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 211.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 208.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        ' The drop to 206.15 is 2.63, the smallest step in BF21S24. The step after it is larger
        ' again, 2.77, to 203.38.
        Y = 206.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 203.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 199.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 194.83
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 188.34
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 180.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 171.44
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 161.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 150.16
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 138.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 125.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 111.84
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 96.31
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last two drops are 15.53 (111.84 to 96.31) and 16.6 (96.31 to 79.71). A match here
        ' is call 286.
        Y = 79.71
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------------------------
        BombaTipo = "BF21S26"
        ' BF21S26 runs from 251.31 at X = 0 to 87.41 at X = 21000.
        X = 0
        ' This is call 287. The start value 251.31 is only 13.44 above BF21S24's start. That is
        ' the smallest gap at X = 0 since BF21S6 followed BF21S5 with 9.86.
        Y = 251.31
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 245.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 240.83
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 236.05
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 231.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 228.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 226.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        ' The drops here are 2.06 (228.72 to 226.66) and then 1.53 to 225.13. The step after that
        ' is 1.58, so the smallest step of this block falls between X = 6000 and X = 7000.
        Y = 225.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 223.55
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 220.97
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 216.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 210.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 202.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 195.03
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 186.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 177.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 166
        ' The literal 166 has no decimal part. This point is call 303. The drop to it is 11.49,
        ' and the next drop is 13.56, to 152.44.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 152.44
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 137.35
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 121.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 104.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The final step of BF21S26 drops 17.1, from 104.51 to 87.41. If this fails, 308 calls are
        ' done.
        Y = 87.41
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------------------------
        BombaTipo = "BF21S28"
        ' BF21S28 runs from 270.64 at X = 0 to 94.13 at X = 21000.
        X = 0
        ' This is call 309. The start value 270.64 is 19.33 above BF21S26's start.
        Y = 270.64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 264.82
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 259.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 254.21
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 249.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 246.31
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 244.09
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        ' The drops around this point are 1.64 (244.09 to 242.45) and 1.7 (242.45 to 240.75). This
        ' is the flattest part of BF21S28, and it sits one point later than in BF21S26.
        Y = 242.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 240.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 237.97
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 233.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 226.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 218.52
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 210.03
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 201.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 191.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 178.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 164.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 147.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 130.71
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 112.55
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last step drops 18.42, from 112.55 to 94.13. A match here is call 330. It is the
        ' last point before the largest jump in start value between neighbouring variants.
        Y = 94.13
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------------------------
        BombaTipo = "BF21S31"
        ' BF21S31 runs from 304.59 at X = 0 to 112.22 at X = 21000.
        X = 0
        ' This is call 331. The start value 304.59 is 33.95 above BF21S28's start, the largest gap
        ' between neighbouring variants in this sub. Between BF21S28 and BF21S31 there are no
        ' other variants.
        Y = 304.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 297.38
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 290.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 284.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 279.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 276.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 273.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        ' The drops are 2.35 into 270.72 and then 2.54 to 268.18. The steps keep growing from X =
        ' 7000 onward.
        Y = 270.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 268.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 264.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 259.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 252.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 243.85
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 232.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 221.08
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 209.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 196.41
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 181.95
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 166.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 148.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 130.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last step drops 17.98, less than the 18.67 drop before it (148.87 to 130.2). As in
        ' BF21S3, the largest step of this block is not its final one.
        Y = 112.22
        Calcular()
        If EncBomb = True Then Exit Sub
        '-------------------------------------------------------------------
        BombaTipo = "BF21S33"
        ' BF21S33 runs from 325.47 at X = 0 to 122.88 at X = 21000.
        X = 0
        ' This is call 353. The start value 325.47 is 20.88 above BF21S31's start.
        Y = 325.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 317.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 308.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 300.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 294.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 290.84
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 288.11
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 285.53
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 282.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 278.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 273.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 266.68
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 258.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 248.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 235.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 221.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 207.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 193.57
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 177.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        ' The literal 160 has no decimal part. This point is call 372. The drops around it are
        ' 17.74 (177.74 to 160) and 18.53 (160 to 141.47).
        Y = 160
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 141.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last step drops 18.59. The end value 122.88 is only 1.45 below BF21S35's end value
        ' of 124.33, although the two starts differ by 24.31.
        Y = 122.88
        Calcular()
        If EncBomb = True Then Exit Sub
        '--------------------------------------------------------------------
        BombaTipo = "BF21S35"
        ' BF21S35 runs from 349.78 at X = 0 to 124.33 at X = 21000.
        X = 0
        ' This is call 375. The start value 349.78 is 24.31 above BF21S33's start, but the end
        ' values of the two variants are only 1.45 apart. Their curves therefore come close
        ' together toward X = 21000.
        Y = 349.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 342.05
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 334.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        ' 326.96 is passed again later as BF21S41's point at X = 11000 (call 430). Here it is call
        ' 378, with X = 3000 and BombaTipo "BF21S35".
        Y = 326.96
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 320.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 315.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 312.21
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 309.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 306.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        ' 302.02 is passed again later as BF21S41's point at X = 13000 (call 432). Here it is call
        ' 384, with X = 9000 and BombaTipo "BF21S35".
        Y = 302.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 296.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 288.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 279.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 268.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 255.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 241.24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 225.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 208.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 190.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 170.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 148.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last step drops 24.34, from 148.67 to 124.33. This block falls 225.45 in total.
        Y = 124.33
        Calcular()
        If EncBomb = True Then Exit Sub
        '----------------------------------------------------------------
        BombaTipo = "BF21S37"
        ' BF21S37 runs from 369.77 at X = 0 to 131.43 at X = 21000.
        X = 0
        ' This is call 397. The start value 369.77 is 19.99 above BF21S35's start.
        Y = 369.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 361.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 353.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 345.64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 338.98
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 333.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        ' The drops around X = 6000 are 3.69 (333.74 to 330.05) and then 3.04 to 327.01. This is
        ' the flattest part of BF21S37.
        Y = 330.05
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 327.01
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 323.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 319.28
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 313.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        Y = 305.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 295.32
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        Y = 283.34
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 269.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 255.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 238.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 219.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 201.05
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 180.25
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        Y = 157.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        ' The last step drops 25.74, from 157.17 to 131.43. A match here is call 418. If it fails,
        ' only the 22 points of BF21S41 remain.
        Y = 131.43
        Calcular()
        If EncBomb = True Then Exit Sub
        '-----------------------------------------------------------------------
        BombaTipo = "BF21S41"
        ' BF21S41 is the last variant tried. It runs from 400.33 at X = 0 to 138.6 at X = 21000. A
        ' variant added after it must follow the same pattern of assignments, call and check, or
        ' it is never reached.
        X = 0
        ' This is call 419. The start value 400.33 is 30.56 above BF21S37's start, the
        ' second-largest gap between neighbouring variants after the 33.95 before BF21S31.
        Y = 400.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        ' The first step of BF21S41 drops 10.83, from 400.33 to 389.5. That is larger than
        ' BF21S37's first step of 8.17, and the second step still drops 8.89.
        Y = 389.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 380.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 371.68
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 364.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 359.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 355.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000
        Y = 352.58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000
        Y = 348.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000
        Y = 343.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000
        Y = 336.24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000
        ' 326.96 is the same Y as BF21S35's point at X = 3000 (call 378). Here it is call 430, so
        ' the earlier call with that Y and other X and BombaTipo has already been tried.
        Y = 326.96
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000
        Y = 315.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000
        ' 302.02 is the same Y as BF21S35's point at X = 9000 (call 384). Here it is call 432.
        Y = 302.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000
        Y = 286.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000
        Y = 269.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000
        Y = 250.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000
        Y = 231.35
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000
        Y = 211.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000
        Y = 190.52
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000
        ' The drop to 165.89 is 24.63. The next and final step drops 27.29, the largest drop
        ' between neighbouring points anywhere in this sub.
        Y = 165.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 21000
        Y = 138.6
        ' This is call 440, the last. Reaching it means all 439 earlier calls left EncBomb False.
        Calcular()
        ' The sub ends after this check either way. If nothing matched, it leaves BombaTipo as
        ' "BF21S41", X as 21000, Y as 138.6 and EncBomb False. A caller must therefore test
        ' EncBomb, because BombaTipo alone looks the same as a match on the last point.
        If EncBomb = True Then Exit Sub
    End Sub
End Module
