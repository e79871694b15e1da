' Loads fixed per-family curve data for the pump family named in BombaFamilia into shared module
' state that other code reads after each call. PontosAltura1Andar2 fills the DataTable dt with
' Qpont/Hpont point pairs and sets Z and R, while PotHP, PotW, MetrosNPSH and PercentRend1Andar
' each clear and refill the shared MyLista, and some of them also set D and Z. The Vert and Subm
' flags choose which group of families is checked, and a family matched by no active branch leaves
' the output empty and D, Z and R unchanged. Because each list routine reuses the same MyLista and
' several overwrite D, a caller has to read one routine's result before calling the next.
Partial Module ModuloBombas



    ''' <summary>
    ''' Rebuilds dt as the point table for the selected family; only BF120S has data here, so for
    ''' any other family the table ends up with no rows and Z and R keep their earlier values.
    ''' </summary>
    Sub PontosAltura1Andar2()
        ' Clearing rows first keeps repeated calls from accumulating points from an earlier
        ' family; the columns stay, and the writes below need dt to already have columns named
        ' Qpont and Hpont, otherwise the row indexer throws.
        dt.Rows.Clear()
        ' Each Rows.Add() appends an empty row, and Rows.Count - 1 then addresses that new last
        ' row, so each Qpont and Hpont pair lands in the same row. Ten pairs are added in
        ' ascending Qpont order: the spacing is 25 up to 120, then narrows to 12.5 and 6.25 (120,
        ' 132.5, 138.75, 145) before returning to 12.5 steps, while Hpont rises from 57.66 to
        ' 117.6525.
        If BombaFamilia = "BF120S" Then Z = 28 : R = 62 : dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 20 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 57.66 : dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 45.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 64.7375 : dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 70.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 74.8075 : dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 95.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 83.31 : dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 120.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 89.3425 : dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 132.5 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 93.95 : dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 138.75 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 96.04 : dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 145.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 99.6025 : dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 157.5 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 107.6775 : dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 117.6525

    End Sub
    ''' <summary>
    ''' Fills MyLista with text values for the selected family; the Vert and Subm blocks are
    ''' separate Ifs, so both are tested, but since vertical and submersible family names differ, at
    ''' most one branch adds entries.
    ''' </summary>
    Sub PotHP()
        ' Clearing here makes the list describe only the current family; the other list routines
        ' in this module reuse the same MyLista, so its contents must be read before any of them
        ' runs again.
        MyLista.Clear()
        If Vert = True Then
            If BombaFamilia = "BF6V" Then
                ' D and Z are set only by the vertical branches of this routine; after a
                ' submersible selection they hold whatever an earlier routine left.
                D = 6.12745
                Z = -3
                ' Entry counts differ by family (10 here, 8 for BF9V and BF14V), and zeros sit
                ' between the non-zero steps, so consumers should go by MyLista.Count rather than
                ' assume a fixed length.
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0.05")
                MyLista.Add("0")
                MyLista.Add("0.10")
                MyLista.Add("0")
                MyLista.Add("0.15")
                MyLista.Add("0")
                MyLista.Add("0.20")


            ElseIf BombaFamilia = "BF9V" Then
                D = 9.1912
                Z = 0
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0.10")
                MyLista.Add("0")
                MyLista.Add("0.20")
                MyLista.Add("0")
                MyLista.Add("0.30")
            ElseIf BombaFamilia = "BF14V" Then
                D = 7.352941
                Z = 0
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0.20")
                MyLista.Add("0")
                MyLista.Add("0.40")
                MyLista.Add("0")
                MyLista.Add("0.60")

            End If
        End If
        If Subm = True Then
            ' For every submersible family the list here has the same length as the matching
            ' branch in PotW, with non-zero entries at the same positions, so index i in one pairs
            ' with index i in the other; e.g. BF1.5S gives 7 entries with 0.02 to 0.05 at
            ' positions 2 to 5.
            If BombaFamilia = "BF1.5S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0.02")
                MyLista.Add("0.03")
                MyLista.Add("0.04")
                MyLista.Add("0.05")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF2.8S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0.03")
                MyLista.Add("0.04")
                MyLista.Add("0.05")
                MyLista.Add("0.06")
                MyLista.Add("0.07")
                MyLista.Add("0")
            ElseIf BombaFamilia = "BF4S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0.04")
                MyLista.Add("0.06")
                MyLista.Add("0.08")
                MyLista.Add("0.10")
                MyLista.Add("0")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF5.5S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0.050")
                MyLista.Add("0.075")
                MyLista.Add("0.100")
                MyLista.Add("0.125")
                MyLista.Add("0")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF10S" Then
                MyLista.Add("0")
                MyLista.Add("0.04")
                MyLista.Add("0.08")
                MyLista.Add("0.12")
                MyLista.Add("0.16")
                MyLista.Add("0.20")
                MyLista.Add("0")



            ElseIf BombaFamilia = "BF13S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0.10")
                MyLista.Add("0.15")
                MyLista.Add("0.20")
                MyLista.Add("0.25")
                MyLista.Add("0.30")
                MyLista.Add("0")
            ElseIf BombaFamilia = "BF20S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0.2")
                MyLista.Add("0.3")
                MyLista.Add("0.4")
                MyLista.Add("0.5")
                MyLista.Add("0")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF21S" Then
                MyLista.Add("0")
                MyLista.Add("0.2")
                MyLista.Add("0.4")
                MyLista.Add("0.6")
                MyLista.Add("0.8")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF35S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0.25")
                MyLista.Add("0.50")
                MyLista.Add("0.75")
                MyLista.Add("1.0")
                MyLista.Add("1.25")
                MyLista.Add("0")
            ElseIf BombaFamilia = "BF60S" Then
                MyLista.Add("0")
                MyLista.Add("0.5")
                MyLista.Add("1.0")
                MyLista.Add("1.5")
                MyLista.Add("2.0")
                MyLista.Add("0")
                MyLista.Add("0")
            ElseIf BombaFamilia = "BF80S" Then
                MyLista.Add("0")
                MyLista.Add("1.0")
                MyLista.Add("2.0")
                MyLista.Add("3.0")
                MyLista.Add("0")


            ElseIf BombaFamilia = "BF120S" Then
                ' BF120S produces the longest list, 11 entries, with four trailing zeros after the
                ' 1.0 to 6.0 steps.
                MyLista.Add("0")
                MyLista.Add("1.0")
                MyLista.Add("2.0")
                MyLista.Add("3.0")
                MyLista.Add("4.0")
                MyLista.Add("5.0")
                MyLista.Add("6.0")
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds MyLista with the companion values to PotHP for the same family and sets none of D, Z
    ''' or R. For submersible families each non-zero entry is roughly 750 times the PotHP value at
    ''' the same index, e.g. 0.05 against 37.3 for BF1.5S and 2.0 against 1500 for BF60S.
    ''' </summary>
    Sub PotW()
        MyLista.Clear()

        ' The vertical lists do not line up with PotHP by position: BF9V has 8 entries there but 7
        ' here, and BF6V puts its non-zero values at indices 2, 4, 6, 8 here but 3, 5, 7, 9 in
        ' PotHP.
        If Vert = True Then
            If BombaFamilia = "BF6V" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("40")
                MyLista.Add("0")
                MyLista.Add("80")
                MyLista.Add("0")
                MyLista.Add("120")
                MyLista.Add("0")
                MyLista.Add("160")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF9V" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("40")
                MyLista.Add("80")
                MyLista.Add("120")
                MyLista.Add("160")
                MyLista.Add("200")

            ElseIf BombaFamilia = "BF14V" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("100")
                MyLista.Add("200")
                MyLista.Add("300")
                MyLista.Add("400")
                MyLista.Add("500")
            End If
        End If
        If Subm = True Then
            ' Entries are stored as the literal strings shown, including leading spaces and
            ' leading zeros such as "  030", so any code converting them to numbers receives
            ' exactly this text.
            If BombaFamilia = "BF1.5S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add(" 14,9")
                MyLista.Add(" 22,4")
                MyLista.Add(" 29,8")
                MyLista.Add(" 37,3")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF2.8S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add(" 22.1")
                MyLista.Add(" 29.4")
                MyLista.Add(" 36.7")
                MyLista.Add(" 44.1")
                MyLista.Add(" 51.4")
                MyLista.Add("0")
            ElseIf BombaFamilia = "BF4S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add(" 29,4")
                MyLista.Add(" 44,1")
                MyLista.Add(" 58,8")
                MyLista.Add(" 73,5")
                MyLista.Add("0")
                MyLista.Add("0")
            ElseIf BombaFamilia = "BF5.5S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add(" 37,3")
                MyLista.Add(" 56,0")
                MyLista.Add(" 74,6")
                MyLista.Add(" 93,3")
                MyLista.Add("0")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF10S" Then
                MyLista.Add("0")
                MyLista.Add("  030")
                MyLista.Add("  060")
                MyLista.Add("  090")
                MyLista.Add("  120")
                MyLista.Add("  150")
                MyLista.Add("0")


            ElseIf BombaFamilia = "BF13S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("075")
                MyLista.Add("112")
                MyLista.Add("149")
                MyLista.Add("187")
                MyLista.Add("224")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF20S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("149")
                MyLista.Add("224")
                MyLista.Add("298")
                MyLista.Add("373")
                MyLista.Add("0")
                MyLista.Add("0")
            ElseIf BombaFamilia = "BF21S" Then
                MyLista.Add("0")
                MyLista.Add("150")
                MyLista.Add("300")
                MyLista.Add("450")
                MyLista.Add("600")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF35S" Then
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("186")
                MyLista.Add("370")
                MyLista.Add("550")
                MyLista.Add("750")
                MyLista.Add("937")
                MyLista.Add("0")
            ElseIf BombaFamilia = "BF60S" Then
                MyLista.Add("0")
                MyLista.Add("370")
                MyLista.Add("750")
                MyLista.Add("1100")
                MyLista.Add("1500")
                MyLista.Add("0")
                MyLista.Add("0")
            ElseIf BombaFamilia = "BF80S" Then
                MyLista.Add("0")
                MyLista.Add("750")
                MyLista.Add("1500")
                MyLista.Add("2200")
                MyLista.Add("0")

            ElseIf BombaFamilia = "BF120S" Then
                MyLista.Add("0")
                MyLista.Add("750")
                MyLista.Add("1500")
                MyLista.Add("2250")
                MyLista.Add("3000")
                MyLista.Add("3750")
                MyLista.Add("4500")
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0")
                MyLista.Add("0")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills MyLista only for vertical families and sets D to 1 for each of them; with only Subm
    ''' set, or an unmatched family, the list is left empty and D keeps its previous value.
    ''' </summary>
    Sub MetrosNPSH()
        MyLista.Clear()
        If Vert = True Then
            If BombaFamilia = "BF6V" Then
                D = 1
                ' Values here are numeric literals rather than the text used in PotHP and PotW;
                ' BF6V again interleaves zeros, giving 9 entries with 1 to 4 at every second
                ' position, while BF9V and BF14V give 6 evenly stepped entries.
                MyLista.Add(0)
                MyLista.Add(0)
                MyLista.Add(1)
                MyLista.Add(0)
                MyLista.Add(2)
                MyLista.Add(0)
                MyLista.Add(3)
                MyLista.Add(0)
                MyLista.Add(4)

            ElseIf BombaFamilia = "BF9V" Then
                D = 1
                MyLista.Add(0)
                MyLista.Add(1)
                MyLista.Add(2)
                MyLista.Add(3)
                MyLista.Add(4)
                MyLista.Add(5)
            ElseIf BombaFamilia = "BF14V" Then
                D = 1
                MyLista.Add(0)
                MyLista.Add(2)
                MyLista.Add(4)
                MyLista.Add(6)
                MyLista.Add(8)
                MyLista.Add(10)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills MyLista with a stepped scale starting at 0 and sets D, which is 1 for most families, 2
    ''' for BF6V, BF21S, BF60S, BF80S and BF120S, and 1.5 for BF35S.
    ''' </summary>
    Sub PercentRend1Andar()
        ' The list is cleared even when no branch matches, so an unmatched family yields an empty
        ' list rather than the previous routine's values.
        MyLista.Clear()
        If Vert = True Then
            If BombaFamilia = "BF6V" Then
                ' BF6V steps by 15 up to 60 in 5 entries, the only vertical family not using the
                ' six-entry list that steps by 12.
                D = 2
                MyLista.Add(0)
                MyLista.Add(15)
                MyLista.Add(30)
                MyLista.Add(45)
                MyLista.Add(60)
            ElseIf BombaFamilia = "BF9V" Then
                D = 1
                MyLista.Add(0)
                MyLista.Add(12)
                MyLista.Add(24)
                MyLista.Add(36)
                MyLista.Add(48)
                MyLista.Add(60)
            ElseIf BombaFamilia = "BF14V" Then
                D = 1
                MyLista.Add(0)
                MyLista.Add(12)
                MyLista.Add(24)
                MyLista.Add(36)
                MyLista.Add(48)
                MyLista.Add(60)
            End If
        End If

        If Subm = True Then
            If BombaFamilia = "BF1.5S" Then
                D = 1
                MyLista.Add(0)
                MyLista.Add(10)
                MyLista.Add(20)
                MyLista.Add(30)
                MyLista.Add(40)
                MyLista.Add(50)
                MyLista.Add(60)
            ElseIf BombaFamilia = "BF2.8S" Then
                D = 1
                MyLista.Add(0)
                MyLista.Add(10)
                MyLista.Add(20)
                MyLista.Add(30)
                MyLista.Add(40)
                MyLista.Add(50)
                MyLista.Add(60)
            ElseIf BombaFamilia = "BF4S" Then
                ' Several submersible families begin with two zeros before a run in steps of 10,
                ' e.g. BF4S gives 0, 0, 20 up to 70 for 8 entries, while BF1.5S and BF2.8S go
                ' straight from 0 to 10, giving 7.
                D = 1
                MyLista.Add(0)
                MyLista.Add(0)
                MyLista.Add(20)
                MyLista.Add(30)
                MyLista.Add(40)
                MyLista.Add(50)
                MyLista.Add(60)
                MyLista.Add(70)

            ElseIf BombaFamilia = "BF5.5S" Then
                D = 1
                MyLista.Add(0)
                MyLista.Add(0)
                MyLista.Add(20)
                MyLista.Add(30)
                MyLista.Add(40)
                MyLista.Add(50)
                MyLista.Add(60)
                MyLista.Add(70)
            ElseIf BombaFamilia = "BF10S" Then
                D = 1
                MyLista.Add(0)
                MyLista.Add(12)
                MyLista.Add(24)
                MyLista.Add(36)
                MyLista.Add(48)
                MyLista.Add(60)
                MyLista.Add(72)


            ElseIf BombaFamilia = "BF13S" Then
                D = 1
                MyLista.Add(0)
                MyLista.Add(0)
                MyLista.Add(20)
                MyLista.Add(30)
                MyLista.Add(40)
                MyLista.Add(50)
                MyLista.Add(60)
                MyLista.Add(70)
            ElseIf BombaFamilia = "BF20S" Then
                D = 1
                MyLista.Add(0)
                MyLista.Add(0)
                MyLista.Add(20)
                MyLista.Add(30)
                MyLista.Add(40)
                MyLista.Add(50)
                MyLista.Add(60)
                MyLista.Add(70)

            ElseIf BombaFamilia = "BF21S" Then
                ' BF21S and BF120S end with a 0 after the 80 step, so the largest value sits at
                ' the fifth position, not the last.
                D = 2
                MyLista.Add(0)
                MyLista.Add(20)
                MyLista.Add(40)
                MyLista.Add(60)
                MyLista.Add(80)
                MyLista.Add(0)

            ElseIf BombaFamilia = "BF35S" Then
                ' BF35S is the only family here with D = 1.5 and interleaved zeros: 9 entries,
                ' with 20, 40, 60 and 80 at every second index.
                D = 1.5
                MyLista.Add(0)
                MyLista.Add(0)
                MyLista.Add(20)
                MyLista.Add(0)
                MyLista.Add(40)
                MyLista.Add(0)
                MyLista.Add(60)
                MyLista.Add(0)
                MyLista.Add(80)

            ElseIf BombaFamilia = "BF60S" Then
                ' BF60S and BF80S share the same four-entry list 0, 25, 50, 75 and D = 2, the
                ' shortest list this routine builds.
                D = 2
                MyLista.Add(0)
                MyLista.Add(25)
                MyLista.Add(50)
                MyLista.Add(75)


            ElseIf BombaFamilia = "BF80S" Then
                D = 2
                MyLista.Add(0)
                MyLista.Add(25)
                MyLista.Add(50)
                MyLista.Add(75)

            ElseIf BombaFamilia = "BF120S" Then
                D = 2
                MyLista.Add(0)
                MyLista.Add(20)
                MyLista.Add(40)
                MyLista.Add(60)
                MyLista.Add(80)
                MyLista.Add(0)
            End If
        End If
    End Sub


End Module
