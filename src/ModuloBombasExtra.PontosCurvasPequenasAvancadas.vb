Imports EvlaNix.ModuloBombas

Partial Module ModuloBombasExtra


    'Preenchimento das curvas
    Public Sub PontosCurvasPequenasAvançadas()

        If I = 1 Then
            Z = NTurbMax
        End If
        If I = 2 Then
            Z = NTurb
        End If

        'Novas bombas mini com 2 polos (3450rpm)
        dt.Rows.Clear()

        ' Only this first branch tests BombaFamilia; every later branch tests BombaTipo. A
        ' matching BombaFamilia therefore takes this branch whatever BombaTipo holds. If no branch
        ' matches, the table stays empty after the clear above and D keeps its previous value.
        If BombaFamilia = "BF1.5S" Then
            ' D is set per model before the points are added and overwrites whatever an earlier
            ' call left.
            D = 12
            ' Rows.Add() appends a row at the end, so Rows.Count - 1 addresses the row just added.
            ' dt must already have Qpont and Hpont columns or the Item assignments fail. Every
            ' block below repeats this pattern.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            ' Hpont is a drawing coordinate, not a head: 451 stands for zero head and 0 for Hmax.
            ' Each listed value is divided by this model's fixed divisor (93 here), multiplied by
            ' Z, then scaled by 451 / Hmax. Example: Hmax = 960 and Z = 93 give 451 - 451 / 960 *
            ' 480 = 225.5. With Z = 0 every point sits at 451. Hmax must not be zero.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 480 / 93 * Z)
            ' Listed heads fall as flow rises, so Hpont grows toward 451 along each curve. With Z
            ' = 93 and Hmax = 480 the first point is 451 - 451 / 480 * 480 = 0, and this one is
            ' 451 - 0.9396 * 464.76 = 14.32.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 464.76 / 93 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 40.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 449.51 / 93 * Z)

        ElseIf BombaTipo = "BF2.8S83" Then
            ' Each later model's divisor matches the number at the end of its BombaTipo string (83
            ' here), while the first branch divides by 93, which its BombaFamilia string does not
            ' contain. When Z equals the divisor the listed heads are used unchanged.
            D = 17
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            ' Hpont is never clamped. With Hmax = 460 and Z = 83 this point is 451 - 451 / 460 *
            ' 460 = 0, but Z = 166 doubles the head and gives -451, past the top of the 0 to 451
            ' range. A large Hmax pushes all points toward 451.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 460 / 83 * Z)
            dt.Rows.Add()
            ' Flow points here step evenly by 150 / 7 (21.43, 42.86, 64.29). Other models use
            ' steps such as 300 / 11 or 200 / 7, written out as full-precision doubles.
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 21.42857142857143
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 437.6 / 83 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 42.85714285714286
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 416.67 / 83 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 64.28571428571429
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 398.33 / 83 * Z)

        ElseIf BombaTipo = "BF4S68" Then
            ' BF4S68 has three points at an even step of 37.5, up to 75. The number of points
            ' differs per model, from three to six, so code that reads dt afterwards has to use
            ' dt.Rows.Count rather than a fixed count.
            D = 10
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 411.13 / 68 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 37.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 389.97 / 68 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 75.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 372.99 / 68 * Z)

        ElseIf BombaTipo = "BF5.5S70" Then
            D = 9
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 459.94 / 70 * Z)
            dt.Rows.Add()
            ' 27.272727272727273 is 300 / 11 written out. The next two points are 600 / 11 and 900
            ' / 11, which gives four evenly spaced flows for this model.
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 27.272727272727273
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 442.91 / 70 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 54.54545454545455
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 418.28 / 70 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 81.81818181818181
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 398.42 / 70 * Z)

        ElseIf BombaTipo = "BF10S47" Then
            ' BF10S47 and BF13S40 both set D = 11, so D alone does not show which model filled dt.
            D = 11
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 276 / 47 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 30.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 263.58 / 47 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 60.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 250.67 / 47 * Z)

        ElseIf BombaTipo = "BF13S40" Then
            D = 11
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 252.47 / 40 * Z)
            dt.Rows.Add()
            ' 23.076923076923077 is 300 / 13. With Z = 40 and Hmax = 300 this point lands at 451 -
            ' 451 / 300 * 243.36 = 451 - 365.85 = 85.15.
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 23.076923076923077
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 243.36 / 40 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 46.15384615384615
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 233.91 / 40 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 69.23076923076923
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 223.95 / 40 * Z)

        ElseIf BombaTipo = "BF20S29" Then
            ' BF20S29 sets the smallest nonzero D of any branch and gives five points at a step of
            ' 30, up to 120.
            D = 4
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 177.13 / 29 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 30.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 173.49 / 29 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 60.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 168.27 / 29 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 90.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 160.9 / 29 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 120.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 152.12 / 29 * Z)

        ElseIf BombaTipo = "BF21S41" Then
            ' BF21S41 has six points spaced by 200 / 7. The last is 1000 / 7 = 142.86, the largest
            ' flow that any branch reaches.
            D = 13
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 400.33 / 41 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 28.571428571428573
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 380.61 / 41 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 57.142857142857146
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 364.89 / 41 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 85.71428571428572
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 355.8 / 41 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 114.28571428571429
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 348.92 / 41 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 142.85714285714286
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 336.24 / 41 * Z)

        ElseIf BombaTipo = "BF35S30" Then
            ' BF35S30 has the same divisor, 30, as BF60S30 below, so one Z scales both by the same
            ' factor while their listed heads still differ.
            D = 12
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 349.31 / 30 * Z)
            dt.Rows.Add()
            ' This spacing is uneven: 34.29 is 240 / 7, then come 600 / 7 and 900 / 7.
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 34.285714285714285
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 330.84 / 30 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 85.71428571428571
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 294.53 / 30 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 128.57142857142856
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 263 / 30 * Z)

        ElseIf BombaTipo = "BF60S30" Then
            D = 9
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            ' With Z = 30 and Hmax = 400 this gives 451 - 451 / 400 * 397.89 = 451 - 448.62 =
            ' 2.38, near the top. The last point, at 335.04, gives 451 - 377.76 = 73.24.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 397.89 / 30 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 25.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 385.48 / 30 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 50.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 373.75 / 30 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 75.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 362.22 / 30 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 100.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 349.67 / 30 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 125.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 335.04 / 30 * Z)

        ElseIf BombaTipo = "BF80S21" Then
            ' BF80S21 is the only branch that sets D to 0, and like every branch it still
            ' overwrites any earlier D.
            D = 0
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 307.7 / 21 * Z)
            dt.Rows.Add()
            ' The first flow step here is 37.5; the remaining steps are 18.75.
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 37.5
            ' Heads in this model drop by 2.9 on each of the first two steps, then by 6.1, 13.1
            ' and 19.6, so the drawn curve steepens toward higher flow.
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 304.8 / 21 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 56.25
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 301.9 / 21 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 75.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 295.8 / 21 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 93.75
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 282.7 / 21 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 112.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 263.1 / 21 * Z)

        ElseIf BombaTipo = "BF120S20" Then
            ' BF120S20 is tested last. With divisor 20 and Z = 20 its shutoff head of 399.8 is
            ' used directly, so Hmax = 399.8 puts the first point at exactly 0.
            D = 10
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 399.8 / 20 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 25.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 386.7 / 20 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 50.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 372.1 / 20 * Z)
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 75.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 351.6 / 20 * Z)
            dt.Rows.Add()
            ' Every branch adds its rows in ascending Qpont order and ends at its highest listed
            ' flow, so reading dt in row order yields a curve already sorted by flow.
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 100.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 451 - (451 / Hmax * 332.2 / 20 * Z)
        End If

    End Sub

End Module
