' Steps through a fixed table of curve points for the BF6V family, one candidate model after
' another, handing each point to Calcular through the module's shared variables. For each of ten
' BombaTipo values it loads thirteen X, Y pairs, with X rising from 0 to 6000 in steps of 500 and
' Y falling, and it calls Calcular after every pair. EncBomb is cleared on entry and tested after
' each call, and it ends the routine as soon as it reads True. So the model and point left in
' BombaTipo, X and Y are the first match in table order. Models are tried from the smallest
' starting Y (53) to the largest (273), and within each model from X = 0 upward.
Partial Module ModuloBombas

    ''' <summary>
    ''' Returns nothing, so callers read BombaTipo, X, Y and EncBomb afterwards. Example: if EncBomb
    ''' first reads True after the BF6V9 point at X = 1500, the routine leaves BombaTipo = "BF6V9",
    ''' X = 1500 and Y = 66.4, and it skips every later point and model. If no call sets it, the
    ''' routine ends with EncBomb False and the last point still loaded (BF6V32, X = 6000, Y = 45),
    ''' so callers must check EncBomb rather than trust BombaTipo.
    ''' </summary>
    Sub BF6VCaudAlt()
        ' Set once before any table and never changed afterward, so every Calcular call in this
        ' routine runs with the family value "BF6V".
        BombaFamilia = "BF6V"
        ' Must come before the first Calcular call, because the early exits only test EncBomb
        ' after each call; a True left over from an earlier search could end the scan at the very
        ' first check.
        EncBomb = False
        ' X1 and Y1 are zeroed here and not assigned again in this routine, so they hold 0 at the
        ' first call and carry whatever Calcular leaves in them from one point to the next.
        X1 = 0
        Y1 = 0
        ' Lowest curve of the family: Y falls from 53 at X = 0 to 7.5 at X = 6000, so this model
        ' gets the first chance to match.
        BombaTipo = "BF6V6"
        X = 0
        Y = 53
        ' Calcular takes no arguments, so the point has to be in the shared X and Y (and the model
        ' in BombaTipo) before the call. Assigning them after the call would pair the call with
        ' the previous point.
        Calcular()
        ' Repeated after every call. If one of these checks is dropped, the next two assignments
        ' overwrite X and Y before the exit, and the reported point no longer matches the call
        ' that set EncBomb.
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 50.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 47.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 45.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 42.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 39.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 36.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 32.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 28.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 18.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 7.5
        Calcular()
        ' Last point of BF6V6. Falling through here moves on to the next model, and X restarts at
        ' 0 below.
        If EncBomb = True Then Exit Sub

        ' Y runs from 77 down to 10, and every point sits above the BF6V6 value at the same X.
        BombaTipo = "BF6V9"
        X = 0
        Y = 77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 73
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 69.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 66.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 56.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 51.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 46.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 41.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 34.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 27.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 19
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 10
        Calcular()
        ' A match anywhere in BF6V9 stops the routine before any larger model is tried, so table
        ' order decides which model wins when several could fit.
        If EncBomb = True Then Exit Sub

        ' Y runs from 104 down to 16.7, and the curve drops faster toward the end: 11.1 per step
        ' from X = 5500 to 6000, against 4.9 from 0 to 500.
        BombaTipo = "BF6V12"
        X = 0
        Y = 104
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 99.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 94.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 90.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 85
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 78.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 72.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 65.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 58.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 49.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 39.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 28.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 16.7
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Y runs from 132 down to 22 over the same thirteen X positions.
        BombaTipo = "BF6V15"
        X = 0
        Y = 132
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 127.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 122
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 115
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 108
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 99.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 91.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 83.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 74.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 22
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Y runs from 156 down to 24.6.
        BombaTipo = "BF6V18"
        X = 0
        Y = 156
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 148.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 142
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 134.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 126.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 116.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 106.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 97.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 86
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 73.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 58.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 41.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 24.6
        Calcular()
        If EncBomb = True Then Exit Sub


        ' Y runs from 183 down to 31.
        BombaTipo = "BF6V21"
        X = 0
        Y = 183
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 176.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 169
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 160
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 150.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 139.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 128.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 117
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 104
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 88
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 71
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 31
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Y runs from 209 down to 32.6.
        BombaTipo = "BF6V24"
        X = 0
        Y = 209
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 200.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 192
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 182.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 172
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 159.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 147.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 135.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 121
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 102.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 79.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 55.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 32.6
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Y runs from 233 down to 41.
        BombaTipo = "BF6V27"
        X = 0
        Y = 233
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 224.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 215
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 204.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 192
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 178.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 165.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 150
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 134
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 115
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 41
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Y runs from 255 down to 43.
        BombaTipo = "BF6V30"
        X = 0
        Y = 255
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 246
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 236
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 224
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 210
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 194.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 178.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 162.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 144.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 121
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 97.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 69.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 43
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Highest and final curve, with Y from 273 down to 45. Adding a model means inserting a
        ' block with the same thirteen X values at the place in this sequence where it should take
        ' priority.
        BombaTipo = "BF6V32"
        X = 0
        Y = 273
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 500
        Y = 261.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000
        Y = 250.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1500
        Y = 238.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000
        Y = 222.2
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2500
        Y = 205.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000
        Y = 188.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3500
        Y = 171.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000
        Y = 152.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4500
        Y = 129
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000
        Y = 103
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5500
        Y = 73.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000
        Y = 45
        Calcular()
        ' The final check behaves the same as reaching End Sub. Falling past it means no point in
        ' any of the ten tables set EncBomb, and the shared variables keep the BF6V32, X = 6000
        ' values.
        If EncBomb = True Then Exit Sub

    End Sub

End Module
