Partial Module ModuloBombas
    ''' <summary>
    ''' Rebuilds dt with the flow/head points of the family named by BombaFamilia and sets Z and R
    ''' for that family. A name that matches none of the literals below leaves dt empty and leaves Z
    ''' and R at whatever they held before. Each family's points run in increasing Qpont. Hpont
    ''' falls to a lowest value and then rises again, so one Hpont can occur at two Qpont values.
    ''' </summary>
    Sub PontosRend1Andar()
        ' Clearing first stops points from a previously selected family from mixing into this
        ' curve. It is also why dt ends up empty when no branch matches.
        dt.Rows.Clear()
        ' Vert and Subm are tested separately, not as If/Else, so both blocks run when both are
        ' True. Vertical names end in V and submersible names in S, so at most one family still
        ' adds rows.
        If Vert = True Then
            ' The vertical chain checks three names in turn, BF6V, BF9V and BF14V. Because the
            ' literals are distinct, at most one branch runs, and the order of the ElseIf tests
            ' does not change the result.
            If BombaFamilia = "BF6V" Then
                ' Z and R are set before any row is written. If a row write throws, for example on
                ' a missing column, Z and R already hold this family's values while dt holds only
                ' the rows added so far.
                Z = 30
                ' All three vertical families share Z = 30 and differ only in R: 161 here, 162 for
                ' BF9V and 159 for BF14V.
                R = 161

                ' Each point adds a row and then writes to index Rows.Count - 1, which is only the
                ' new row because Add comes first. dt must have "Qpont" and "Hpont" columns, or
                ' the write throws. Every vertical curve starts at (15, 187) and ends at Qpont
                ' 190.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 15
                ' The head of 187 at the left end is the highest in this curve. Even the
                ' right-hand end, 168.03, stays below it.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 187


                ' BF6V steps by 175/12 ≈ 14.583 from 15 to 190, with the first step (29.583) not
                ' listed. So this point is 15 + 2 × 14.583 = 44.167.
                dt.Rows.Add()
                ' Leaving out 29.583 makes the first gap 44.167 − 15 = 29.167, twice the later
                ' gaps, so rows are not evenly spaced even within one family.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 44.16666666666667
                ' The head falls 24.94 over that first gap (187 to 162.06). After that, each
                ' 14.583 step changes the head by about 8 or less.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 162.05777777777777

                dt.Rows.Add()
                ' From here on, each Qpont is 15 + k × 175/12 for k = 3 to 12. For example, k = 5
                ' gives 15 + 72.917 = 87.917, the value two rows down.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 58.75
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 154.81333333333333

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 73.33333333333334
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 149.82666666666665

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 87.91666666666667
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 146.65333333333334

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 102.5
                ' The bottom is nearly flat: from 145.13 here to 145.07 at the next row is a drop
                ' of only 0.06.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 145.13333333333333

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 117.08333333333334
                ' Lowest head of BF6V, 145.07 at Qpont 117.08; the heads on either side are
                ' higher.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 145.07111111111112

                dt.Rows.Add()
                ' Past the lowest point, each rise is larger than the one before: 1.25, 3.48,
                ' 4.54, 5.67 and 8.02.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 131.66666666666669
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 146.32444444444445

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 146.25
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 149.8

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 160.83333333333334
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 154.34222222222223

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 175.41666666666669
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 160.01333333333332

                dt.Rows.Add()
                ' 190 is 15 + 12 × 14.583, the last grid step, which leaves BF6V with 12 rows.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 190.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 168.0311111111111

            ElseIf BombaFamilia = "BF9V" Then
                Z = 30
                ' R is one higher than BF6V's 161 and Z is unchanged, so only R separates these
                ' two families.
                R = 162

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 15
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 187


                ' BF9V steps by 175/9 ≈ 19.444, so this point is 15 + 19.444 = 34.444.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 34.44444444444444
                ' The first 19.444 step drops the head by 19.15, from 187 to 167.85.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 167.85

                dt.Rows.Add()
                ' 53.889 is 15 + 2 × 19.444. The regular grid continues through 15 + 5 × 19.444 =
                ' 112.222 before the extra point.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 53.888888888888886
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 156.69166666666666

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 73.33333333333333
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.00833333333333

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 92.77777777777777
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 145.275

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 112.22222222222221
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 141.70833333333334

                ' An extra point halfway between grid points: 112.222 + 9.722 = 121.944. It holds
                ' the lowest head of BF9V, 140.775.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 121.94444444444443
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 140.775

                dt.Rows.Add()
                ' 131.667 is 15 + 6 × 19.444, back on the grid. The rows on either side of the
                ' lowest point are therefore 9.722 apart, while the rest are 19.444 apart.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 131.66666666666666
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 141.20833333333334

                dt.Rows.Add()
                ' After the lowest point the heads climb by 0.43, 4.12, 6.81 and 9.74 over the
                ' last four rows.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 151.1111111111111
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 145.325


                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.55555555555554
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 152.13333333333333

                dt.Rows.Add()
                ' BF9V ends with 11 rows, one fewer than BF6V despite its extra point, because its
                ' grid step is wider.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 190.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 161.875

            ElseIf BombaFamilia = "BF14V" Then
                Z = 30
                ' At 159, BF14V has the lowest R of the three vertical families.
                R = 159

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 15
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 187

                ' BF14V steps by 175/14 = 12.5 from 15 to 190.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 27.5
                ' The first 12.5 step drops the head by 15.375, from 187 to 171.625.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 171.625

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 40.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 159.30833333333334

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 52.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 151.75833333333333

                dt.Rows.Add()
                ' On the falling side the drops shrink: 12.32, 7.55, 5.08, 2.83, 2.5, 1.79, 1.61
                ' and 1.15, then only 0.33 into the extra point.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 65.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 146.68333333333334

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 77.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 143.85833333333332

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 90.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 141.35833333333332

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 102.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 139.56666666666666

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 115.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 137.95833333333334

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 127.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 136.80833333333334

                ' An extra point halfway between 127.5 and 140, at the lowest head of BF14V,
                ' 136.48.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 133.75
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 136.48333333333335

                dt.Rows.Add()
                ' 140 is back on the 12.5 grid (15 + 10 × 12.5). Its head of 137.0 is only 0.52
                ' above the lowest point.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 137.0

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 152.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 138.28333333333333

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 165.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 140.86666666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 177.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 144.375

                dt.Rows.Add()
                ' BF14V ends with 16 rows, the most of any family here. Its right-end head of
                ' 149.88 is also the lowest of the three vertical curves.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 190.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 149.88333333333333
            End If
        End If
        ' When Subm is False the routine ends here. dt then holds a vertical curve, or stays empty
        ' if Vert was also False. Twelve submersible names follow, against three vertical ones.
        If Subm = True Then
            ' Every submersible curve starts at (20, 150) and ends at Qpont 170. BF1.5S uses
            ' uneven spacing: 30, 30, 20, 10, 10, 20, 30.
            If BombaFamilia = "BF1.5S" Then
                Z = 25
                ' R = 132 is the highest R among the submersible families. BF2.8S shares Z = 25.
                R = 132

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.0

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 50.0
                ' The drops per step are 28.76 and 21.65 over the 30-wide gaps, then 8.66 over 20,
                ' 2.23 over 10 and 0.58 over 10. The spacing narrows as the curve flattens.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 121.23558333333332

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 80.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 99.58983333333333

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 100.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 90.92741666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 110.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 88.69491666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 120.0
                ' This is the lowest head of BF1.5S, 88.12 at Qpont 120, with the 10-wide spacing
                ' from 100 to 120 around it. From here the head rises 3.77 and then 10.62.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 88.11858333333333

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 91.88375

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                ' BF1.5S ends with 8 rows.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 102.5

            ElseIf BombaFamilia = "BF2.8S" Then
                Z = 25
                ' Z matches BF1.5S, and R is 129 against 132.
                R = 129

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.0

                ' BF2.8S steps by 150/7 ≈ 21.429, so this point is 20 + 21.429 = 41.429.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 41.42857142857143
                ' The 150/7 spacing holds across all 8 rows with no extra point, and the first
                ' step drops the head by 29.21.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 120.7875

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 62.85714285714286
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 97.18633333333332

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 84.28571428571429
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 81.92141666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 105.71428571428572
                ' 105.714 is 20 + 4 × 21.429. Its head of 74.65 is only 1.09 above the family's
                ' lowest, 73.56 at the next row, 20 + 5 × 21.429 = 127.143.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 74.646

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 127.14285714285715
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 73.55508333333334

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 148.57142857142858
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 78.35733333333334

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                ' 170 is 20 + 7 × 21.429, so this grid lands exactly on the right end.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 92.05475

            ElseIf BombaFamilia = "BF4S" Then
                Z = 30
                ' Z = 30 with R = 130, one more than BF2.8S.
                R = 130

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.0

                ' BF4S has only 6 points, the fewest of any family, so readers of dt must use
                ' Rows.Count rather than a fixed count. It steps by 37.5 (20 to 95), then 125.94,
                ' 151.25 and 170.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 57.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 118.70428571428572

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 95.0
                ' After 95 the gaps shrink to 30.94, 25.31 and 18.75, so the uneven spacing crowds
                ' rows toward the right end.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 91.77857142857142

                ' Lowest head of BF4S, 79.86.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 125.9375
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 79.86285714285714

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 151.25
                ' From the lowest point the head rises 9.54 to this row, then 14.83 to the end.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 89.40357142857142

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 104.23035714285714

            ElseIf BombaFamilia = "BF5.5S" Then
                Z = 30
                ' Z matches BF4S, and R is 128 against 130.
                R = 128

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.0

                ' BF5.5S steps by 150/11 ≈ 13.636, with the first step not listed. So this point
                ' is 20 + 2 × 13.636 = 47.273.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 47.27272727272727
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 122.04285714285714

                dt.Rows.Add()
                ' 74.545 is 20 + 4 × 13.636. The rows keep a two-step stride through 101.818 (six
                ' steps) and then switch to single steps.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 74.54545454545455
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 98.7

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 101.81818181818181
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 80.24285714285715

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 115.45454545454545
                ' 115.455 is 20 + 7 × 13.636, the first single step.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 73.05

                ' 128.136 lies off the 13.636 grid and holds the lowest head of BF5.5S, 70.34.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 128.13636363636363
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 70.33571428571427

                dt.Rows.Add()
                ' 142.727 is 20 + 9 × 13.636. The off-grid 128.136 takes the place of 20 + 8 ×
                ' 13.636 = 129.091, sitting 12.68 after 115.455 and 14.59 before this row.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 142.72727272727275
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 74.0

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 156.36363636363637
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 83.63571428571429

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                ' 170 is 20 + 11 × 13.636, and BF5.5S ends with 9 rows.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 98.29285714285714

            ElseIf BombaFamilia = "BF10S" Then
                Z = 60
                ' R = 87 is shared with BF13S. Z = 60 is second only to BF13S's 69.
                R = 87

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.0

                ' BF10S steps by 30 up to 80, then by 15 up to 170.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 50.0
                ' The first step falls 44.47 over 30, about 1.48 per unit of Qpont, which is
                ' steeper than the opening segment of any other family here.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 105.53472222222223

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 80.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 83.96180555555556

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 77.76041666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 110.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 72.64361111111111

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 125.0
                ' Lowest head of BF10S, 69.80 at Qpont 125.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 69.80416666666666

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 72.41666666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 155.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 81.92986111111111

                dt.Rows.Add()
                ' The last rise is 30.48 over 15 (81.93 to 112.41), more than three times the
                ' previous step's 9.51. The right end of 112.41 is the highest end head among the
                ' submersible families.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 112.40902777777778

            ElseIf BombaFamilia = "BF13S" Then
                Z = 69
                ' Z = 69 is the largest Z in this routine. R = 87 matches BF10S.
                R = 87

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.0

                ' BF13S steps by 150/13 ≈ 11.538, with the first step not listed. So this point is
                ' 20 + 2 × 11.538 = 43.077.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 43.07692307692308
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 124.70285714285714

                dt.Rows.Add()
                ' 66.154 is 20 + 4 × 11.538 and 89.231 is 20 + 6 × 11.538. Single steps then
                ' follow through 112.308.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 66.15384615384616
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 103.88428571428571

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 89.23076923076923
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 82.76714285714286

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 100.76923076923077
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 72.88714285714285

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 112.3076923076923
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 66.37285714285714

                ' 121.631 lies off the 11.538 grid and holds the lowest head of BF13S, 64.83.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 121.63076923076923
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 64.82571428571428

                dt.Rows.Add()
                ' 135.385 is 20 + 10 × 11.538. The off-grid 121.631 stands in place of 20 + 9 ×
                ' 11.538 = 123.846.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 135.3846153846154
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 68.62571428571428

                dt.Rows.Add()
                ' 158.462 is 20 + 12 × 11.538, so this gap spans two steps, 23.08 wide, passing
                ' over 146.923.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 158.46153846153845
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 87.16428571428571

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                ' BF13S ends with 10 rows.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 99.73142857142858


            ElseIf BombaFamilia = "BF20S" Then
                Z = 51
                ' Z = 51 with R = 95.
                R = 95

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.0

                ' BF20S steps by 30 up to 110, then by 15 from 140.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 50.0
                ' The opening 30-wide step falls 40.58, from 150 to 109.42.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 109.42142857142858

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 80.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 81.6542857142857

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 110.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 68.97857142857143

                ' 128.525 lies off both grids and holds the lowest head of BF20S, 66.35.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 128.525
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 66.34571428571428

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 140.0
                ' 140 is 20 + 4 × 30. From the lowest point the head rises 1.41, 3.53 and 10.86
                ' over the last three rows, ending at 82.14, the lowest end head among the
                ' submersible families.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 67.75714285714285

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 155.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 71.28571428571428

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 82.14285714285714

            ElseIf BombaFamilia = "BF21S" Then
                Z = 43
                ' Z = 43 is shared with BF35S, while R is 121 against 112.
                R = 121

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.0

                ' BF21S steps by 200/7 ≈ 28.571, so this point is 20 + 28.571 = 48.571. The last
                ' point, 170, falls short of the next grid value (191.43).
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 48.57142857142857
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 127.485

                dt.Rows.Add()
                ' 77.143 is 20 + 2 × 28.571 and 105.714 is 20 + 3 × 28.571. The off-grid point
                ' that follows takes the place of 20 + 4 × 28.571 = 134.286.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 77.14285714285714
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 109.8245

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 105.71428571428572
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 95.09

                ' 129.743 lies off the grid and holds the lowest head of BF21S, 90.51.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 129.74285714285713
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 90.511

                dt.Rows.Add()
                ' 162.857 is 20 + 5 × 28.571, and its head is 8.30 above the lowest. The final gap
                ' to 170 is only 7.14.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 162.85714285714286
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 98.814

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                ' BF21S ends with 7 rows.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 102.04400000000001

            ElseIf BombaFamilia = "BF35S" Then
                Z = 43
                R = 112

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.0

                ' BF35S steps by 150/7 ≈ 21.429 up to 105.71, then adds 129.397, 148.57, 159.29
                ' (halfway to 170) and 170.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 41.42857142857143
                ' The first 21.429 step drops the head by 24.42.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 125.58500000000001

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 62.857142857142854
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 105.18375

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 84.28571428571428
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 90.0075

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 105.71428571428571
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 80.1275

                ' Lowest head of BF35S, 75.32.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 129.39714285714285
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 75.318125

                dt.Rows.Add()
                ' 148.571 is 20 + 6 × 21.429, so 129.397 stands in place of 20 + 5 × 21.429 =
                ' 127.143.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 148.57142857142856
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 79.094375

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 159.28571428571428
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 88.261875

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                ' BF35S ends with 9 rows.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 101.466875

            ElseIf BombaFamilia = "BF60S" Then
                Z = 34
                ' Z = 34 with R = 122.
                R = 122

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150

                ' BF60S steps by 25 up to 70, then by 12.5 up to 170.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 45.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 123.22266666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 70.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 97.712

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 82.5
                ' From 82.5 the spacing halves to 12.5 and stays there to the end.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 85.4

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 75.31733333333334

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 107.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 68.68

                ' Lowest head of BF60S, 66.35 at Qpont 120.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 120.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 66.34933333333333

                dt.Rows.Add()
                ' After the lowest point the head rises 3.20, 8.59, 13.08 and 16.59, so the right
                ' side climbs faster at each row.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 132.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 69.554

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 145.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 78.14200000000001

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 157.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 91.22666666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                ' BF60S ends with 11 rows.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 107.82000000000001

            ElseIf BombaFamilia = "BF80S" Then
                Z = 27
                ' Z = 27 with R = 123, the same R as BF120S.
                R = 123

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150

                ' BF80S spacing narrows from 37.5 to 18.75 to 9.375 between 20 and 151.25, then
                ' jumps 18.75 to 170.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 57.5
                ' This first step falls 53.2 over 37.5, the largest single head drop in the
                ' routine.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 96.80000000000001

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 76.25
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 77.8

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 65.76666666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 104.375
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 61.96666666666667

                ' Lowest head of BF80S, 59.23 at Qpont 113.75.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 113.75
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 59.23066666666668

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 123.125
                ' 59.84 here is only 0.61 above the lowest head at the previous row, so the bottom
                ' of this curve is nearly flat.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 59.83866666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 132.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 61.916

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 141.875
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 66.59000000000002

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 151.25
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 74.08866666666667

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                ' The final 18.75 gap raises the head by 20.60. BF80S ends with 11 rows.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 94.68466666666666

            ElseIf BombaFamilia = "BF120S" Then
                Z = 33
                ' Z = 33 with R = 123, the same R as BF80S.
                R = 123

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 150

                ' BF120S steps by 25 up to 120, then by 12.5 up to 170, with 138.75 added halfway
                ' between 132.5 and 145.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 45.0
                ' Along the 25 grid (45, 70, 95, 120) the drops shrink: 27.32, 19.52, 13.19 and
                ' 8.68. Then comes 2.46 to 132.5 and 0.49 into the lowest point.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 122.678

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 70.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 103.1555

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 89.96950000000001

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 120.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 81.2865

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 132.5
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 78.82600000000001

                ' Lowest head of BF120S, 78.33.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 138.75
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 78.33200000000001

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 145.0
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 79.244

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 157.5
                ' After the lowest point the head rises only 0.91 and 1.16, then 5.30 to the end.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 80.40299999999999

                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0
                ' The total rise from the lowest head to the right end, 85.70 − 78.33 = 7.37, is
                ' the smallest of any family here. BF120S ends with 10 rows.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 85.704

            End If

        End If
    End Sub

End Module
