' Loads the shared table dt with pairs of Qpont and Hpont values for one pump family, so later
' code reads a fresh set of points. Any BombaFamilia other than BF120S leaves the table empty.
Partial Module ModuloBombas


    Public Sub PontosPot1Andar2()
        ' Clearing first keeps points from an earlier call out of this set.
        dt.Rows.Clear()

        If BombaFamilia = "BF120S" Then
            Z = 60 : R = 105
            dt.Rows.Add()
            ' Each row is added empty and then filled through the last index, Rows.Count - 1. The
            ' eight flows rise in order from 20 to 170.
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 20 : dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 108.58
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 45.0 : dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 105.825
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 70.0 : dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 104.78
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 95.0 : dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 102.025
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 120.0 : dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 97.75
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 132.5 : dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 96.8
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 145.0 : dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 96.04
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1).Item("Qpont") = 170.0 : dt.Rows(dt.Rows.Count - 1).Item("Hpont") = 98.795

        End If

    End Sub

End Module
