' Fills the shared table dt with points for whichever family name BombaFamilia holds, writing each
' point as the Qpont and Hpont cells of a new row. Every branch builds its rows in the same order.
' First come four corner points, then a repeat of the first one, which closes a loop. The
' remaining rows walk a curve from that first point up to Qpont 300, ending at the height of the
' fourth corner. Each curve height comes from one shared expression, so Hmax and NTurbMax must be
' set before the call. The table is rebuilt from nothing on each call.
Partial Module ModuloBombasExtra
    ''' <summary>
    ''' Every curve height is 451 - (451 / Hmax) * c / d * NTurbMax, evaluated left to right, which
    ''' equals 451 * (1 - c * NTurbMax / (d * Hmax)). Here c is the literal for that point and d is
    ''' the divisor shared by a whole branch. A point therefore sits at 451 when c is zero and at 0
    ''' when c * NTurbMax / d reaches Hmax. With positive Hmax and NTurbMax, a larger c gives a
    ''' smaller Hpont. Hmax must be nonzero for the heights to be usable numbers.
    ''' </summary>
    Public Sub PontosCorAvançados()
        ' Clearing first keeps rows from an earlier call out of the new family's points. A family
        ' name that matches no branch leaves dt with no rows at all.
        dt.Rows.Clear()
        ' Worked example for this branch: with Hmax 1000 and NTurbMax 93 the divisor 93 cancels,
        ' leaving 451 - 0.451 * c. The first point then gets 451 - 0.451 * 449.51, about 248.27,
        ' and the point at Qpont 300 gets 451 - 0.451 * 216.73, about 353.25.
        If BombaFamilia = "BF1.5S" Then
            ' Each point is appended as an empty row and then filled through dt.Rows.Count - 1,
            ' the index of the row just added. The same pattern repeats for every point below, so
            ' the order of the Add calls is the order of the points in the table.
            dt.Rows.Add()
            ' Qpont 40 is this family's lowest value; rows one, two and five all use it, so the
            ' left edge of the loop is vertical.
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 40.0
            ' This first point and the fifth use the same literal 449.51, so both land on exactly
            ' the same height, and the loop returns to where it began.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 449.51 / 93 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 40.0
            ' The heights 452 and 451 are fixed and do not move with Hmax or NTurbMax. 451 is the
            ' height the curve expression gives when its subtracted term is zero, and 452 lies one
            ' unit beyond it.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            ' Row three is the corner at Qpont 300 and Hpont 451, the same Qpont in every branch.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            ' Row four drops to the curve's height at Qpont 300. It uses the same literal 216.73
            ' as the last row of this branch, so the loop's right edge and the curve meet at that
            ' point.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 216.73 / 93 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 40.0
            ' Row five repeats row one exactly. From here on the rows trace the curve itself, with
            ' Qpont rising toward 300.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 449.51 / 93 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 80.0
            ' Curve points step by 40 in Qpont from 40 to 240, then jump 60 to reach 300. Along
            ' the way the literal c falls from 449.51 to 216.73, so Hpont rises with Qpont.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 418.91 / 93 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 120.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 387.9 / 93 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 160.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 356.03 / 93 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 200.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 321.5 / 93 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 240.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 282.27 / 93 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            ' The last row repeats row four, so the curve ends on the loop's right edge.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 216.73 / 93 * NTurbMax

        ElseIf BombaFamilia = "BF2.8S" Then
            ' This branch keeps the same five-row pattern with divisor 83. Its lowest Qpont,
            ' 64.28571428571429, is shared by rows one, two and five.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 64.28571428571429
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 398.33 / 83 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 64.28571428571429
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            ' The literal 124.52 here matches the final row, so the loop's right edge meets the
            ' curve's end.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 124.52 / 83 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 64.28571428571429
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 398.33 / 83 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 85.71428571428572
            ' The first curve step, from about 64.29 to 85.71, is only about 21.43. After it the
            ' Qpont values advance by about 42.86 each, up to 300.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 382.26 / 83 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 128.57142857142858
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 348.71 / 83 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 171.42857142857144
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 307.64 / 83 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 214.2857142857143
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 259.8 / 83 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 257.14285714285717
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 196.92 / 83 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 124.52 / 83 * NTurbMax

        ElseIf BombaFamilia = "BF4S" Then
            ' This branch uses divisor 68 with lowest Qpont 75. For example, with Hmax 500 and
            ' NTurbMax 68 the first point is 451 - 0.902 * 372.99, about 114.56.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 75.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 372.99 / 68 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 75.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 121.46 / 68 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 75.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 372.99 / 68 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 112.5
            ' Curve points here advance by an even 37.5 in Qpont, from 75 to 300, while c falls
            ' from 372.99 to 121.46.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 348.89 / 68 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 150.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 316.23 / 68 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 187.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 280.63 / 68 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 225.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 238.21 / 68 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 262.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 184.65 / 68 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 121.46 / 68 * NTurbMax

        ElseIf BombaFamilia = "BF5.5S" Then
            ' This branch uses divisor 70, and its loop starts at Qpont 81.81818181818181. The
            ' same value is repeated in rows one, two and five, so the left edge stays vertical.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 81.81818181818181
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 398.42 / 70 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 81.81818181818181
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 141.16 / 70 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 81.81818181818181
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 398.42 / 70 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 109.0909090909091
            ' The curve Qpont values rise in even steps of about 27.27, from about 81.82 to 300.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 384.19 / 70 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 136.36363636363637
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 365.22 / 70 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 163.63636363636363
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 339.15 / 70 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 190.9090909090909
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 310.02 / 70 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 218.1818181818182
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 276.23 / 70 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 245.45454545454547
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 236.37 / 70 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 272.72727272727275
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 190.69 / 70 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            ' The final literal 141.16 equals row four's, so the curve ends at the loop's lower
            ' right corner.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 141.16 / 70 * NTurbMax

        ElseIf BombaFamilia = "BF10S" Then
            ' This branch uses divisor 47 with lowest Qpont 60. When NTurbMax is 47 and Hmax is
            ' 451, the scale factor is 1 and Hpont is simply 451 - c. That gives 200.33 for the
            ' first point and 401.9 at Qpont 300.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 60.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 250.67 / 47 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 60.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 49.1 / 47 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 60.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 250.67 / 47 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 90.0
            ' The curve advances in even steps of 30 in Qpont, from 60 to 300, and c falls from
            ' 250.67 to 49.1.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 236.36 / 47 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 120.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 215.61 / 47 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 150.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 203.67 / 47 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 180.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 191.69 / 47 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 210.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 173.22 / 47 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 240.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 140.11 / 47 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 270.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 105.09 / 47 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 49.1 / 47 * NTurbMax

        ElseIf BombaFamilia = "BF13S" Then
            ' This branch uses divisor 40, and its loop starts at Qpont 69.23076923076923,
            ' repeated in rows one, two and five.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 69.23076923076923
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 223.95 / 40 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 69.23076923076923
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 70.16 / 40 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 69.23076923076923
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 223.95 / 40 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 115.38461538461539
            ' The curve Qpont values rise in steps of about 46.15, from about 69.23 to 300.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 205.43 / 40 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 161.53846153846155
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 189.9 / 40 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 207.69230769230768
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 165.56 / 40 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 253.84615384615384
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 123.22 / 40 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 70.16 / 40 * NTurbMax

        ElseIf BombaFamilia = "BF20S" Then
            ' This branch uses divisor 29 with lowest Qpont 120.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 120.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 152.12 / 29 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 120.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 61.67 / 29 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 120.0
            ' Row five uses 152.12, the same literal as row one, so the two points fall in exactly
            ' the same place.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 152.12 / 29 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 150.0
            ' Unlike most branches, the curve spacing here is uneven: steps of 30, 45, 45, 30 and
            ' 30 in Qpont take it from 120 to 300.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 143.37 / 29 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 195.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 125.19 / 29 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 240.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 100 / 29 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 270.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 81.67 / 29 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            ' The last row reuses 61.67 from row four, closing the curve at the loop's lower right
            ' corner.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 61.67 / 29 * NTurbMax

        ElseIf BombaFamilia = "BF21S" Then
            ' This branch uses divisor 41, and its loop starts at Qpont 142.85714285714286 in rows
            ' one, two and five.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 142.85714285714286
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 336.24 / 41 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 142.85714285714286
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 138.6 / 41 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 142.85714285714286
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 336.24 / 41 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 171.42857142857144
            ' The curve Qpont values step by about 28.57 up to about 257.14, then jump about 42.86
            ' to reach 300.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 315.76 / 41 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 200.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 286.13 / 41 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 228.57142857142858
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 250.92 / 41 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 257.14285714285717
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 211.33 / 41 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 138.6 / 41 * NTurbMax

        ElseIf BombaFamilia = "BF35S" Then
            ' This branch uses divisor 30, the same divisor as the next branch, but with its own
            ' literals. Its lowest Qpont is 128.57142857142856.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 128.57142857142856
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 262.47 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 128.57142857142856
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 103.34 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 128.57142857142856
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 262.47 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 162.85714285714286
            ' The curve Qpont values rise in steps of about 34.29, from about 128.57 to 300.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 238.69 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 197.14285714285714
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 213.48 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 231.42857142857142
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 181.39 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 265.7142857142857
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 143.9 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 103.34 / 30 * NTurbMax

        ElseIf BombaFamilia = "BF60S" Then
            ' This branch also uses divisor 30, with lowest Qpont 125. For example, with Hmax 451
            ' and NTurbMax 30 the first point is 451 - 335, which is 116.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 125.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 335 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 125.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 92.8 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 125.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 335 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 150.0
            ' The curve spacing here is uneven: steps of 25, 50, 50, 25 and 25 in Qpont take it
            ' from 125 to 300.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 316.9 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 200.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 263.47 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 250.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 186.88 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 275.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 138.48 / 30 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 92.8 / 30 * NTurbMax

        ElseIf BombaFamilia = "BF80S" Then
            ' This branch uses divisor 21 with lowest Qpont 112.5, repeated in rows one, two and
            ' five.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 112.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 263.1 / 21 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 112.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 85.8 / 21 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 112.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 263.1 / 21 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 150.0
            ' The curve advances in even steps of 37.5 in Qpont, from 112.5 to 300, with c falling
            ' from 263.1 to 85.8.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 231 / 21 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 187.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 208 / 21 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 225.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 178 / 21 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 262.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 138.4 / 21 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 85.8 / 21 * NTurbMax

        ElseIf BombaFamilia = "BF120S" Then
            ' This branch uses divisor 20 with lowest Qpont 100. With Hmax 902 and NTurbMax 20 the
            ' factor is 0.5, giving 451 - 166.1 = 284.9 for the first point and 451 - 87.25 =
            ' 363.75 at Qpont 300.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 100.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 332.2 / 20 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 100.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 452
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 174.5 / 20 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 100.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 332.2 / 20 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 125.0
            ' The curve advances in even steps of 25 in Qpont, from 100 to 300, while c falls from
            ' 332.2 to 174.5.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 317.2 / 20 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 150.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 301.7 / 20 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 175.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 288.5 / 20 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 200.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 279.5 / 20 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 225.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 268.5 / 20 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 250.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 244.7 / 20 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 275.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 211.7 / 20 * NTurbMax
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 300.0
            ' This final row repeats row four's literal 174.5, so the curve ends on the loop's
            ' right edge. After the branch, dt holds only this family's points.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax) * 174.5 / 20 * NTurbMax
        End If
    End Sub
End Module
