' Builds point lists and runs piecewise-linear table lookups, all through shared module-level
' state: the DataTable dt, the strings BombaFamilia, BombaTipo, BombaEncontrada and the three
' MelhorBombaOpção slots, and the numbers Caud, Alt, X, Y, X1, Y1, Ef and AltEncontrada. The two
' PontosGrafTotal routines refill dt with a fixed list of Qpont/Hpont rows chosen by BombaFamilia.
' Each Rend routine feeds one fixed table of (X, Y) points in rising X to CalcRend, so that Ef
' ends up linearly interpolated at Caud. Calcular uses the same previous-point/current-point pair
' to test Caud and Alt against a segment and stores matches in the first free of three slots. Both
' CalcRend and Calcular copy X, Y into X1, Y1 on every call, so the order of the calls decides
' which segment each call sees.
Imports System.Data.OleDb
Imports System.Math

Module ModuloPesquisa

    ''' <summary>
    ''' Replaces the rows of dt with the point list for BombaFamilia "BF6V", "BF9V" or "BF14V". Any
    ''' other value leaves dt empty. Each list opens with four corner rows: the curve start, a row
    ''' at Hpont 499 at or near the start Qpont, a row at 499 at the last Qpont, and the curve end.
    ''' It then repeats the start row and walks the curve in rising Qpont back to that same end row.
    ''' The rows thus outline the band between the curve and Hpont 499.
    ''' </summary>
    Public Sub PontosGrafTotal_Vert()

        ' Clearing first stops rows from an earlier call mixing into the new list. dt must already
        ' have Qpont and Hpont columns, because DataRow.Item with an unknown column name throws.
        dt.Rows.Clear()

        ' BF6V uses 11 rows spanning Qpont 71 to 325.5. Its curve part rises from Hpont 182.32 at
        ' 71 to 446.8 at 325.5.
        If BombaFamilia = "BF6V" Then

            ' Rows.Add with no arguments appends a row of column defaults. The next two lines fill
            ' that same row through the Count - 1 index, so every Add must come directly before
            ' its pair of assignments.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 71
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 182.32000000000005

            ' Rows 2 and 3 run along Hpont 499, the top edge of the band. Here the left edge is
            ' vertical because row 2 keeps Qpont 71.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 71
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            ' Row 3 already takes the final Qpont, 325.5, which rows 4 and 11 share.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 325.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            ' Row 4 drops from the top edge to the curve end, the same point the list finishes on.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 325.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 446.8

            ' Repeats row 1, so the outline returns to the curve start before the curve points
            ' begin.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 71
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 182.32000000000005

            ' The curve points step by 42.5 Qpont from 71 up to 325.5, with Hpont rising at each
            ' step.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 113.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 208.42000000000002

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 156.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 241.24800000000005

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 198.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 280.22400000000005

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 241.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 322.332

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 283.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 379.52

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 325.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 446.8

        ElseIf BombaFamilia = "BF9V" Then

            ' BF9V uses 11 rows over Qpont 227.4 to 453.5. Row 2 sits at Qpont 232.5 rather than
            ' 227.4, so the left edge leans slightly. The curve climbs from Hpont 306.44 to
            ' 445.0368.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 227.4
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 306.44000000000005

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 232.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 453.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 453.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 445.03679999999997

            ' Return to the start row before the curve points, as in the BF6V list.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 227.4
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 306.44000000000005

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 241.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 310.7552

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 283.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 328.60760000000005

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 326.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 351.7496

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 368.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 379.5316

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 411.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 411.30400000000003

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 453.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 445.03679999999997

        ElseIf BombaFamilia = "BF14V" Then

            ' BF14V uses 12 rows over Qpont 385.5 to 665. The top edge starts at Qpont 389.75, and
            ' the curve runs from Hpont 393.1268 to 447.0668 in 42.5-wide steps after its first
            ' step.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 385.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 393.1268

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 389.75
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 665.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 665.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 447.0668

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 385.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 393.1268

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 411.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 395.92240000000004

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 453.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 401.01480000000004

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 496.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 406.49

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 538.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 413.334

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 581.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 421.8252

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 623.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 432.8452

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 665.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 447.0668

        End If

    End Sub

    ''' <summary>
    ''' Works like PontosGrafTotal_Vert for twelve families, from "BF1.5S" to "BF120S". An unmatched
    ''' BombaFamilia again leaves dt empty. In every list, rows 2 and 3 sit at Hpont 499, and row 3
    ''' shares its Qpont with row 4 and the final row. Each list therefore ends on the corner where
    ''' the top edge came down.
    ''' </summary>
    Public Sub PontosGrafTotal_Subm()

        dt.Rows.Clear()

        ' BF1.5S uses 12 rows over Qpont 71 to 123.5. The curve rises from Hpont 162.33 to 346.98,
        ' mostly in 7-wide Qpont steps.
        If BombaFamilia = "BF1.5S" Then

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 71
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 162.3266533066132

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 71
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 123.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 123.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 346.98496993987976

            ' Row 5 repeats row 1, closing the outline at the curve start.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 71
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 162.3266533066132

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 77.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 183.7124248496994

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 84.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 205.17535070140275

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 91.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 226.9258517034068

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 98.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 249.27955911823648

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 105
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 273.498997995992

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 112.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 301.01503006012024

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 123.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 346.98496993987976

        ElseIf BombaFamilia = "BF2.8S" Then

            ' BF2.8S uses 12 rows over Qpont 85.19 to 168, with the curve running from Hpont
            ' 208.81 to 411.66.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 85.19
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 208.8086172344689

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 85.19
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 168.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 168.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 411.66132264529057

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 85.19
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 208.8086172344689

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 91.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 219.61022044088173

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 98.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 230.8817635270541

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 112.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 254.41382765531063

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 126.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 283.2204408817635

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 140
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 316.7755511022044

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 154.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 360.8797595190381

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 168.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 411.66132264529057

        ElseIf BombaFamilia = "BF4S" Then

            ' BF4S uses 11 rows over Qpont 98 to 192.5, with the curve running from Hpont 230.98
            ' to 413.81.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 98.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 230.97995991983964

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 98.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 192.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 192.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 413.8076152304609

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 98.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 230.97995991983964

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 122.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 254.2875751503006

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 140
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 276.4939879759519

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 157.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 301.4639278557114

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 175
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 334.02304609218436

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 183.75
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 368.0831663326653

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 192.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 413.8076152304609

        ElseIf BombaFamilia = "BF5.5S" Then

            ' BF5.5S uses 14 rows over Qpont 76.3 to 213.5. After the jump from 76.3 to 122.5, the
            ' curve runs in 17.5 and then 8.75 Qpont steps.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 76.3
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 181.8256513026052

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 76.3
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 213.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 213.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 399.9899799599198

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 76.3
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 181.8256513026052

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 122.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 216.0400801603206

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 140
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 230.22945891783564

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 157.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 244.937875751503

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 175
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 267.4318637274549

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 183.75
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 285.05811623246495

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 192.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 303.14729458917833

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 201.25
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 332.5080160320641

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 210.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 365.249498997996

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 213.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 399.9899799599198

        ElseIf BombaFamilia = "BF10S" Then

            ' BF10S uses 11 rows over the narrow Qpont span 208.25 to 245. The curve runs from
            ' about Hpont 356 to 464.56.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 208.25
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 356.1452905811623

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 208.25
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 245.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 245.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 464.56112224448896

            ' Row 5 carries Hpont 355.9138 at Qpont 208.25, and the 356.1452 value of row 1
            ' reappears at Qpont 210 on row 6.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 208.25
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 355.9138276553106

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 210.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 356.1452905811623

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 217.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 364.5480961923848

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 224.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 377.50300601202406

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 231.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 400.7264529058116

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 238.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 425.28957915831666

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 245.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 464.56112224448896

        ElseIf BombaFamilia = "BF13S" Then

            ' BF13S uses 10 rows over Qpont 205.8 to 266, with the curve running from Hpont 352.76
            ' to 449.79.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 205.8
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 352.7575150300601

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 205.8
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 266
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 266
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 449.78957915831666

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 205.8
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 352.7575150300601

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 210.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 353.5080160320641

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 238
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 382.875751503006

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 252
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 411.17034068136275

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 255.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 419.04008016032066

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 266
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 449.78957915831666

        ElseIf BombaFamilia = "BF20S" Then

            ' BF20S uses 9 rows over Qpont 248.5 to 315. Row 2 steps right to Qpont 252 at Hpont
            ' 499, so the left edge is not vertical.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 248.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 399.9619238476954

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 252
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 315
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 315
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 455.74448897795594

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 248.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 399.9619238476954

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 266
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 411.19138276553105

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 287
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 428.85971943887773

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 301
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 441.71643286573146

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 315
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 455.74448897795594

        ElseIf BombaFamilia = "BF21S" Then

            ' BF21S uses 13 rows over Qpont 143.15 to 322. Row 2 sits slightly left of the start,
            ' at Qpont 140.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 143.14999999999998
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 232.04609218436872

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 140
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 322
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 322
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 401.78557114228454

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 143.14999999999998
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 232.04609218436872

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 210
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 247.0561122244489

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 231
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 254.2805611222445

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 245
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 263.1603206412825

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 259
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 277.52505010020036

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 273
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 298.3076152304609

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 287
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 323.00400801603206

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 301
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 350.77254509018036

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 322
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 401.78557114228454

        ElseIf BombaFamilia = "BF35S" Then

            ' BF35S uses 10 rows over Qpont 283.5 to 420, in 28-wide steps after the first curve
            ' step.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 283.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 315.5831663326653

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 283.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 420
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 420
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 426.51703406813624

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 283.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 315.5831663326653

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 308
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 331.5821643286573

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 336
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 349.26452905811624

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 364
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 371.77254509018036

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 392
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 398.0681362725451

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 420
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 426.51703406813624

        ElseIf BombaFamilia = "BF60S" Then

            ' BF60S uses 14 rows over Qpont 133 to 525. The curve rises slowly up to Qpont 385 and
            ' then steeply to Hpont 433.91.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 133.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 224.05010020040078

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 133.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 525
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 525
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 433.90981963927857

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 133.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 224.05010020040078

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 245
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 236.3246492985972

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 280
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 243.68937875751502

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 315
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 253.1583166332665

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 350
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 264.0300601202405

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 385
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 276.7254509018036

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 455
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 314.2014028056112

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 490
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 367.92184368737475

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 507.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 401.8697394789579

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 525
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 433.90981963927857

        ElseIf BombaFamilia = "BF80S" Then

            ' BF80S uses 9 rows over Qpont 477.75 to 595. Row 2 sits at Qpont 472.5, slightly left
            ' of the start.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 477.75
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 346.0941883767535

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 472.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 595
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 595
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 438.81963927855713

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 477.75
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 346.0941883767535

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 490
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 353.10821643286573

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 525
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 374.1503006012024

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 560
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 401.9258517034068

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 595
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 438.81963927855713

        ElseIf BombaFamilia = "BF120S" Then

            ' BF120S uses 17 rows, the longest list, over Qpont 126 to 665. Its top edge starts at
            ' Qpont 315, so rows 1 and 2 form a slanted left edge.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 126.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 219.14729458917833

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 315
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 665
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 499

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 665
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 376.59819639278555

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 126.0
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 219.14729458917833

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 245
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 227.7675350701403

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 315
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 238.04308617234466

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 385
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 252.35871743486973

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 455
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 266.3446893787575

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 490
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 275.9539078156313

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 525
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 284.5951903807615

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 560
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 293.62925851703403

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 595
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 302.9929859719439

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 612.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 313.45791583166334

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 630
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 328.0751503006012

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 647.5
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 350.51302605210424

            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 665
            dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 376.59819639278555

        End If

    End Sub

    ''' <summary>
    ''' Processes one segment of a piecewise-linear table. X1, Y1 hold the previous point, and X, Y
    ''' hold the point the caller just set. When Caud lies on that segment, Ef gets the linearly
    ''' interpolated value. The current point then becomes the previous one for the next call. For
    ''' example, RendBF6V with Caud 1250 uses segment (1000, 28.6) to (1500, 36.21), giving 250 *
    ''' 7.61 / 500 + 28.6 = 32.405.
    ''' </summary>
    Public Sub CalcRend()

        ' A positive Caud below 0.01 is raised to 0.01, and the change is written back to the
        ' shared Caud, so callers see it. For example, Caud 0.005 becomes 0.01, which on the first
        ' RendBF6V segment yields 0.01 * 28.6 / 1000 = 0.000286. Zero and negative values pass
        ' through unchanged.
        If Caud > 0 And Caud < 0.01 Then
            Caud = 0.01
        End If

        ' VB gives And priority over Or, so this reads (X1 < Caud < X) Or Caud = X. Each segment
        ' is open on the left and closed on the right, so with rising X, a Caud equal to a table X
        ' is handled only by the segment that ends there.
        If Caud > X1 And Caud < X Or Caud = X Then
            ' Rising segment: the value is interpolated forward from the left point. At Caud = X
            ' the formula returns Y exactly.
            If Y > Y1 Then
                Ef = ((((Caud - X1) * (Y - Y1)) / (X - X1)) + Y1)
            End If
            ' Falling segment: the same straight line is measured back from the right point. For
            ' example, RendBF6V with Caud 3750 on (3500, 47.17) to (4000, 45.76) gives 250 * 1.41
            ' / 500 + 45.76 = 46.465.
            If Y < Y1 And Caud <> X Then
                Ef = ((((X - Caud) * (Y1 - Y)) / (X - X1)) + Y)
            End If
            ' At the right end of a falling segment, Ef is set straight to Y. A flat segment (Y =
            ' Y1) matches none of the three branches and leaves Ef unchanged.
            If Y < Y1 And Caud = X Then
                Ef = Y
            End If
        End If

        ' The shift happens whether or not the segment matched, so each call must come right after
        ' the previous point of the same table. Ef is not touched otherwise, so a Caud outside the
        ' table keeps whatever value Ef held before.
        X1 = X
        Y1 = Y

    End Sub

    ''' <summary>
    ''' Tests one segment, from (X1, Y1) to (X, Y), against the wanted Caud and Alt. On success it
    ''' records BombaTipo together with the height interpolated at Caud. Like CalcRend, it expects
    ''' one call per point in rising X, because it shifts X, Y into X1, Y1 every time.
    ''' </summary>
    Public Sub Calcular()

        ' Reset on each call, so a match on an earlier segment does not carry into this one. Dados
        ' ends True only when every test below passes.
        Dados = False

        ' This is the same (X1 < Caud < X) Or Caud = X test as in CalcRend, but without the 0.01
        ' clamp.
        If Caud > X1 And Caud < X Or Caud = X Then

            ' Passing the Caud test only sets Dados provisionally; the Alt test below decides it
            ' again.
            Dados = True

            ' Parsed as (Y < Alt < Y1) Or Alt = Y, so a strictly inside Alt passes only on a
            ' falling segment (Y1 above Y). The range is taken over the whole segment, not at
            ' Caud; the check below covers the value at Caud.
            If Alt < Y1 And Alt > Y Or Alt = Y Then
                Dados = True
            Else
                Dados = False
            End If

            If Dados = True Then

                ' Evaluates the line through (X1, Y1) and (X, Y) at Caud, so Caud = X gives Y and
                ' Caud = X1 gives Y1. For example, segment (100, 50) to (200, 30) with Caud 150
                ' gives -0.2 * -50 + 30 = 40.
                AltEncontrada = (((-(Y1 - Y)) / (X - X1)) * (Caud - X)) + Y

                ' The interpolated height may fall at most 3% short of Alt. In the example above,
                ' Alt 40 needs at least 38.8 and passes, while Alt 45 needs 43.65 and fails.
                If AltEncontrada < (Alt * 0.97) Then
                    Dados = False
                End If

                ' BombaEncontrada is written only on a full match. Whenever Dados reaches the slot
                ' logic below, it therefore holds the BombaTipo of this call.
                If Dados = True Then
                    BombaEncontrada = BombaTipo
                End If

            End If
        End If

        ' The shift runs whether or not the segment matched, which keeps the pair aligned for the
        ' next call.
        X1 = X
        Y1 = Y

        ' Matches fill three slots in order, taking the first whose name is still an empty string.
        ' New names are not compared with stored ones, so the same BombaTipo matched twice takes
        ' two slots. Once all three are full, further matches are dropped and EncBomb is left as
        ' it was.
        If Dados = True Then

            If MelhorBombaOpção1 = "" Then
                MelhorBombaOpção1 = BombaEncontrada
                MelhorAlturaOpção1 = AltEncontrada
                EncBomb = True
            ElseIf MelhorBombaOpção2 = "" Then
                MelhorBombaOpção2 = BombaEncontrada
                MelhorAlturaOpção2 = AltEncontrada
                EncBomb = True
            ElseIf MelhorBombaOpção3 = "" Then
                MelhorBombaOpção3 = BombaEncontrada
                MelhorAlturaOpção3 = AltEncontrada
                EncBomb = True
            Else
                Exit Sub
            End If

        End If

    End Sub

    ''' <summary>
    ''' Resets the point pair to the origin, primes CalcRend with it, then feeds 11 points from X
    ''' 1000 to 6000 in 500 steps. A Caud between 0 and 1000 is therefore interpolated from (0, 0).
    ''' Y peaks at 47.17 at X 3500, so the segments after it take the falling branch of CalcRend.
    ''' </summary>
    Public Sub RendBF6V()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        ' With both points at the origin, this call only applies the clamp and leaves the pair at
        ' (0, 0). It cannot set Ef here because Y equals Y1.
        CalcRend()

        X = 1000
        Y = 28.6
        CalcRend()
        X = 1500
        Y = 36.21
        CalcRend()
        X = 2000
        Y = 41.82
        CalcRend()
        X = 2500
        Y = 45.39
        CalcRend()
        X = 3000
        Y = 47.1
        CalcRend()
        X = 3500
        Y = 47.17
        CalcRend()
        X = 4000
        Y = 45.76
        CalcRend()
        X = 4500
        Y = 41.85
        CalcRend()
        X = 5000
        Y = 36.74
        CalcRend()
        X = 5500
        Y = 30.36
        CalcRend()
        ' A Caud above 6000 matches no segment, so Ef keeps its value from before this routine.
        X = 6000
        Y = 21.34
        CalcRend()

    End Sub

    ''' <summary>
    ''' Uses the same priming pattern as RendBF6V, with 18 points from X 500 to 9000 in 500 steps. Y
    ''' peaks at 55.47 at X 5500.
    ''' </summary>
    Public Sub RendBF9V()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 500
        Y = 12.45
        CalcRend()
        X = 1000
        Y = 22.98
        CalcRend()
        X = 1500
        Y = 30.72
        CalcRend()
        X = 2000
        Y = 36.36
        CalcRend()
        X = 2500
        Y = 40.71
        CalcRend()
        X = 3000
        Y = 44.4
        CalcRend()
        X = 3500
        Y = 47.31
        CalcRend()
        X = 4000
        Y = 50.07
        CalcRend()
        X = 4500
        Y = 52.44
        CalcRend()
        X = 5000
        Y = 54.36
        CalcRend()
        X = 5500
        Y = 55.47
        CalcRend()
        X = 6000
        Y = 54.96
        CalcRend()
        X = 6500
        Y = 53.1
        CalcRend()
        X = 7000
        Y = 50.01
        CalcRend()
        X = 7500
        Y = 46.38
        CalcRend()
        X = 8000
        Y = 41.85
        CalcRend()
        X = 8500
        Y = 36
        CalcRend()
        X = 9000
        Y = 31.5
        CalcRend()

    End Sub

    ''' <summary>
    ''' Feeds 15 points from X 1000 to 14000. The extra point at 9500, the peak of 60.62, breaks the
    ''' 1000 step. Because X still rises, CalcRend sees one segment per call.
    ''' </summary>
    Public Sub RendBF14V()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 1000
        Y = 18.46
        CalcRend()
        X = 2000
        Y = 33.23
        CalcRend()
        X = 3000
        Y = 42.96
        CalcRend()
        X = 4000
        Y = 48.38
        CalcRend()
        X = 5000
        Y = 51.74
        CalcRend()
        X = 6000
        Y = 55.15
        CalcRend()
        X = 7000
        Y = 56.95
        CalcRend()
        X = 8000
        Y = 58.91
        CalcRend()
        X = 9000
        Y = 60.11
        CalcRend()
        X = 9500
        Y = 60.62
        CalcRend()
        X = 10000
        Y = 59.98
        CalcRend()
        X = 11000
        Y = 58.33
        CalcRend()
        X = 12000
        Y = 55.58
        CalcRend()
        X = 13000
        Y = 51.53
        CalcRend()
        X = 14000
        Y = 44.54
        CalcRend()

    End Sub

    ''' <summary>
    ''' Feeds 9 points from X 200 to 1500. The point at 931.36 is the peak, 39.1. For example, Caud
    ''' 900 falls on (800, 37.31) to (931.36, 39.1), a rising segment, giving about 100 * 1.79 /
    ''' 131.36 + 37.31 = 38.673.
    ''' </summary>
    Public Sub RendBF1_5()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 200
        Y = 12.43
        CalcRend()
        X = 400
        Y = 23
        CalcRend()
        X = 600
        Y = 31.84
        CalcRend()
        X = 800
        Y = 37.31
        CalcRend()
        X = 931.36
        Y = 39.1
        CalcRend()
        X = 1000
        Y = 39
        CalcRend()
        X = 1200
        Y = 36.7
        CalcRend()
        X = 1400
        Y = 32.5
        CalcRend()
        X = 1500
        Y = 29.84
        CalcRend()

    End Sub

    ''' <summary>
    ''' Feeds 15 points from X 200 to 2800 in 200 steps, plus the peak of 48.44 at X 1877. After
    ''' that point the slope turns negative, and CalcRend measures from the right end.
    ''' </summary>
    Public Sub RendBF2_8()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 200
        Y = 9.48
        CalcRend()
        X = 400
        Y = 18.45
        CalcRend()
        X = 600
        Y = 26.51
        CalcRend()
        X = 800
        Y = 33.34
        CalcRend()
        X = 1000
        Y = 38.87
        CalcRend()
        X = 1200
        Y = 43
        CalcRend()
        X = 1400
        Y = 45.85
        CalcRend()
        X = 1600
        Y = 47.59
        CalcRend()
        X = 1800
        Y = 48.39
        CalcRend()
        ' This off-grid point sits between 1800 and 2000, so Caud 1850 interpolates on (1800,
        ' 48.39) to (1877, 48.44).
        X = 1877
        Y = 48.44
        CalcRend()
        X = 2000
        Y = 48.29
        CalcRend()
        X = 2200
        Y = 47.29
        CalcRend()
        X = 2400
        Y = 45.25
        CalcRend()
        X = 2600
        Y = 41.8
        CalcRend()
        X = 2800
        Y = 36.6
        CalcRend()

    End Sub

    ''' <summary>
    ''' Feeds 9 points from X 500 to 4000, with the peak of 51.66 at X 2809 between the 2500 and
    ''' 3000 grid points.
    ''' </summary>
    Public Sub RendBF4()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 500
        Y = 11.93
        CalcRend()
        X = 1000
        Y = 23.06
        CalcRend()
        X = 1500
        Y = 33.2
        CalcRend()
        X = 2000
        Y = 42.9
        CalcRend()
        X = 2500
        Y = 50.08
        CalcRend()
        X = 2809
        Y = 51.66
        CalcRend()
        X = 3000
        Y = 51.11
        CalcRend()
        X = 3500
        Y = 44.25
        CalcRend()
        X = 4000
        Y = 33.73
        CalcRend()

    End Sub

    ''' <summary>
    ''' Feeds 11 points from X 500 to 5500, with the peak of 58.7 at X 3965. The segment from 3965
    ''' to 4500 is the only one wider than 500.
    ''' </summary>
    Public Sub RendBF5_5()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 500
        Y = 10.4
        CalcRend()
        X = 1000
        Y = 20.6
        CalcRend()
        X = 1500
        Y = 30.2
        CalcRend()
        X = 2000
        Y = 37.8
        CalcRend()
        X = 2500
        Y = 44.9
        CalcRend()
        X = 3000
        Y = 51.4
        CalcRend()
        X = 3500
        Y = 56.7
        CalcRend()
        X = 3965
        Y = 58.7
        CalcRend()
        X = 4500
        Y = 56
        CalcRend()
        X = 5000
        Y = 48.9
        CalcRend()
        X = 5500
        Y = 38.1
        CalcRend()

    End Sub

    ''' <summary>
    ''' Feeds 20 points from X 500 to 10000 in 500 steps, with the peak of 60.8 at X 7000. A Caud
    ''' above 10000 leaves Ef unchanged.
    ''' </summary>
    Public Sub RendBF10()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 500
        Y = 10.6
        CalcRend()
        X = 1000
        Y = 20.1
        CalcRend()
        X = 1500
        Y = 27.8
        CalcRend()
        X = 2000
        Y = 33.2
        CalcRend()
        X = 2500
        Y = 38.6
        CalcRend()
        X = 3000
        Y = 42.7
        CalcRend()
        X = 3500
        Y = 46.7
        CalcRend()
        X = 4000
        Y = 50.1
        CalcRend()
        X = 4500
        Y = 52.34
        CalcRend()
        X = 5000
        Y = 54.3
        CalcRend()
        X = 5500
        Y = 56.5
        CalcRend()
        X = 6000
        Y = 58.6
        CalcRend()
        X = 6500
        Y = 60.2
        CalcRend()
        X = 7000
        Y = 60.8
        CalcRend()
        X = 7500
        Y = 59.9
        CalcRend()
        X = 8000
        Y = 58.1
        CalcRend()
        X = 8500
        Y = 55.8
        CalcRend()
        X = 9000
        Y = 52
        CalcRend()
        X = 9500
        Y = 43.6
        CalcRend()
        X = 10000
        Y = 28.5
        CalcRend()

    End Sub

    ''' <summary>
    ''' Sets Y twice and leaves Y1 as it was. The priming CalcRend call then copies Y = 0 into Y1,
    ''' so the first table segment still starts at (0, 0). The routine feeds 14 points up to X
    ''' 13000, with the peak of 62.76 at 8808.
    ''' </summary>
    Public Sub RendBF13()

        X1 = 0
        Y = 0
        X = 0
        Y = 0

        CalcRend()

        X = 1000
        Y = 9.68
        CalcRend()
        X = 2000
        Y = 18.64
        CalcRend()
        X = 3000
        Y = 26.54
        CalcRend()
        X = 4000
        Y = 33.98
        CalcRend()
        X = 5000
        Y = 41.7
        CalcRend()
        X = 6000
        Y = 49.54
        CalcRend()
        X = 7000
        Y = 56.82
        CalcRend()
        X = 8000
        Y = 61.62
        CalcRend()
        X = 8808
        Y = 62.76
        CalcRend()
        X = 9000
        Y = 62.7
        CalcRend()
        X = 10000
        Y = 59.96
        CalcRend()
        X = 11000
        Y = 54.54
        CalcRend()
        X = 12000
        Y = 46.3
        CalcRend()
        X = 13000
        Y = 37.04
        CalcRend()

    End Sub

    ''' <summary>
    ''' Feeds 11 points from X 2000 to 20000, with the peak of 61.64 at X 14470. The first segment
    ''' runs from the origin to (2000, 15.23), so Caud 1000 gives 7.615.
    ''' </summary>
    Public Sub RendBF20()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 2000
        Y = 15.23
        CalcRend()
        X = 4000
        Y = 29.9
        CalcRend()
        X = 6000
        Y = 41.6
        CalcRend()
        X = 8000
        Y = 50.36
        CalcRend()
        X = 10000
        Y = 56.1
        CalcRend()
        X = 12000
        Y = 59.7
        CalcRend()
        X = 14000
        Y = 61.6
        CalcRend()
        X = 14470
        Y = 61.64
        CalcRend()
        X = 16000
        Y = 60.6
        CalcRend()
        X = 18000
        Y = 58
        CalcRend()
        X = 20000
        Y = 50
        CalcRend()

    End Sub

    ''' <summary>
    ''' Feeds 12 points from X 2000 to 21000, with the peak of 62.62 at X 15364. The last segment,
    ''' from 20000 to 21000, is half as wide as the others.
    ''' </summary>
    Public Sub RendBF21()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 2000
        Y = 12.3
        CalcRend()
        X = 4000
        Y = 23.7
        CalcRend()
        X = 6000
        Y = 33.52
        CalcRend()
        X = 8000
        Y = 42.29
        CalcRend()
        X = 10000
        Y = 50.86
        CalcRend()
        X = 12000
        Y = 57.8
        CalcRend()
        X = 14000
        Y = 61.81
        CalcRend()
        X = 15364
        Y = 62.62
        CalcRend()
        X = 16000
        Y = 62.43
        CalcRend()
        X = 18000
        Y = 59.56
        CalcRend()
        X = 20000
        Y = 39.14
        CalcRend()
        X = 21000
        Y = 32.62
        CalcRend()

    End Sub

    ''' <summary>
    ''' Feeds 15 points from X 2500 to 35000 in 2500 steps, plus the peak of 62.89 at X 25526.
    ''' </summary>
    Public Sub RendBF35()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 2500
        Y = 10.56
        CalcRend()
        X = 5000
        Y = 20.56
        CalcRend()
        X = 7500
        Y = 29.68
        CalcRend()
        X = 10000
        Y = 37.74
        CalcRend()
        X = 12500
        Y = 44.68
        CalcRend()
        X = 15000
        Y = 50.52
        CalcRend()
        X = 17500
        Y = 55.25
        CalcRend()
        X = 20000
        Y = 58.84
        CalcRend()
        X = 22500
        Y = 61.38
        CalcRend()
        X = 25000
        Y = 62.74
        CalcRend()
        X = 25526
        Y = 62.89
        CalcRend()
        X = 27500
        Y = 62.68
        CalcRend()
        X = 30000
        Y = 59.71
        CalcRend()
        X = 32500
        Y = 51.99
        CalcRend()
        X = 35000
        Y = 40.87
        CalcRend()

    End Sub

    ''' <summary>
    ''' Feeds 13 points from X 5000 to 60000 in 5000 steps, plus the peak of 71.08 at X 39479. The
    ''' value at 50000 carries three decimals, 61.754.
    ''' </summary>
    Public Sub RendBF60()

        X1 = 0
        Y1 = 0
        X = 0
        Y = 0

        CalcRend()

        X = 5000
        Y = 15.68
        CalcRend()
        X = 10000
        Y = 25.85
        CalcRend()
        X = 15000
        Y = 36.25
        CalcRend()
        X = 20000
        Y = 46.27
        CalcRend()
        X = 25000
        Y = 55.97
        CalcRend()
        X = 30000
        Y = 63.96
        CalcRend()
        X = 35000
        Y = 69.29
        CalcRend()
        X = 39479
        Y = 71.08
        CalcRend()
        X = 40000
        Y = 71.07
        CalcRend()
        X = 45000
        Y = 68.4
        CalcRend()
        X = 50000
        Y = 61.754
        CalcRend()
        X = 55000
        Y = 51.47
        CalcRend()
        X = 60000
        Y = 38.29
        CalcRend()

    End Sub

    ''' <summary>
    ''' Has no priming call: X1 and Y1 are zeroed and the first table point is set directly. The
    ''' first segment therefore runs from the origin to (20000, 43.7), and Caud 10000 gives 21.85. X
    ''' and Y are overwritten before that first call. The clamp still runs on every call.
    ''' </summary>
    Public Sub RendBF80()

        X1 = 0
        Y1 = 0
        X = 20000
        Y = 43.7
        CalcRend()
        X = 25000
        Y = 50.66
        CalcRend()
        X = 30000
        Y = 56.67
        CalcRend()
        X = 35000
        Y = 62.12
        CalcRend()
        X = 40000
        Y = 66.73
        CalcRend()
        X = 45000
        Y = 70.12
        CalcRend()
        X = 50000
        Y = 71.66
        CalcRend()
        X = 55000
        Y = 71.18
        CalcRend()
        X = 60000
        Y = 69.79
        CalcRend()
        X = 65000
        Y = 65.85
        CalcRend()
        X = 70000
        Y = 59.93
        CalcRend()
        X = 75000
        Y = 52.34
        CalcRend()
        ' Above X 80000 no segment matches, so Ef is left as it was before the routine ran.
        X = 80000
        Y = 43.67
        CalcRend()

    End Sub

    ''' <summary>
    ''' Uses the same unprimed start as RendBF80, so the first segment runs from (0, 0) to (10000,
    ''' 15.54) and Caud 5000 gives 7.77. The routine feeds 13 points up to X 120000, with the peak
    ''' of 75.44 at 95000.
    ''' </summary>
    Public Sub RendBF120()

        X1 = 0
        Y1 = 0
        X = 10000
        Y = 15.54
        CalcRend()
        X = 20000
        Y = 28.76
        CalcRend()
        X = 30000
        Y = 40
        CalcRend()
        X = 40000
        Y = 49.31
        CalcRend()
        X = 50000
        Y = 56.96
        CalcRend()
        X = 60000
        Y = 63.19
        CalcRend()
        X = 70000
        Y = 68.21
        CalcRend()
        X = 80000
        Y = 72.33
        CalcRend()
        X = 90000
        Y = 74.92
        CalcRend()
        X = 95000
        Y = 75.44
        CalcRend()
        X = 100000
        Y = 74.48
        CalcRend()
        X = 110000
        Y = 73.26
        CalcRend()
        ' The last point closes the range at X 120000. Any Caud above it leaves Ef unchanged.
        X = 120000
        Y = 67.68
        CalcRend()

    End Sub

End Module
