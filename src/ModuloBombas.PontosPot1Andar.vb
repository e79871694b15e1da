' Fills the shared DataTable dt with a fixed list of Qpont/Hpont rows for the family named in
' BombaFamilia, and sets the shared Z and R values paired with that family. Two independent flags
' choose the catalogue: Vert selects among BF6V, BF9V and BF14V, and Subm selects among the twelve
' names ending in S. Within every table Qpont rises strictly from its first row to its last. The
' results exist only in that shared state, so anything reading dt, Z or R sees what the most
' recent call left there.
Partial Module ModuloBombas

    ''' <summary>
    ''' Reads Vert, Subm and BombaFamilia, and writes dt, Z and R. Each point is appended with
    ''' dt.Rows.Add() and then filled through dt.Rows(dt.Rows.Count - 1). That index is the row just
    ''' added because Add appends at the end, so each Add must come before its two Item assignments.
    ''' The columns Qpont and Hpont must exist in dt, or DataRow.Item throws an ArgumentException.
    ''' </summary>
    Sub PontosPot1Andar()
        ' Clearing first means dt holds only this call's rows. The clear runs once, before both
        ' flag blocks. Because no family name appears in both lists, at most one block adds rows
        ' even when Vert and Subm are both True. If neither flag is set, or the name matches no
        ' branch, dt is left empty and Z and R keep whatever values they had before.
        dt.Rows.Clear()
        ' The vertical families are checked only when Vert is True. BombaFamilia is compared by VB
        ' string equality, so a name that differs in spelling or spacing falls through every
        ' ElseIf and nothing is added.
        If Vert = True Then


            If BombaFamilia = "BF6V" Then

                ' BF6V gives 12 rows from Qpont 15 to 190. The spacing is 175/12 ≈ 14.5833, but
                ' the point at 15 + 14.5833 = 29.5833 is absent. The second row therefore lands at
                ' 15 + 2 × 14.5833 = 44.1667, and each later row adds one more step, ending at 15
                ' + 12 × 14.5833 = 190.
                Z = 25 : R = 70
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 15
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 79.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 44.16666666666667
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 72.33333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 58.75
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 69.66666666666667
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 73.33333333333334
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 67.33333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 87.91666666666667
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 65.33333333333334
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 102.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 63.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 117.08333333333334
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 61.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 131.66666666666669
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 59.333333333333336
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 146.25
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 57.666666666666664
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 160.83333333333334
                ' Hpont is lowest here, 57.33 at Qpont 160.83, and rises over the last two rows to
                ' 62.0. Hpont alone therefore does not pick out a single row of this table.
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 57.333333333333336
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 175.41666666666669
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 59.333333333333336
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 190.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 62.0

            ElseIf BombaFamilia = "BF9V" Then
                ' BF9V uses 10 evenly spaced rows with step (190 − 15) / 9 ≈ 19.4444, so row k has
                ' Qpont 15 + k × 19.4444; for example, k = 2 gives 53.8889. Z stays 25 as for
                ' BF6V, and only R differs.
                Z = 25 : R = 68
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 15
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 77.75
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 34.44444444444444
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 71.51
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 53.888888888888886
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 65.7475
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 73.33333333333333
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 60.9625
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 92.77777777777777
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 57.4675
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 112.22222222222221
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 55.245
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 131.66666666666666
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 53.585
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 151.1111111111111
                ' This is the least Hpont of BF9V, 52.5 at Qpont 151.11; the two rows after it
                ' climb back to 55.5.
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 52.5
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.55555555555554
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 53.285
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 190.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 55.5

            ElseIf BombaFamilia = "BF14V" Then
                ' BF14V covers the same Qpont range, 15 to 190, in 15 rows at a plain step of 12.5
                ' (15, 27.5, 40, …, 190), with the largest R of the three vertical families.
                Z = 25 : R = 78
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 15
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 85.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 27.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 83.5
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 40.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 81.6
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 52.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 79.3
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 65.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 77.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 77.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 74.6
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 90.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 72.4
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 102.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 70.6
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 115.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 68.9
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 127.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 67.4
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 66.1
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 152.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 64.6
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 165.0
                ' This is the minimum of the BF14V table, 63.8 at Qpont 165; the last two rows
                ' rise to 64.3 and 65.2.
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 63.8
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 177.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 64.3
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 190.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 65.2

            End If
        End If
        ' The submersible block is tested separately from Vert, not as an Else, so both flags are
        ' checked on every call. Each of its tables starts at Qpont 20 and ends at 170, a narrower
        ' range than the vertical tables' 15 to 190.
        If Subm = True Then
            If BombaFamilia = "BF1.5S" Then

                ' BF1.5S has 7 uneven rows: steps of 30 up to 140, then 20 to 160, then 10 to 170.
                ' Hpont is lowest at 160 (89.04), and the last row is slightly higher at 89.52.
                Z = 25 : R = 108
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 114.375
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 50.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 110.73333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 80.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 105.98333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 110.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 99.49166666666667
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 93.15833333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 160.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 89.04166666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 89.51666666666667

            ElseIf BombaFamilia = "BF2.8S" Then
                ' BF2.8S steps by 225/7 ≈ 32.1429 from 20, so the fifth row sits at 20 + 4 ×
                ' 32.1429 = 148.5714. The next full step would pass 170, so the table ends with a
                ' shorter step to exactly 170, giving six rows in all.
                Z = 25 : R = 110
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 119.125
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 52.142857142857146
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 107.25
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 84.28571428571429
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 97.75
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 116.42857142857144
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 91.8125
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 148.57142857142858
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 89.4375
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 90.625


            ElseIf BombaFamilia = "BF4S" Then
                ' BF4S is the shortest table, with 5 rows at an even step of 37.5 (20, 57.5, 95,
                ' 132.5, 170). It is the first submersible family here with Z = 30 instead of 25.
                Z = 30 : R = 97
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 103.80136986301369
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 57.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 101.84931506849315
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 97.94520547945206
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 132.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 96.64383561643835
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 101.19863013698631

            ElseIf BombaFamilia = "BF5.5S" Then
                ' BF5.5S steps by 300/11 ≈ 27.2727 for its first five rows (20 up to 129.0909).
                ' The step then halves to 150/11 ≈ 13.6364 for the last three, ending at 129.0909
                ' + 3 × 13.6364 = 170. The least Hpont, 93.92, is at 142.73.
                Z = 30 : R = 102
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 108.74285714285713
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 47.27272727272727
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 106.02857142857142
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 74.54545454545455
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 101.14285714285714
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 101.81818181818181
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 96.8
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 129.0909090909091
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 94.35714285714286
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 142.72727272727275
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 93.92285714285714
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 156.36363636363637
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 94.62857142857143
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 95.71428571428571

            ElseIf BombaFamilia = "BF10S" Then
                ' BF10S has finer spacing near its lowest Hpont: steps of 30 to 80, 15 to 110, 7.5
                ' through 117.5 and 125, then 15 again to 170, ten rows in all. Hpont 87.854
                ' appears at both 110 and 125, around the minimum 87.458 at 117.5. It is the only
                ' family here with Z = 22.
                Z = 22 : R = 110
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 118.33333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 50.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 109.625
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 80.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 96.5625
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 91.02083333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 110.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 87.85416666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 117.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 87.45833333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 125.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 87.85416666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 89.4375
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 155.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 92.20833333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 96.5625
            
            ElseIf BombaFamilia = "BF13S" Then
                ' BF13S starts with steps of 300/13 ≈ 23.0769 (20, 43.08, 66.15, 89.23), then half
                ' steps of about 11.54 to 100.77 and 112.31.
                Z = 25 : R = 112
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 120.95714285714286
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 43.07692307692308
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 114.44285714285714
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 66.15384615384616
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 106.02857142857142
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 89.23076923076923
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 98.97142857142856
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 100.76923076923077
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 95.71428571428571
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 112.3076923076923
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 92.72857142857143
            
                ' From here the gaps no longer follow one step: 112.31 → 128.46 → 135.38 → 158.46
                ' → 170 are gaps of about 16.15, 6.92, 23.08 and 11.54. The rows are still added
                ' in rising Qpont, so the table stays sorted. The least Hpont, 91.37, falls at
                ' 128.46.
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 128.46153846153845
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 91.37142857142857
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 135.3846153846154
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 91.64285714285714
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 158.46153846153845
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 94.89999999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 97.34285714285714

            ElseIf BombaFamilia = "BF20S" Then
                ' BF20S has 7 rows: steps of 30 from 20 to 110, then 15 to 125 and 140, then a 30
                ' step to 170. Hpont is symmetric about its minimum of 103.857 at 125. It has
                ' 105.214 at both 110 and 140, and 107.929 at both 80 and 170.
                Z = 25 : R = 111
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 118.78571428571428
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 50.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 113.35714285714286
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 80.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 107.92857142857142
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 110.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 105.21428571428571
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 125.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 103.85714285714286
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 140.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 105.21428571428571
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 107.92857142857142

            ElseIf BombaFamilia = "BF21S" Then
                ' BF21S steps by 200/7 ≈ 28.5714 for five rows (20 to 134.2857), then adds 145.5,
                ' a point off that grid, before ending at 170. Hpont is lowest at 145.5 (92.145).
                ' Z = 43 is shared only with BF35S.
                Z = 43 : R = 92
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 101.645
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 48.57142857142857
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 101.07499999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 77.14285714285714
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 98.50999999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 105.71428571428572
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 94.71000000000001
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 134.28571428571428
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 92.33500000000001
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 145.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 92.14500000000001
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 93.19

            ElseIf BombaFamilia = "BF35S" Then
                ' BF35S has eight rows at an even step of 150/7 ≈ 21.4286, with row k at 20 + k ×
                ' 21.4286. Unlike the others, its Hpont has more than one dip: 88.57, then 87.93,
                ' up to 94.27 at 84.29, down to 91.1 at 127.14, then up to 100.6. Since 91.1
                ' occurs at both 62.86 and 127.14, an Hpont value can match two Qpont values here.
                Z = 43 : R = 84
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 88.56666666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 41.42857142857143
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 87.93333333333334
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 62.857142857142854
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 91.1
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 84.28571428571428
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 94.26666666666667
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 105.71428571428571
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 91.73333333333332
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 127.14285714285714
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 91.1
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 148.57142857142856
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 93.63333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 100.6


            ElseIf BombaFamilia = "BF60S" Then
                ' BF60S steps by 25 from 20 to 120, then by 12.5 to 170, giving nine rows. Its two
                ' lowest Hpont values are equal, 86.667 at both 132.5 and 145, and 91.1 appears at
                ' both 95 and 170.
                Z = 30 : R = 94
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 99.96666666666667
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 45.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 98.38333333333333
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 70.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 95.21666666666667
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 91.1
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 120.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 87.61666666666667
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 132.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 86.66666666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 145.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 86.66666666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 157.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 88.56666666666666
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 91.1
            ElseIf BombaFamilia = "BF80S" Then
                ' BF80S has the same Z and R as BF60S (30 and 94), so only the rows tell these two
                ' apart. Its Qpont steps are 37.5, then 18.75 up to 113.75, then 9.375 up to
                ' 151.25, then a single 18.75 step to 170, ten rows in all. The least Hpont is
                ' 83.5 at 141.875.
                Z = 30 : R = 94
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 104.875
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 57.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 93.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 76.25
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 90.8625
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 90.15
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 113.75
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 88.0125
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 123.125
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 86.11250000000001
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 132.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 83.97500000000001
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 141.875
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 83.5
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 151.25
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 83.7375
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 86.35
            ElseIf BombaFamilia = "BF120S" Then
                ' BF120S has eight rows: steps of 25 from 20 to 120, then 12.5 to 132.5 and 145,
                ' then 25 to 170. Hpont falls to 93.0 at 145, and the last row returns to 96.99.
                Z = 30 : R = 96
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 108.10499999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 45.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 104.875
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 70.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 102.975
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 95.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 100.125
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 120.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 96.22999999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 132.5
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 93.85499999999999
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 145.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 93.0
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0
                dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 96.99000000000001
            End If
        End If
    End Sub
    

End Module
