Partial Module ModuloBombas
    ''' <summary>
    ''' Fills Dt with the chart points for the family named in BombaFamilia, with flow in Qpont and
    ''' head in Hpont. Every family uses the same layout. Four corner points outline the range, from
    ''' the family's smallest listed flow up to a flow of 300 and a head near 452. The curve then
    ''' follows, traced from that smallest flow up to 300. Vert and Subm choose which group of names
    ''' is searched.
    ''' </summary>
    Public Sub PontosCor()
        ' Clearing first makes each call replace the previous family's points instead of adding to
        ' them. If the name matches no branch, or neither flag is set, the table stays empty.
        Dt.Rows.Clear()
        ' Dt must already have columns named Qpont and Hpont. Setting a DataRow item by a column
        ' name the table lacks throws an ArgumentException. Any rows added before that point stay
        ' in the table, so a missing column leaves part of an outline rather than an empty table.
        If Vert = True Then
            ' For this name the table ends with 14 rows. Indexes 0 to 3 are the outline corners,
            ' index 4 is the curve start, and indexes 5 to 13 are the curve points up to a flow of
            ' 300. A match here skips every other ElseIf in this block.
            If BombaFamilia = "BF6V" Then
                ' Rows.Add with no values appends a new row at once, with each column at its
                ' default (DBNull where none is set). The row is therefore already in Dt before
                ' the next two lines fill it.
                Dt.Rows.Add()
                ' Dt.Rows.Count - 1 refers to the row added on the line above. Each Add must come
                ' directly before its two assignments, or the values land on the wrong row.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 50.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 47.51607142857142
                ' The left edge rises straight up at the family's smallest flow. The top then runs
                ' from 452 at that flow down to 451 at a flow of 300. Every branch repeats these
                ' two top values, so changing the ceiling means editing each family.
                Dt.Rows.Add()
                ' This row has the same flow as row 0, so the left edge is vertical. Its height
                ' here is 452 - 47.516 = 404.484.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 50.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                ' The top runs from 452 down to 451, so it drops 1 over the width of the range,
                ' here 300 - 50 = 250, a slope of -0.004. A family that starts at a larger flow
                ' gets a steeper top, since the drop is always 1.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                ' The right edge sits at a flow of 300 and drops to the head where the curve ends.
                ' 300 is the highest flow for every family here.
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' From 451 down to 378.518, the right edge is about 72.48 tall. That is the
                ' shortest right edge of all the families here, because this end head is the
                ' highest of them.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 378.5178571428571
                ' This row repeats the first point. After the right edge, the sequence jumps back
                ' to the curve's start and then follows the curve. Keep the rows in this order,
                ' because the outline and the curve share these repeated endpoints.
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 50.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 47.51607142857142
                Dt.Rows.Add()
                ' From here on, Qpont rises row by row and Hpont rises with it. Keep the flows
                ' ascending so the curve runs left to right.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 75.0
                ' Head rises by about 19.65 from the start to here. Later steps of the same 25 in
                ' flow add about 25.93, 27.54, 26.58, 27.38, 31.09 and 37.53, so the curve
                ' generally steepens toward the right.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 67.16678571428571
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 100.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 93.09928571428571
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 125.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 120.64249999999998
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 150.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 147.21928571428572
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 175.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 174.60142857142858
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 200.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 205.68821428571425
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 225.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 243.21785714285713
                Dt.Rows.Add()
                ' The step before this row is 50 in flow, from 225 to 275 with no row at 250, and
                ' head rises about 89.39 across it. The last step, 25 up to 300, adds about 45.91.
                ' Per unit of flow the last step is the steepest, about 1.84 against about 1.79.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 275.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 332.6125
                Dt.Rows.Add()
                ' The curve ends at the same flow and head as the fourth point (300, 378.5178...),
                ' so the outline closes on the right edge.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 378.5178571428571

            ElseIf BombaFamilia = "BF9V" Then
                Dt.Rows.Add()
                ' Same layout as the family above: left edge, top, right edge, then the curve from
                ' this starting point. Only the starting flow, the end head and the curve values
                ' differ.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 66.66666666666667
                ' For this name the table ends with 12 rows: the four outline corners, the
                ' repeated start at index 4, and seven curve points at indexes 5 to 11. Rows 0, 1
                ' and 4 must carry identical flow digits so the left edge and the curve start line
                ' up.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 76.055
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 66.66666666666667
                ' The left edge here is 452 - 76.055 = 375.945 tall. The top spans 300 - 66.667 =
                ' 233.333 in flow for its drop of 1.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge runs from 451 down to 355.6545, about 95.35 tall. The last curve
                ' row in this branch carries the same 355.6545, so the outline closes.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 355.6545
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 66.66666666666667
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 76.055
                Dt.Rows.Add()
                ' Flows here are multiples of 100/3. 66.667 is 200/3, and each step adds 33.333,
                ' so seven steps reach 900/3 = 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 100.0
                ' Head rises about 21.38 over this first step of 33.333 in flow. The following
                ' steps add 20.89, 31.55, 40.90, 49.10, 56.15 and 59.63, so apart from the second
                ' step the curve steepens steadily toward 300.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 97.43650000000002
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 133.33333333333334
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 118.32600000000002
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 166.66666666666669
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 149.87550000000005
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 200.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 190.77300000000002
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 233.33333333333334
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 239.87050000000002
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 266.6666666666667
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 296.02000000000004
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 355.6545
            ElseIf BombaFamilia = "BF14V" Then

                Dt.Rows.Add()
                ' For this name the table ends with 16 rows, the most of any family here: four
                ' corners, the repeated start at index 4 and eleven curve points. Its start flow
                ' of about 64.29 sits below the previous family's 66.67, so start flows do not
                ' follow the order of the branches.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 64.28571428571428
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 77.36384615384611
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 64.28571428571428
                ' The left edge here is 452 - 77.364 = 374.636 tall. The right edge, from 451 down
                ' to 292.179, is about 158.82 tall.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 292.17861538461534
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 64.28571428571428
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 77.36384615384611
                Dt.Rows.Add()
                ' 64.2857 is 450/7, and each step adds 150/7, about 21.43. Eleven steps reach
                ' 2100/7 = 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 85.71428571428571
                ' The first steps rise gently, by about 10.93, 12.49, 11.76 and 12.97 in head per
                ' 21.43 of flow. The last three steps add about 25.39, 32.96 and 42.53. More than
                ' half of the curve's total rise of about 214.8 comes in the last four steps.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 88.29192307692307
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 107.14285714285714
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 100.78115384615381
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 128.57142857142856
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 112.54184615384611
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 150.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 125.51676923076923
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 171.42857142857142
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 139.22023076923074
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 192.85714285714283
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 154.48484615384615
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 214.28571428571428
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 170.85961538461538
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 235.7142857142857
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 191.29338461538458
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 257.1428571428571
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 216.68815384615382
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 278.57142857142856
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 249.64584615384615
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                ' This end head matches row 3. This is the last ElseIf of the Vert block, so a
                ' name not matched by now adds no rows here.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 292.17861538461534
            End If
        End If
        ' This check is separate from Vert, not an ElseIf. The names below end in S and the
        ' vertical ones end in V, so one name matches at most one branch across both blocks. The
        ' table therefore holds a single family's points even if both flags are set.
        If Subm = True Then
            ' When Subm is set but Vert is not, a name ending in V falls through every test here,
            ' which leaves Dt empty after the Clear. For a submersible name with Vert also set,
            ' the Vert block added nothing, so these rows are the first in the table.
            If BombaFamilia = "BF1.5S" Then
                ' Submersible families use the same layout as the vertical ones. Each branch is
                ' self-contained, so adding a family means copying the whole block of corner and
                ' curve rows.
                Dt.Rows.Add()
                ' Rows 0, 1 and 4 share this flow of 40, the smallest start flow of any family
                ' here. That makes this outline the widest, with a top that spans 300 - 40 = 260
                ' in flow.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 40.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 28.647895833333337
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 40.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge, from 451 down to 247.364, is about 203.64 tall. That is the
                ' longest right edge here, because this end head is the lowest of all the
                ' families.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 247.36410416666666
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 40.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 28.647895833333337
                Dt.Rows.Add()
                ' Steps of 40 run from 40 to 240, then a single step of 60 reaches 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 80.0
                ' Per unit of flow, the head rises about 0.719 here (28.75 over 40). Over the next
                ' four steps it rises 0.728, 0.749, 0.811 and 0.921 per unit, and about 1.026 over
                ' the final 60-unit step (61.58). The curve is close to a straight line at first
                ' and bends upward after 160.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 57.39914583333331
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 120.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 86.53562500000004
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 160.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 116.48014583333338
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 200.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 148.92395833333336
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 240.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 185.7838125
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                ' Index 10, the eleventh and last row for this name, ends the curve after the
                ' single 60-unit step.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 247.36410416666666
            ElseIf BombaFamilia = "BF2.8S" Then
                Dt.Rows.Add()
                ' For this name the table ends with eleven rows: four corners, the repeated start
                ' at index 4 and six curve points. The left edge rises 452 - 76.736 = 375.264, and
                ' the right edge drops from 451 to 334.003, about 117.00.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 64.28571428571429
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 76.73577083333333
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 64.28571428571429
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 334.00308333333334
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 64.28571428571429
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 76.73577083333333
                Dt.Rows.Add()
                ' 64.2857 is 450/7. The first step, to 600/7 (85.714), adds 150/7. The next five
                ' steps each add 300/7, about 42.86, reaching 2100/7 = 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 85.71428571428572
                ' The first step is half the length of the others and adds about 15.10 in head
                ' over 21.43 of flow, or 0.705 per unit. The later 42.86-unit steps add about
                ' 31.52, 38.59, 44.95, 59.08 and 68.03, which climbs from about 0.74 to about 1.59
                ' per unit.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 91.83487500000001
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 128.57142857142858
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 123.35789583333337
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 171.42857142857144
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 161.94658333333336
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 214.2857142857143
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 206.89624999999998
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 257.14285714285717
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 265.97725
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 334.00308333333334
            ElseIf BombaFamilia = "BF4S" Then
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 75.0
                ' This name also yields eleven rows, the same count as the two families before it.
                ' The left edge is 452 - 50.480 = 401.520 tall, and the top spans 225 in flow for
                ' its drop of 1.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 50.4797857142857
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 75.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge runs from 451 down to 320.575, about 130.42 tall. This end head
                ' appears again, with the same digits, in the last curve row.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 320.5750952380953
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 75.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 50.4797857142857
                Dt.Rows.Add()
                ' Steps of 37.5 run from 75, and six steps reach 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 112.5
                ' Each 37.5-unit step adds more head than the one before: about 25.88, 35.07,
                ' 38.23, 45.55, 57.51 and 67.85. Over the whole curve the head rises about 270.1
                ' for 225 of flow, an average of about 1.20 per unit.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 76.35859523809529
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 150.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 111.4292142857143
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 187.5
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 149.65683333333334
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 225.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 195.20783333333333
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 262.5
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 252.72107142857143
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 320.5750952380953
            ElseIf BombaFamilia = "BF5.5S" Then


                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 81.81818181818181
                ' For this name the table ends with 13 rows: four corners, the repeated start and
                ' eight curve points. The left edge rises 452 - 76.651 = 375.349, and the top
                ' spans 300 - 81.818 = 218.182 in flow.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 76.65120833333333
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 81.81818181818181
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge, from 451 down to 318.368, is about 132.63 tall.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 318.3684166666667
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 81.81818181818181
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 76.65120833333333
                Dt.Rows.Add()
                ' 81.818 is 900/11, and each step adds 300/11, about 27.27. Eight steps reach
                ' 3300/11 = 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 109.0909090909091
                ' The rise per step grows across the whole curve. Per 27.27 of flow it is about
                ' 13.37, 17.82, 24.49, 27.37, 31.75, 37.45, 42.92 and 46.54 in head, which goes
                ' from about 0.49 to about 1.71 per unit.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 90.02147916666667
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 136.36363636363637
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 107.84537499999999
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 163.63636363636363
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 132.34031250000004
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 190.9090909090909
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 159.710375
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 218.1818181818182
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 191.45889583333332
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 245.45454545454547
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 228.9106875
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 272.72727272727275
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 271.83085416666665
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 318.3684166666667
            ElseIf BombaFamilia = "BF10S" Then
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 60.0
                ' This name yields thirteen rows: four corners, the repeated start and eight curve
                ' points. The left edge rises 452 - 47.242 = 404.758, and the top spans 240 in
                ' flow.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 47.24225000000001
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 60.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge, from 451 down to 371.914, is about 79.09 tall. That is the
                ' second shortest here, after the first vertical family.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 371.9139285714286
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 60.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 47.24225000000001
                Dt.Rows.Add()
                ' Steps of 30 run from 60, and eight steps reach 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 90.0
                ' The rises per 30-unit step are uneven here. They are about 23.05, then 33.42,
                ' then two near 19.2 (19.23 and 19.30), then 29.75, 53.33, 56.41 and 90.18. The
                ' curve is steeper between 90 and 120 than between 120 and 180. The last step
                ' carries about 28 percent of the total rise of about 324.7.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 70.29157142857139
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 120.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 103.71389285714281
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 150.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 122.94582142857143
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 180.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 142.24217857142855
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 210.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 171.99207142857142
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 240.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 225.3228214285714
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 270.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 281.7300357142857
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 371.9139285714286
            ElseIf BombaFamilia = "BF13S" Then


                Dt.Rows.Add()
                ' This name yields ten rows: four corners, the repeated start and five curve
                ' points. The left edge rises 452 - 62.533 = 389.467, and the right edge drops
                ' from 451 to 329.299, about 121.70.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 69.23076923076923
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 62.5328846153846
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 69.23076923076923
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 329.2993846153846
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 69.23076923076923
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 62.5328846153846
                Dt.Rows.Add()
                ' 69.23 is 900/13, and each step adds 600/13, about 46.15. Five steps reach
                ' 3900/13 = 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 115.38461538461539
                ' The step rises are about 32.13, 26.94, 42.22, 73.44 and 92.04 per 46.15 of flow.
                ' The second step is flatter than the first. The last two steps together carry
                ' about 62 percent of the total rise of about 266.8.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 94.6579615384615
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 161.53846153846155
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 121.59653846153844
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 207.69230769230768
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 163.8170769230769
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 253.84615384615384
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 237.2606923076923
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 329.2993846153846
            ElseIf BombaFamilia = "BF20S" Then
                Dt.Rows.Add()
                ' This name yields ten rows. Its start flow of 120 makes the top span only 180 in
                ' flow, and the left edge rises 452 - 107.969 = 344.031.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 120.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 107.96940000000001
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 120.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge, from 451 down to 311.934, is about 139.07 tall.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 311.93415000000005
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 120.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 107.96940000000001
                Dt.Rows.Add()
                ' Spacing here is uneven: 30, 45, 45, 30, 30 from 120 to 300. Segment lengths
                ' along the curve vary to match.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 150.0
                ' Per unit of flow the rises are about 0.66, 0.91, 1.26, 1.38 and 1.50. These come
                ' from 19.73 over 30, 41.00 over 45, 56.80 over 45, 41.33 over 30 and 45.10 over
                ' 30. The slope therefore still grows step by step despite the uneven spacing.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 127.70065
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 195.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 168.69655
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 240.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 225.5
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 270.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 266.83415
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 311.93415000000005
            ElseIf BombaFamilia = "BF21S" Then
                Dt.Rows.Add()
                ' This name yields ten rows. Its start flow of about 142.86 is the largest here,
                ' so its top is the narrowest, spanning about 157.14 in flow for the drop of 1.
                ' The left edge rises 452 - 89.942 = 362.058.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 142.85714285714286
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 89.94228571428573
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 142.85714285714286
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge, from 451 down to 302.17, is 148.83 tall.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 302.17
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 142.85714285714286
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 89.94228571428573
                Dt.Rows.Add()
                ' 142.857 is 1000/7, and steps of 200/7, about 28.57, run up to 1800/7 (257.14).
                ' One step of 300/7 then reaches 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 171.42857142857144
                ' Four steps of about 28.57 in flow add about 21.99, 31.82, 37.81 and 42.51 in
                ' head. The final 42.86-unit step adds about 78.10, which is about 1.82 per unit
                ' against 0.77 at the first step.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 111.93390476190478
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 200.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 143.75088095238095
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 228.57142857142858
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 181.55971428571434
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 257.14285714285717
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 224.07183333333333
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 302.17
            ElseIf BombaFamilia = "BF35S" Then
                Dt.Rows.Add()
                ' This name yields ten rows. Its start head of about 122.18 is the highest start
                ' head here, so its left edge, 452 - 122.183 = 329.817, is the shortest.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 128.57142857142856
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 122.18341666666663
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 128.57142857142856
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge, from 451 down to 321.538, is about 129.46 tall.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 321.5379444444444
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 128.57142857142856
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 122.18341666666663
                Dt.Rows.Add()
                ' 128.571 is 900/7, and each step adds 240/7, about 34.29. Five steps reach 2100/7
                ' = 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 162.85714285714286
                ' Each 34.29-unit step adds more head: about 29.79, 31.58, 40.20, 46.97 and 50.81.
                ' That runs from about 0.87 to about 1.48 per unit.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 151.97447222222223
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 197.14285714285714
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 183.55700000000002
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 231.42857142857142
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 223.7586388888889
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 265.7142857142857
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 270.72527777777776
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 321.5379444444444
            ElseIf BombaFamilia = "BF60S" Then

                Dt.Rows.Add()
                ' This name yields ten rows. The left edge rises 452 - 73.288 = 378.712, and the
                ' top spans 175 in flow.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 125.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 73.28750000000002
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 125.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge, from 451 down to 346.368, is about 104.63 tall.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 346.368
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 125.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 73.28750000000002
                Dt.Rows.Add()
                ' Spacing is 25, 50, 50, 25, 25 from 125 to 300, so the middle of the curve has
                ' fewer points.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 150.0
                ' Per unit of flow the rises are about 0.82, 1.20, 1.73, 2.18 and 2.06. These come
                ' from 20.41 over 25, 60.24 over 50, 86.36 over 50, 54.57 over 25 and 51.50 over
                ' 25. This curve is therefore steepest between 250 and 275, not at its last step.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 93.69525000000004
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 200.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 153.93757499999998
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 250.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 240.29280000000003
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 275.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 294.8638
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 346.368
            ElseIf BombaFamilia = "BF80S" Then
                Dt.Rows.Add()
                ' This name yields ten rows. The left edge rises 452 - 80.193 = 371.807, and the
                ' top spans 187.5 in flow.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 112.5
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 80.19343749999996
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 112.5
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge, from 451 down to 330.076, is about 120.92 tall.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 330.075625
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 112.5
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 80.19343749999996
                Dt.Rows.Add()
                ' Steps of 37.5 run from 112.5, and five steps reach 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 150.0
                ' The step rises are about 45.24, 32.42, 42.28, 55.81 and 74.13 per 37.5 of flow.
                ' The first step is steeper than the next two, and then the curve climbs faster
                ' toward 300.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 125.43437499999999
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 187.5
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 157.84999999999997
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 225.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 200.13125
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 262.5
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 255.9425
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 330.075625
            ElseIf BombaFamilia = "BF120S" Then
                Dt.Rows.Add()
                ' This name yields thirteen rows and is the last family in the chain, so any name
                ' still unmatched after this test leaves Dt empty. The left edge rises 452 - 85.58
                ' = 366.42, and the top spans 200 in flow.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 100.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 85.57999999999998
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 100.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 452
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 451
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300
                ' The right edge, from 451 down to 259.039, is about 191.96 tall.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 259.039
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 100.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 85.57999999999998
                Dt.Rows.Add()
                ' Steps of 25 run from 100, and eight steps reach 300.
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 125.0
                ' The step rises per 25 of flow are about 16.49, 17.08, 14.52, 9.93, 12.01, 26.22,
                ' 36.29 and 40.91. The curve flattens between 150 and 225 before climbing again.
                ' The last three steps carry about 60 percent of the total rise of about 173.5.
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 102.06900000000002
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 150.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 119.15199999999999
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 175.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 133.67199999999997
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 200.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 143.60499999999996
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 225.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 155.61700000000002
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 250.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 181.841
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 275.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 218.13
                Dt.Rows.Add()
                Dt.Rows(Dt.Rows.Count - 1)("Qpont") = 300.0
                Dt.Rows(Dt.Rows.Count - 1)("Hpont") = 259.039
            End If

        End If
    End Sub
End Module
