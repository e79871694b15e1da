' Loads a fixed table of (Qpont, Hpont) pairs into dt and sets Z and R, choosing the data by the
' Vert and Subm flags and the BombaFamilia name. After clearing dt, the routine runs a Vert block
' and then a separate Subm block; each is an If/ElseIf chain over family names that appends rows
' in ascending Qpont order. It takes no arguments and returns nothing: its whole result is left in
' dt, Z and R, which live outside the routine. Callers must therefore set Vert, Subm and
' BombaFamilia first and read dt, Z and R afterwards.
Partial Module ModuloBombas
    ''' <summary>
    ''' In every family's table, Qpont and Hpont both strictly increase from row to row. The first
    ''' row therefore holds the smallest pair and row Count - 1 the largest. Where a Qpont step is
    ''' uneven, the points sit closer together in that part of the curve.
    ''' </summary>
    Sub PontosAltura1Andar()
        ' Clearing first keeps rows from an earlier call out of this call's result. If no branch
        ' below matches, dt is left empty, while Z and R keep whatever values they held before the
        ' call.
        dt.Rows.Clear()
        ' The Vert block and the Subm block at 138 are two independent If statements, not an
        ' If/Else, so both flags are tested on every call. Every family in this block spans Qpont
        ' 15 to 190.
        If Vert = True Then

            ' BF6V gives 12 rows. The first Qpont gap is 29.1667 (175/6); after that the step is
            ' 14.5833 (175/12), for example 44.1667 + 14.5833 = 58.75. Ten such steps from 44.1667
            ' land exactly on 190.
            If BombaFamilia = "BF6V" Then
                Z = 29
                ' Z and R are assigned as constants for each family, independent of the rows that
                ' follow; the Subm block has its own assignments.
                R = 40

                '[Qpont, Hpont]
                dt.Rows.Add()
                ' Rows.Add() appends an empty row, and Rows.Count - 1 then addresses that new row
                ' so its two columns can be filled. The add must come first: otherwise the index
                ' points at the previous row, or at -1 when dt is empty. Nothing here creates the
                ' Qpont and Hpont columns, so dt must already have them.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 15
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 39.46666666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 44.16666666666667
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 44.13333333333334
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 58.75
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 46.8
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 73.33333333333334
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 49.93333333333334
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 87.91666666666667
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 53.46666666666667
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 102.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 56.666666666666664
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 117.08333333333334
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 60.4
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 131.66666666666669
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 64.53333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 146.25
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 69.46666666666667
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 160.83333333333334
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 75.06666666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 175.41666666666669
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 81.33333333333333
                dt.Rows.Add()
                ' Every Vert table ends its Qpont range at exactly 190.0.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 190.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 87.6

            ElseIf BombaFamilia = "BF9V" Then
                ' BF9V gives 10 evenly spaced rows with a step of (190 - 15) / 9 = 19.444, so 15 +
                ' 19.444 = 34.444. Over that range Hpont climbs from 49.5 to 87.55.
                Z = 25
                R = 46
                '[Qpont, Hpont]
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 15
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 49.5
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 34.44444444444444
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 52.15
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 53.888888888888886
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 55.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 73.33333333333333
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 57.5
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 92.77777777777777
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 60.050000000000004
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 112.22222222222221
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 63.800000000000004
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 131.66666666666666
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 68.4
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 151.1111111111111
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 74.25
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.55555555555554
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 80.9
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 190.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 87.55

            ElseIf BombaFamilia = "BF14V" Then
                ' BF14V is the longest Vert table: 15 rows on a uniform step of (190 - 15) / 14 =
                ' 12.5. Hpont rises by 1.65 to 1.7 per step up to Qpont 115, then by 2.5 per step
                ' to 152.5, then by 3.35 and 5 to reach 78.85.
                Z = 25
                R = 42
                '[Qpont, Hpont]
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 15
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 44.65
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 27.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 46.35
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 40.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 48.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 52.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 49.65
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 65.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 51.35
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 77.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 53.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 90.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 54.65
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 102.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 56.35
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 115.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 58.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 127.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 60.5
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 63.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 152.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 65.5
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 165.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 68.85
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 177.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 73.85
                dt.Rows.Add()
                ' The last BF14V row matches the other Vert tables' end point of Qpont 190.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 190.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 78.85

            End If

        End If

        ' No Vert family name equals any Subm name, and BombaFamilia holds a single value, so at
        ' most one branch in the whole routine adds rows. Even with Vert and Subm both true, dt
        ' receives at most one table. Every family in this block spans Qpont 20 to 170.
        If Subm = True Then

            ' BF1.5S gives 6 rows on a uniform step of 30 (150 / 5). The Hpont gaps are about 8.6,
            ' 8.3, 8.1, 9.9 and 13.5, so the curve steepens toward the end.
            If BombaFamilia = "BF1.5S" Then
                Z = 30
                R = 66
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 66.08333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 50.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 74.69666666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 80.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 82.9775
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 110.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 91.05250000000001
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 100.91666666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 114.375
            ElseIf BombaFamilia = "BF2.8S" Then
                ' BF2.8S uses a step of 225/7 = 32.142857 (20 + 32.142857 = 52.142857) for four
                ' steps, reaching 148.571. The last point is held at 170, so the final gap is only
                ' 21.43.
                Z = 30
                R = 64
                '[Qpont, Hpont]
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 62.91666666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 52.142857142857146
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 73.05
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 84.28571428571429
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 82.72416666666668
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 116.42857142857144
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 93.475
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 148.57142857142858
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 108.75416666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 122.46583333333334
            ElseIf BombaFamilia = "BF4S" Then
                ' BF4S shares Z and R (30 and 64) with BF2.8S but has its own table: 5 rows on a
                ' uniform 37.5 step (150 / 4).
                Z = 30
                R = 64
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 65.89785714285715
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 57.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 73.59285714285714
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 84.17857142857143
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 132.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 99.54142857142858
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 121.77142857142857
            ElseIf BombaFamilia = "BF5.5S" Then
                ' BF5.5S steps by 300/11 = 27.2727 from 20 to 156.36, then takes a short final gap
                ' of 13.64 to reach 170. Its Z of 40 is shared by BF10S, BF13S and BF20S.
                Z = 40
                R = 62
                '[Qpont, Hpont]
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 61.10714285714286
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 47.27272727272727
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 66.64428571428572
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 74.54545454545455
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 73.85071428571429
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 101.81818181818181
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 82.14285714285714
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 129.0909090909091
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 94.22142857142856
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 156.36363636363637
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 111.21285714285713
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 122.85714285714286

            ElseIf BombaFamilia = "BF10S" Then
                ' BF10S uses the same 30-step grid as BF1.5S (20, 50, 80, 110, 140, 170). Its
                ' Hpont differs, and the final gap, from 102.5 to 134.64, is the widest in the
                ' table.
                Z = 40
                R = 60
                '[Qpont, Hpont]
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 56.58333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 50.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 65.45
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 80.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 76.69166666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 110.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 85.39999999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 102.5
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 134.64166666666665

            ElseIf BombaFamilia = "BF13S" Then
                ' BF13S steps by 300/13 = 23.0769 for six steps to 158.46, then by 11.54 to reach
                ' 170. It has the same Z and R (40 and 67) as BF20S, so only dt tells the two
                ' apart.
                Z = 40
                R = 67
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 63.821428571428584
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 43.07692307692308
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 70.87857142857143
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 66.15384615384616
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 77.52857142857142
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 89.23076923076923
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 83.77142857142857
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 112.3076923076923
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 91.2357142857143
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 135.3846153846154
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 102.5
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 158.46153846153845
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 118.78571428571429
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 128.96428571428572
            ElseIf BombaFamilia = "BF20S" Then
                ' BF20S is a third family on the 30-step grid; its Hpont runs from 66.54 to
                ' 121.91.
                Z = 40
                R = 67
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 66.53571428571428
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 50.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 71.69285714285715
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 80.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 78.75
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 110.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 89.19999999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 103.85714285714286
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 121.90714285714286
            ElseIf BombaFamilia = "BF21S" Then
                ' BF21S steps by 200/7 = 28.571 from 20 to 162.857, then takes a final gap of only
                ' 7.14 to reach 170, giving 7 rows.
                Z = 43
                R = 60
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 57.375
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 48.57142857142857
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 64.88
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 77.14285714285714
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 68.3
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 105.71428571428572
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 75.425
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 134.28571428571428
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 90.625
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 162.85714285714286
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 112.85499999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 119.03
            ElseIf BombaFamilia = "BF35S" Then
                ' BF35S steps by 150/7 = 21.4286, and seven uniform steps land exactly on 170 (20
                ' + 7 × 21.4286 = 170), giving 8 rows with no shortened last gap.
                Z = 43
                R = 61
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 55.633333333333326
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 41.42857142857143
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 62.125
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 62.857142857142854
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 72.25833333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 84.28571428571428
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 79.69999999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 105.71428571428571
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 88.48750000000001
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 127.14285714285714
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 97.35416666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 148.57142857142856
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 108.04166666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 122.29166666666666
            ElseIf BombaFamilia = "BF60S" Then
                ' BF60S uses a uniform 25 step (150 / 6), giving 7 rows from 20 to 170.
                Z = 43
                R = 67
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 65.95666666666668
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 45.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 70.89666666666668
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 70.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 76.40666666666668
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 83.37333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 120.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 94.14
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 145.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 109.91
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 128.84666666666666
            ElseIf BombaFamilia = "BF80S" Then
                ' BF80S is spaced unevenly. The first gap is 37.5. Steps of 18.75 then run to
                ' 113.75, steps of 9.375 run to 151.25, and a final step of 18.75 reaches 170. The
                ' middle section therefore has the densest points.
                Z = 50
                R = 57
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 56.900000000000006
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 57.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 60.32000000000001
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 76.25
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 69.56666666666668
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 78.11666666666667
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 113.75
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 86.03333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 123.125
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 90.46666666666667
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 132.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 94.9
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 141.875
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 101.48666666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 151.25
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 109.15
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 124.98333333333333
            ElseIf BombaFamilia = "BF120S" Then
                ' BF120S uses 25-unit steps up to 120, then 12.5 to 132.5, then 6.25 twice to 145,
                ' then 12.5 twice to reach 170, giving 10 rows. Its Z of 50 matches BF80S, while
                ' its R of 56 does not.
                Z = 50
                R = 56
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 54.85749999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 45.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 61.269999999999996
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 70.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 70.77
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 78.3225
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 120.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 83.595
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 132.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 86.20750000000001
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 138.75
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 88.535
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 145.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 92.05000000000001
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 157.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 99.65
                dt.Rows.Add()
                ' The 170 row closes the last Subm table. When BombaFamilia names no family in
                ' either block, dt stays empty from the clear at the top.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 109.15

            End If

        End If

    End Sub

End Module
