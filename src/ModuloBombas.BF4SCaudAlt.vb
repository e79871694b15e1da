' Walks a fixed table of ten BF4S models, each given as nine points where X runs from 0 to 4000 in
' steps of 500 and Y falls as X rises, and hands each point to Calcular through the module-level
' X, Y and BombaTipo fields. BombaFamilia, EncBomb, X1 and Y1 are set once before the walk.
' EncBomb is the only signal coming back: it is tested after every call, and the walk stops at the
' first point where it is True. Models are visited in order of rising Y at every X, from BF4S6 up
' to BF4S68, so each point of a lower curve is offered before any point of a higher one. The walk
' depends on Calcular reading X, Y and BombaTipo at call time, because they are reassigned between
' calls rather than passed as arguments.
Partial Module ModuloBombas

#Region "BF4S 1 CAUDAL X QUEDA ABAJO"
    ''' <summary>
    ''' Has no parameters and no return value; everything it produces is left in the shared module
    ''' fields, so a caller reads BombaTipo, X, Y and EncBomb after it returns.
    ''' </summary>
    Public Sub BF4SCaudAlt()
        BombaFamilia = "BF4S" ' INIT AUTOSUBMERGIBLES
        ' Cleared first because every guard below reads it; a True left over from an earlier
        ' search would end this one right after the first Calcular call, unless Calcular itself
        ' resets it.
        EncBomb = False
        X1 = 0 ' PONEMOS A CERO POR SI ENCONTRAMOS BOMBA QUITAR SI ANTERIOR LIMITE MAS RESTRICTIVO
        Y1 = 0
        ' Each model block sets BombaTipo once and then only changes X and Y, so each call sees
        ' the model whose block it sits in.
        BombaTipo = "BF4S6"
        X = 0 ' SI MISMO CAUDAL SELECCIONADO O EL IMMEDIATAMENTE SUPERIOR O INF NO SELECCIONA PROBAR EL SIGUIENTE
        ' The first point of the smallest model is X 0 with Y 37.81; by X 4000 this curve has
        ' dropped to 11.93.
        Y = 37.81D
        Calcular()
        ' This guard follows every call. If Calcular sets EncBomb here, the method returns with
        ' BombaTipo BF4S6, X 0 and Y 37.81 still in place, and no later point is tried.
        If EncBomb Then Exit Sub
        X = 500
        Y = 36.3D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 34.48D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1500
        Y = 32.69D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 29.93D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2500
        Y = 26.79D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000
        Y = 22.9D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3500
        Y = 17.83D
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000
        Y = 11.93D
        Calcular()
        If EncBomb Then Exit Sub
        ' The next model starts again at X 0. Its Y of 55.97 is above the previous model's 37.81
        ' at the same X, and the same holds at every X; at 4000 it is 17.44 against 11.93.
        BombaTipo = "BF4S9"
        X = 0
        Y = 55.97D
        Calcular()
        If EncBomb Then Exit Sub
        X = 500
        Y = 53.46D
        Calcular()
        If EncBomb Then Exit Sub
        ' Example: if Calcular accepts this point, the search ends with BombaTipo BF4S9, X 1000
        ' and Y 50.74, and none of the eight higher models is offered.
        X = 1000
        Y = 50.74D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1500
        Y = 47.82D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 43.82D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2500
        Y = 38.97D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000
        Y = 33.29D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3500
        Y = 25.8D
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000
        Y = 17.44D
        Calcular()
        If EncBomb Then Exit Sub
        ' From here on each block repeats the same nine X values with larger Y values. Keep the
        ' blocks ordered by rising curve so that lower curves are offered first.
        BombaTipo = "BF4S12"
        X = 0
        Y = 74.46D
        Calcular()
        If EncBomb Then Exit Sub
        X = 500
        Y = 71.16D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 67.57D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1500
        Y = 63.81D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 58.23D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2500
        Y = 51.86D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000
        Y = 44.58D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3500
        Y = 34.94D
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000
        Y = 23.48D
        Calcular()
        If EncBomb Then Exit Sub
        ' The step from BF4S12 to BF4S19 is the largest jump so far at X 0, going from 74.46 to
        ' 116.52.
        BombaTipo = "BF4S19"
        X = 0
        Y = 116.52D
        Calcular()
        If EncBomb Then Exit Sub
        X = 500
        Y = 110.77D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 105.49D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1500
        Y = 99.8D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 90.27D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2500
        Y = 80.7D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000
        Y = 68.48D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3500
        Y = 53.3D
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000
        Y = 34.03D
        Calcular()
        If EncBomb Then Exit Sub
        BombaTipo = "BF4S25"
        X = 0
        Y = 152.91D
        Calcular()
        If EncBomb Then Exit Sub
        X = 500
        Y = 145.14D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 137.82D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1500
        Y = 129.5D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 118.65D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2500
        Y = 104.54D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000
        Y = 88.96D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3500
        Y = 69.33D
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000
        Y = 47.35D
        Calcular()
        If EncBomb Then Exit Sub
        ' Adding or reordering a model means copying a whole block, BombaTipo line included, and
        ' keeping its guards, or points would be sent under the wrong model name.
        BombaTipo = "BF4S33"
        X = 0
        Y = 200.85D
        Calcular()
        If EncBomb Then Exit Sub
        X = 500
        Y = 191.15D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 181.84D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1500
        Y = 171.49D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 155.68D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2500
        Y = 138.34D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000
        Y = 116.98D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3500
        Y = 90.79D
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000
        Y = 59.14D
        Calcular()
        If EncBomb Then Exit Sub
        BombaTipo = "BF4S40"
        X = 0
        Y = 240.56D
        Calcular()
        If EncBomb Then Exit Sub
        X = 500
        Y = 227.37D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 215.45D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1500
        Y = 201.31D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 181.97D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2500
        Y = 160.12D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000
        Y = 133.93D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3500
        Y = 102.45D
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000
        Y = 66.62D
        Calcular()
        If EncBomb Then Exit Sub
        ' Each point takes three statements plus a guard; dropping the guard after a call would
        ' let a later point overwrite the X and Y of an accepted one.
        BombaTipo = "BF4S48"
        X = 0
        Y = 292.19D
        Calcular()
        If EncBomb Then Exit Sub
        X = 500
        Y = 277.22D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 263.36D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1500
        Y = 246.96D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 223.41D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2500
        Y = 198.59D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000
        Y = 167.83D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3500
        Y = 130.24D
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000
        Y = 85.96D
        Calcular()
        If EncBomb Then Exit Sub
        BombaTipo = "BF4S58"
        X = 0
        Y = 353.17D
        Calcular()
        If EncBomb Then Exit Sub
        X = 500
        Y = 335.63D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 319.46D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1500
        Y = 299.54D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 272.3D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2500
        Y = 241.87D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000
        Y = 204.54D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3500
        Y = 158.88D
        Calcular()
        If EncBomb Then Exit Sub
        X = 4000
        Y = 104.67D
        Calcular()
        If EncBomb Then Exit Sub
        ' Last and highest curve, running from 411.33 at X 0 down to 121.46 at X 4000.
        BombaTipo = "BF4S68"
        X = 0
        Y = 411.33D
        Calcular()
        If EncBomb Then Exit Sub
        X = 500
        Y = 389.97D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1000
        Y = 372.99D
        Calcular()
        If EncBomb Then Exit Sub
        X = 1500
        Y = 348.89D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2000
        Y = 316.23D
        Calcular()
        If EncBomb Then Exit Sub
        X = 2500
        Y = 280.63D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3000
        Y = 238.21D
        Calcular()
        If EncBomb Then Exit Sub
        X = 3500
        Y = 184.65D
        Calcular()
        If EncBomb Then Exit Sub
        ' The last values this method assigns are BF4S68, X 4000 and Y 121.46. If no call sets
        ' EncBomb, the method falls through End Sub with EncBomb still False, and the caller must
        ' test that flag rather than assume a model was chosen.
        X = 4000
        Y = 121.46D
        Calcular()
        If EncBomb Then Exit Sub
    End Sub
#End Region


End Module
