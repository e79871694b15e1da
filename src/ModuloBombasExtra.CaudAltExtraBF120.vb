' Passes a fixed table of 37 (X, Y) points for type BF120S20 to CalcExtra one at a time, through
' module-level state rather than arguments. Each point is written into X and Y before the call,
' and EncBomb is checked after it. The walk runs in ascending X with strictly falling Y, and it
' stops at the first call after which EncBomb is True.
Partial Module ModuloBombasExtra

#Region "Base model ranges Extra"

    ''' <summary>
    ''' Points are 5000 apart in X from 20000 to 40000, then 2500 apart up to 120000, and Y falls at
    ''' every step, for example from 372.21 at X 20000 to 362.56 at X 25000.
    ''' </summary>
    Private Sub BF120CaudAltExtra()
        ' EncBomb, X1 and Y1 are shared module state, so they are reset here before any point
        ' reaches CalcExtra.
        EncBomb = False
        X1 = 0
        Y1 = 0
        ' Family and type are set once, before the walk, and stay set for every CalcExtra call
        ' below.
        BombaFamilia = "BF120S"
        BombaTipo = "BF120S20"
        X = 20000
        Y = 372.21D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 25000
        Y = 362.56D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 30000
        Y = 351.8D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 35000
        Y = 341.3D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 40000
        Y = 332.37D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 42500
        Y = 328.39D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 45000
        Y = 324.67D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 47500
        Y = 321.04D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 50000
        Y = 317.21D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 52500
        Y = 313.55D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 55000
        Y = 309.47D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 57500
        Y = 305.7D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 60000
        Y = 301.85D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 62500
        Y = 298.15D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 65000
        Y = 294.52D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 67500
        Y = 291.49D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 70000
        Y = 288.48D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 72500
        Y = 286.13D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 75000
        Y = 283.71D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 77500
        Y = 281.73D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 80000
        Y = 279.61D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 82500
        Y = 277.39D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 85000
        Y = 274.94D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 87500
        Y = 272.11D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 90000
        Y = 268.53D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 92500
        Y = 264.43D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 95000
        Y = 258.99D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 97500
        Y = 252.65D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 100000
        Y = 244.69D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 102500
        Y = 236.4D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 105000
        ' 228 has no D suffix, so it is an Integer literal that is converted to Y's type on
        ' assignment.
        Y = 228
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 107500
        Y = 220.08D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 110000
        Y = 211.7D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 112500
        Y = 203.23D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 115000
        Y = 193.97D
        CalcExtra()
        If EncBomb Then Exit Sub

        X = 117500
        Y = 184.57D
        CalcExtra()
        If EncBomb Then Exit Sub

        ' This is the last point. If no earlier call has left EncBomb True, the sub ends after
        ' this call with EncBomb still False.
        X = 120000
        Y = 174.51D
        CalcExtra()
        If EncBomb Then Exit Sub
    End Sub

#End Region

End Module
