''' <summary>
''' Fills the shared table dt with a fixed curve of flow (Qpont) against head (Hpont) for one pump
''' family. It also sets Z and R, but only when Vert is True and BombaFamilia matches one of the
''' three listed families. Callers must set BombaFamilia and Vert before calling PontosNPSH, and
''' then read dt, Z and R afterwards. For every family, the flow points run from 15 to 190 and head
''' falls as flow rises. The families differ only in how many points they have and how far apart the
''' points are.
''' </summary>
Module ModuloBombas

    ''' <summary>
    ''' Picks the branch by exact string equality. Any value other than the three listed names adds
    ''' no rows.
    ''' </summary>
    Public BombaFamilia As String
    ''' <summary>
    ''' Every matching branch sets Z to 30 and R to 175. When no branch matches, both keep whatever
    ''' value they had before the call.
    ''' </summary>
    Public Z, R As Int32
    Public Vert As Boolean


    Sub PontosNPSH()
        ' The table is cleared first, so each call replaces the previous curve instead of adding
        ' to it. If Vert is False or the family is not recognised, dt stays empty.
        dt.Rows.Clear()

        If Vert = True Then
            If BombaFamilia = "BF6V" Then
                Z = 30 : R = 175 'Não Sei
                ' Each statement adds a blank row and then writes into dt.Rows(dt.Rows.Count - 1),
                ' which is the row just added. dt must therefore already have columns named Qpont
                ' and Hpont. This family gives 12 rows with a flow step of 175/12 ≈ 14.583. The
                ' first gap is twice that step: 15 to 44.167 is a difference of 29.167.
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 15 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 180.33333333333334
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 44.16666666666667 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 179.93333333333334
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 58.75 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 179.26666666666668
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 73.33333333333334 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 178.46666666666667
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 87.91666666666667 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 177.4
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 102.5 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 176.2
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 117.08333333333334 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 174.6
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 131.66666666666669 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 172.86666666666667
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 146.25 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 170.86666666666667
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 160.83333333333334 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 168.73333333333335
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 175.41666666666669 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 166.2
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 190.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 163.53333333333333
            ElseIf BombaFamilia = "BF9V" Then
                Z = 30 : R = 175 'Não Sei
                ' This family gives 10 rows, evenly spaced by 175/9 ≈ 19.444. For example, 15 +
                ' 19.444 = 34.444. Head falls from 182.0 at flow 15 to 150.5 at flow 190.
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 15 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 182.0
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 34.44444444444444 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 181.7
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 53.888888888888886 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 180.6
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 73.33333333333333 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 178.9
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 92.77777777777777 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 175.9
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 112.22222222222221 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 173.1
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 131.66666666666666 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 169.4
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 151.1111111111111 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 164.9
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 170.55555555555554 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 159.7
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 190.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 150.5
            ElseIf BombaFamilia = "BF14V" Then
                Z = 30 : R = 175 'Não Sei
                ' This family gives 15 rows, evenly spaced by 175/14 = 12.5, which keeps the flows
                ' exact. Head falls from 184.0 to 146.2, and the drop per step grows from 0.24 at
                ' the start to 5.22 at the end.
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 15 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 184.0
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 27.5 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 183.76
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 40.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 183.22
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 52.5 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 182.26
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 65.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 180.94
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 77.5 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 179.2
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 90.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 176.98
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 102.5 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 174.58
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 115.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 171.7
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 127.5 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 168.34
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 140.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 164.68
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 152.5 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 160.66
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 165.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 156.28
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 177.5 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 151.42000000000002
                dt.Rows.Add() : dt.Rows(dt.Rows.Count - 1)("Qpont") = 190.0 : dt.Rows(dt.Rows.Count - 1)("Hpont") = 146.2
            End If
        End If
    End Sub

End Module
