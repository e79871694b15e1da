Partial Module ModuloBombas
    ''' <summary>
    ''' Tries each high-flow BF20S model in turn by passing its head-versus-flow points to Calcular,
    ''' one point per call. It returns on the first call that leaves EncBomb True, so every later
    ''' point and model is skipped.
    ''' </summary>
    Public Sub BF20SCaudAlt()
        ' EncBomb must start False. A True left over from an earlier search would make the first
        ' check return at once with BombaTipo still "BF20S2".
        EncBomb = False
        ' X1 and Y1 are zeroed here, before the first Calcular call of the search. The sub zeroes
        ' them again only at the start of the BF20S4 block. From BF20S5 on, no line here touches
        ' them, so whatever value they hold when one model's last call returns is what the next
        ' model's first call starts with.
        X1 = 0
        Y1 = 0
        ' BombaFamilia is set only once, here. All the models below share it, and only BombaTipo
        ' changes from one block to the next.
        BombaFamilia = "BF20S"
        ' Set before the first point so that a match on the very first call, at X = 0 with head
        ' 13.1, already reports BF20S2. Every later block changes the name the same way, as its
        ' first statement, before any of its own points are tried.
        BombaTipo = "BF20S2"
        'BF20S caudal alto
        X = 0 : Y = 13.1
        ' This is the first call of the whole search: zero flow and the highest head of the
        ' smallest model. Within a curve, points run from low flow to high. So for one model, a
        ' match at a lower flow is reported and the higher-flow points are never reached.
        Calcular()
        ' Exiting here leaves BombaTipo naming the model whose point matched. Nothing after the
        ' Calcular call in this sub assigns it again before returning.
        If EncBomb = True Then Exit Sub
        ' X and Y are overwritten together before every Calcular call, and neither is cleared
        ' between blocks. Each curve steps X by 1000 up to 20000, so a full curve from X = 0 has
        ' 21 points.
        X = 1000 : Y = 12.94
        ' Along this curve the head drop between neighbouring points grows with flow. From 0 to
        ' 1000 it falls 0.16 (13.1 to 12.94), and from 19000 to 20000 it falls 0.92 (4.73 to
        ' 3.81). The other blocks' curves steepen toward high flow in the same general way.
        Calcular()
        ' Each check reads EncBomb right after the call that may have changed it. No line in this
        ' sub assigns True, so a stop here can only follow a Calcular call that left EncBomb True.
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 12.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 12.53
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 12.27
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 11.96
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 11.64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 11.32
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 11.01
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 10.67
        Calcular()
        If EncBomb = True Then Exit Sub
        ' At X = 10000 this model gives 10.3. The same flow gives 20.22, 25.65, 39.69, 54.93,
        ' 68.64, 75.56, 92.07, 105.74, 122.72, 135.42 and 143.57 in the later blocks, in order. At
        ' this flow each block therefore offers more head than the one before it.
        X = 10000 : Y = 10.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 9.88
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 9.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 8.89
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 8.34
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 7.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 7.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 6.41
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 5.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 4.73
        Calcular()
        If EncBomb = True Then Exit Sub
        ' Last BF20S2 point. No block in this sub passes a flow above 20000, so this is also the
        ' highest flow any model is tried at.
        X = 20000 : Y = 3.81
        Calcular()
        ' The check after a block's last point is needed. Without it, a match on that point would
        ' fall through to the next BombaTipo assignment, and the sub would report the wrong model.
        If EncBomb = True Then Exit Sub

        ' Models run in ascending stage count: 2, 4, 5, 8, 11, 14, 15, 18, 21, 24, 27 and 29.
        ' Because the sub stops at the first match, the fitting model with the fewest stages is
        ' the one reported. A new model must be inserted at its place in this order to keep that
        ' true.
        BombaTipo = "BF20S4"
        'BF20S caudal alto
        X1 = 0 : Y1 = 0
        ' Head at X = 0 grows roughly in proportion to stage count. For example, 24.88 / 4 is
        ' about 6.2 per stage, and 49.6 / 8 and 67.6 / 11 are about 6.2 and 6.1, which helps when
        ' checking values for a model added here.
        X = 0 : Y = 24.88
        ' First BF20S4 call. BombaTipo has just changed, and X1 and Y1 were zeroed on the line
        ' above. That makes BF20S4 the only model after BF20S2 that starts its curve with both at
        ' zero.
        Calcular()
        If EncBomb = True Then Exit Sub
        ' The head here equals the head at X = 0 (24.88), so the first two calls of this model
        ' pass the same Y with different X. BF20S5 starts the same way, with 31.54 at both 0 and
        ' 1000.
        X = 1000 : Y = 24.88
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 24.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 24.29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 23.82
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 23.27
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 22.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 22.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 21.15
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 20.93
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 20.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 19.39
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 18.46
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 17.44
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 16.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 15.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 13.97
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 12.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 11.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 9.49
        Calcular()
        If EncBomb = True Then Exit Sub
        ' Last BF20S4 point, with head 7.83 at 20000. Across the family, the head at 20000 ranges
        ' from about 29% of the zero-flow head (BF20S2: 3.81 / 13.1) to about 37% (BF20S18: 41.75
        ' / 112.6, and BF20S24: 55.25 / 149.1).
        X = 20000 : Y = 7.83
        Calcular()
        If EncBomb = True Then Exit Sub

        ' This block sets BombaTipo before its first point, like every other block. The order
        ' matters because a match on X = 0 must already report "BF20S5".
        BombaTipo = "BF20S5"
        'BF20S caudal alto
        X = 0 : Y = 31.54
        ' First BF20S5 call. BombaTipo has just changed, but this block does not reset X1 and Y1.
        ' They still hold whatever they had after the last BF20S4 call.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000 : Y = 31.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 30.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 30.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 29.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 29.23
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 28.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 28
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 27.31
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 26.54
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 25.65
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 24.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 23.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 22.25
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 20.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 19.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 17.96
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 16.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 14.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 12.63
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF20S5 ends at 10.69, about 34% of its zero-flow head of 31.54. It reaches only 7.83
        ' less than BF20S4 gets at 17000 (12.6), an example of how the curves of neighbouring
        ' models overlap.
        X = 20000 : Y = 10.69
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Each block is self-contained: the name, then X = 0 to 20000 with a Calcular call and an
        ' EncBomb check after every point. A new model needs the same shape.
        BombaTipo = "BF20S8"
        'BF20S caudal alto
        X = 0 : Y = 49.6
        ' BF20S8 starts at 49.6. That is 18.06 above BF20S5's 31.54 for three more stages, about
        ' 6.0 per added stage, close to the per-stage step seen across the family.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000 : Y = 49.05
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 48.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 47.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 46.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 45.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 44.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 43.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 42.23
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 40.98
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 39.69
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 38.41
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 36.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 34.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 32.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 30.78
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 28.35
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 25.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 22.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 19.96
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF20S8's last head, 16.94, is below BF20S4's head at 13000 (17.44). The curves of
        ' different models overlap in head, so a given head value turns up in several blocks at
        ' different flows. When more than one could be accepted, block order decides which model
        ' is reported.
        X = 20000 : Y = 16.94
        Calcular()
        If EncBomb = True Then Exit Sub

        ' BF20S11 starts at 67.6, which is 18 above BF20S8's 49.6 for three more stages, or 6.0
        ' per stage (18 / 3).
        BombaTipo = "BF20S11"
        'BF20S caudal alto
        X = 0 : Y = 67.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000 : Y = 66.88
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 66.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 65.22
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 64.19
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 62.94
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 61.45
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 59.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 58.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 56.53
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 54.93
        Calcular()
        If EncBomb = True Then Exit Sub
        ' The step between points widens along this curve: 54.93 to 53.13 is a drop of 1.8, then
        ' 2.21 to 50.92, then 2.62 to 48.3. A single mistyped value here would show up as a break
        ' in that pattern.
        X = 11000 : Y = 53.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 50.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 48.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 45.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 42.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 38.55
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 34.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 31.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 27.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000 : Y = 23.23
        Calcular()
        If EncBomb = True Then Exit Sub

        ' BF20S14 starts at 85.1, which is 17.5 above BF20S11 for three more stages, about 5.8 per
        ' stage.
        BombaTipo = "BF20S14"
        'BF20S caudal alto
        X = 0 : Y = 85.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000 : Y = 84.28
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 83.86
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 82.25
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 80.86
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 79.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 77.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 74.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 72.75
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 70.71
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 68.64
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 66.34
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 63.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 60.39
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 56.71
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 52.63
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 48.24
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 43.58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 38.71
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 33.7
        Calcular()
        If EncBomb = True Then Exit Sub
        ' Last BF20S14 point. Its 28.61 at 20000 is about 34% of its 85.1 at zero flow.
        X = 20000 : Y = 28.61
        Calcular()
        If EncBomb = True Then Exit Sub

        ' Only one stage separates BF20S14 and BF20S15, and their zero-flow heads differ by 7.5
        ' (92.6 − 85.1). That is the smallest jump between consecutive blocks in this sub, so
        ' their curves lie close together and a point that fits both is reported as BF20S14.
        BombaTipo = "BF20S15"
        'BF20S caudal alto
        X = 0 : Y = 92.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000 : Y = 91.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 90.81
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 89.71
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 88.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 86.7
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 84.76
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 82.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 80.34
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 77.99
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 75.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 72.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 69.95
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 66.53
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 62.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 58.4
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 53.77
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 48.84
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 43.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 38.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000 : Y = 32.84
        Calcular()
        If EncBomb = True Then Exit Sub

        ' BF20S18 starts at 112.6, which is 20 above BF20S15 for three more stages, about 6.7 per
        ' stage. The per-stage head is close to constant across the family but not exact, so it is
        ' only a rough check on new values.
        BombaTipo = "BF20S18"
        'BF20S caudal alto
        X = 0 : Y = 112.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000 : Y = 111.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 110.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 109.32
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 107.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 105.55
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 103.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 100.36
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 97.59
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 94.87
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 92.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 89.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 85.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 81.37
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 76.66
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 71.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 65.94
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 60.09
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 54.05
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 47.92
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000 : Y = 41.75
        Calcular()
        If EncBomb = True Then Exit Sub

        ' BF20S21 starts at 129.3, which is 16.7 above BF20S18 for three more stages, about 5.6
        ' per stage.
        BombaTipo = "BF20S21"
        'BF20S caudal alto
        X = 0 : Y = 129.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000 : Y = 128.33
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 127.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 125.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 123.23
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 120.52
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 117.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 114.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 112.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 109.13
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 105.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 101.74
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 97.14
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 92.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 86.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 80.57
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 74.3
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 67.62
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 60.48
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 52.97
        Calcular()
        If EncBomb = True Then Exit Sub
        ' BF20S21 ends at 45.21. That is about 35% of its 129.3 zero-flow head, and above
        ' BF20S18's 41.75 at the same flow.
        X = 20000 : Y = 45.21
        Calcular()
        If EncBomb = True Then Exit Sub


        ' BF20S24 starts at 149.1, which is 19.8 above BF20S21 for three more stages, about 6.6
        ' per stage.
        BombaTipo = "BF20S24"
        'BF20S caudal alto
        X = 0 : Y = 149.1
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000 : Y = 148.04
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 146.82
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 145.26
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 143.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 140.39
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 137.09
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 133.58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 130.07
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 126.5
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 122.72
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 118.56
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 113.81
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 108.31
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 102.08
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 95.21
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 87.81
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 80.04
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 71.97
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 63.68
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 20000 : Y = 55.25
        Calcular()
        If EncBomb = True Then Exit Sub


        ' BF20S27 starts at 165.8, which is 16.7 above BF20S24. That is the same gap as between
        ' BF20S18 and BF20S21.
        BombaTipo = "BF20S27"
        'BF20S caudal alto
        X = 0 : Y = 165.8
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000 : Y = 164.28
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 162.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 160.58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 158.02
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 154.81
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 151.11
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 147.17
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 143.27
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 139.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 135.42
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 130.6
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 124.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 117.29
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 109.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 102.18
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 16000 : Y = 94.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 86.58
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 77.84
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 68.41
        Calcular()
        If EncBomb = True Then Exit Sub
        ' Last BF20S27 point. Its 58.4 is about 35% of 165.8, and the block ends with the same
        ' exit check as every other point.
        X = 20000 : Y = 58.4
        Calcular()
        If EncBomb = True Then Exit Sub


        ' This is the last and highest-stage model in the family, so its curve is tried only after
        ' every smaller model has failed on all of its points.
        BombaTipo = "BF20S29"
        'BF20S caudal alto
        X = 0 : Y = 177.13
        ' First BF20S29 call. The zero-flow head of 177.13 is 11.33 above BF20S27 for two more
        ' stages, about 5.7 per stage. Over the whole model, 177.13 / 29 comes to about 6.1 per
        ' stage, against 13.1 / 2 = 6.55 for BF20S2.
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 1000 : Y = 175.39
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 2000 : Y = 173.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 3000 : Y = 171.25
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 4000 : Y = 168.47
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 5000 : Y = 164.98
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 6000 : Y = 160.9
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 7000 : Y = 156.51
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 8000 : Y = 152.12
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 9000 : Y = 147.91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 10000 : Y = 143.57
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 11000 : Y = 138.61
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 12000 : Y = 132.49
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 13000 : Y = 125.19
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 14000 : Y = 117.06
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 15000 : Y = 108.59
        Calcular()
        If EncBomb = True Then Exit Sub
        ' From here the head values are rounder than in the rest of the curve (100, then 91), but
        ' they continue the same falling trend. Each drop is close to the 8.6 and 8.5 drops just
        ' before it and the 9.3 drop just after.
        X = 16000 : Y = 100
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 17000 : Y = 91
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 18000 : Y = 81.67
        Calcular()
        If EncBomb = True Then Exit Sub
        X = 19000 : Y = 71.88
        Calcular()
        If EncBomb = True Then Exit Sub
        ' This is the final point of the search. If no earlier call matched, all 12 models with 21
        ' points each have been tried, for 252 Calcular calls in total, each with a new X and Y
        ' set just before it.
        X = 20000 : Y = 61.77
        Calcular()
        ' If the sub runs past this check, no call set EncBomb, so it is False on return. The last
        ' name assigned here is "BF20S29", so a caller must test EncBomb, not BombaTipo, to know
        ' whether any model fitted.
        If EncBomb = True Then Exit Sub
    End Sub


End Module
