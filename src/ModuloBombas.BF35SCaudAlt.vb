Partial Module ModuloBombas

    ''' <summary>
    ''' Checks the BF35S models from fewest to most stages, in CarregElemBomba's order, and each
    ''' model's points from zero flow upward (the flows of BF35CaudAltExtra). It returns on the first
    ''' point for which Calcular sets EncBomb.
    ''' </summary>
    Public Sub BF35SCaudAlt()
        ' BombaFamilia is written once here and never changed for the rest of the method. Every
        ' Calcular call below therefore runs with the family set to "BF35S", and only BombaTipo, X
        ' and Y change between calls. Calcular takes no arguments, so these shared variables are
        ' the only channel this method has for handing it a model and a point.
        BombaFamilia = "BF35S"
        ' Each early-exit test below reads EncBomb right after a Calcular call. Clearing it here
        ' means a True left over from an earlier search cannot trigger an exit after the very
        ' first call, unless Calcular itself clears the flag. The method leaves early only on
        ' True. So if control falls through past the last test, EncBomb was not True after the
        ' final call.
        EncBomb = False
        ' X1 and Y1 are set to zero once and never assigned again in this method. Between calls
        ' they hold whatever Calcular leaves in them, and they are not reset when BombaTipo
        ' switches to the next model. The first call of a search is the only one sure to see both
        ' at zero.
        X1 = 0 : Y1 = 0
        ' Every model block has the same shape: one BombaTipo assignment, then 29 X/Y pairs. X
        ' steps by 2000 from 0 to 14000, then by 1000 from 15000 to 35000. There are 19 blocks, so
        ' a search in which no call sets EncBomb runs Calcular 19 × 29 = 551 times. Keep new
        ' blocks in this shape so that every model is tried at the same X values.
        BombaTipo = "BF35S2"
        ' X and Y are assigned together on one line before each call, so Calcular always sees a
        ' pair from the same row of this table. The D suffix makes each Y literal a Decimal, so
        ' 24.62 is written exactly rather than as a binary floating-point value. How much
        ' precision survives depends on how Y is declared. In this block Y falls at every step,
        ' from 24.62 at X = 0 to 8.1 at X = 35000.
        X = 0 : Y = 24.62D
        ' The colon joins two statements on one line: Calcular runs first, then EncBomb is tested.
        ' Exit Sub skips every remaining point and model. On a match, BombaTipo, X and Y therefore
        ' still hold the matching model and point for the caller to read. Example: a match on this
        ' first call leaves BombaTipo = "BF35S2", X = 0 and Y = 24.62.
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 24.09D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 23.32D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 22.63D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 21.67D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 20.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 19.9D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 18.97D
        Calcular() : If EncBomb = True Then Exit Sub
        ' From here the X spacing halves from 2000 to 1000, so points are twice as dense over
        ' 15000 to 35000. In BF35S2 the step just before this point drops Y by 19.9 − 18.97 = 0.93
        ' over 2000, and the step after it drops 18.5 − 18.15 = 0.35 over 1000. Adding or removing
        ' a point changes which X values are tried, and so where the first match can land.
        X = 15000 : Y = 18.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 18.15D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 17.82D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 17.51D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 17.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 16.88D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 16.53D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 16.15D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 15.72D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 15.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 14.74D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 14.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 13.64D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 13.1D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 12.54D
        Calcular() : If EncBomb = True Then Exit Sub
        ' Over its last six points BF35S2 falls fastest. Y goes from 11.86 at X = 30000 to 8.1 at
        ' X = 35000, a drop of 3.76, or about 0.75 per 1000. Between 16000 and 20000 the fall is
        ' about 0.32 per 1000 (18.15 down to 16.88).
        X = 30000 : Y = 11.86D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 11.05D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 10.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 9.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 8.78D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 8.1D
        ' This is the last point tried for BF35S2. If EncBomb is still not True here, control
        ' falls straight into the next block, and X1, Y1 and EncBomb are not reset. The next
        ' model's first call starts from whatever state this call left behind, apart from
        ' BombaTipo, X and Y, which the next two lines overwrite.
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S3 starts at 35.53 for X = 0 and ends at 10.8 for X = 35000, above BF35S2's 24.62
        ' and 8.1. At X = 20000 it is 23.86 against 16.88. Models are tried in the order listed,
        ' so a BF35S3 point is reached only after all 29 BF35S2 calls returned without EncBomb
        ' being True. Dividing 35.53 by 3 gives 11.84, against 24.62 / 2 = 12.31 for the block
        ' above.
        BombaTipo = "BF35S3"
        X = 0 : Y = 35.53D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 34.77D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 33.66D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 32.67D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 31.28D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 29.96D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 28.73D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 27.38D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 26.7D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 26.08D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 25.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 24.95D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 24.41D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 23.86D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 23.27D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 22.64D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 21.95D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 21.21D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 20.42D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 19.59D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 18.75D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 17.94D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 17.1D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S3's tail matches BF35S2's. From X = 30000 to 35000, Y falls 16.11 − 10.8 = 5.31.
        ' That is more than a fifth of the block's whole drop of 24.73, packed into the last
        ' seventh of the X range.
        X = 30000 : Y = 16.11D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 14.96D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 13.82D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 12.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 11.75D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 10.8D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S4 runs from 46.85 at X = 0 to 13.8 at X = 35000, a drop of 33.05. Dividing the X =
        ' 0 value by the suffix number gives 11.71, close to BF35S3's 11.84 but not equal. At X =
        ' 20000, BF35S2 doubled would give 33.76, while this block has 31.21. The rows are not
        ' multiples of one base row, so each block's literals must be kept up on their own.
        BombaTipo = "BF35S4"
        X = 0 : Y = 46.85D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 45.83D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 44.37D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 43.07D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 41.24D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 39.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 37.87D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 36.1D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 35.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 34.33D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 33.52D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 32.74D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 31.98D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 31.21D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 30.39D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 29.53D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 28.58D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 27.57D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 26.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 25.38D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 24.26D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 23.17D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 22.05D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 20.75D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 19.23D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 17.74D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 16.35D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 15.04D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 13.8D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S5 runs from 58.56 to 17.2, a drop of 41.36. Its X = 0 value divided by 5 is 11.712,
        ' almost the 11.7125 of BF35S4. The rows still differ point by point: at X = 20000, 38.98
        ' / 5 = 7.796 against 31.21 / 4 = 7.8025. Neither block can be produced by scaling the
        ' other.
        BombaTipo = "BF35S5"
        X = 0 : Y = 58.56D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 57.29D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 55.46D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 53.83D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 51.55D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 49.37D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 47.34D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 45.13D
        Calcular() : If EncBomb = True Then Exit Sub
        ' Worked example of the exit order: suppose Calcular first sets EncBomb on this call. The
        ' three earlier blocks have used 3 × 29 = 87 calls, and this is the ninth point of BF35S5,
        ' so the method returns after call 96. It leaves BombaTipo "BF35S5", X 15000 and Y 44, and
        ' no later model is tried.
        X = 15000 : Y = 44D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 42.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 41.88D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 40.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 39.96D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 38.98D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 37.96D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 36.87D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 35.69D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 34.42D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 33.08D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 31.68D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 30.28D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 28.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 27.51D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 25.88D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 23.99D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 22.12D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 20.39D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 18.75D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 17.2D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S6 follows BF35S5 directly, but the next block jumps from suffix 6 to 8. Later
        ' blocks skip more: there is no 7, 13, 16, 19, 21, 22, 24, 26, 27 or 29. Only the names in
        ' these BombaTipo assignments can be left in BombaTipo by this method. This block runs
        ' from 69.87 at X = 0 down to 22.3 at X = 35000.
        BombaTipo = "BF35S6"
        X = 0 : Y = 69.87D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 68.36D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 66.18D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 64.23D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 61.51D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 58.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 56.48D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 53.84D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 52.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 51.42D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 50.4D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 49.45D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 48.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 47.51D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 46.46D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 45.32D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 44.05D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 42.66D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 41.17D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 39.59D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 38D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 36.43D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 34.81D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 32.88D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 30.6D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 28.33D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 26.22D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 24.21D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 22.3D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S8 starts at 93.03, which divided by 8 gives 11.63. The gap from the previous
        ' block's first value is 93.03 − 69.87 = 23.16. That is about twice the gap between
        ' neighbouring blocks elsewhere, such as 58.56 − 46.85 = 11.71, matching the two-step jump
        ' in suffix from 6 to 8.
        BombaTipo = "BF35S8"
        X = 0 : Y = 93.03D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 91.02D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 88.11D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 85.52D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 81.89D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 78.44D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 75.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 71.69D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 69.9D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 68.23D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 66.68D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 65.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 63.74D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 62.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 60.68D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 59D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 57.17D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 55.19D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 53.1D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 50.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 48.71D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 46.56D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 44.35D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 41.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 38.74D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 35.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 33.01D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 30.38D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 27.9D
        Calcular() : If EncBomb = True Then Exit Sub
        ' In BF35S9, Y goes down at every step, from 104.74 at X = 0 to 32.1 at X = 35000. Walking
        ' X upward therefore also walks Y downward. The first point tried in this block has its
        ' highest Y, and the last point has its lowest.
        BombaTipo = "BF35S9"
        X = 0 : Y = 104.74D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 102.47D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 99.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 96.29D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 92.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 88.31D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 84.67D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 80.71D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 78.7D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 76.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 75.24D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 73.65D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 72.08D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 70.47D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 68.77D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 66.94D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 64.93D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 62.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 60.44D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 58.01D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 55.56D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 53.17D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 50.7D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 47.79D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 44.39D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 41.01D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 37.89D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 34.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 32.1D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S10 runs from 116.32 to 35.6, a drop of 80.72, and 116.32 / 10 = 11.632 at X = 0. At
        ' X = 15000, the first point with 1000 spacing, Y is 87.4. The step into it from X = 14000
        ' is 89.64 − 87.4 = 2.24.
        BombaTipo = "BF35S10"
        X = 0 : Y = 116.32D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 113.8D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 110.17D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 106.93D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 102.39D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 98.08D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 94.03D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 89.64D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 87.4D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 85.41D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 83.54D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 81.77D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 80.03D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 78.24D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 76.34D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 74.31D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 72.07D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 69.65D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 67.08D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 64.37D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 61.65D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 58.99D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 56.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 53.02D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 49.24D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 45.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 42.03D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 38.72D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 35.6D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S11 rises more from its neighbour than most blocks do. At X = 0 it is 131.75 −
        ' 116.32 = 15.43 above BF35S10, while BF35S10 is only 116.32 − 104.74 = 11.58 above
        ' BF35S9. Per suffix it gives 131.75 / 11 = 11.98, above BF35S10's 11.63. This confirms
        ' again that the rows are not proportional to the suffix.
        BombaTipo = "BF35S11"
        X = 0 : Y = 131.75D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 128.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 124.79D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 121.12D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 115.98D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 111.09D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 106.51D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 101.53D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 99D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 96.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 94.16D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 91.95D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 89.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 87.54D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 85.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 82.73D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 80.04D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 77.17D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 74.14D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 70.97D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 67.81D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 64.72D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 61.56D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 57.89D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 53.63D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 49.43D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 45.56D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 41.87D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 38.4D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S12 spans 143.6 to 41.8, a drop of 101.8. Its per-suffix value at X = 0 is 143.6 /
        ' 12 = 11.97, close to BF35S11's 11.98. As with every block here, the figures are literals
        ' in the method, not computed from a formula, so changing a curve means editing each of
        ' its 29 lines.
        BombaTipo = "BF35S12"
        X = 0 : Y = 143.6D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 140.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 136.01D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 132.01D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 126.41D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 121.08D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 116.08D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 110.66D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 107.9D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 105.17D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 102.62D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 100.19D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 97.81D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 95.38D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 92.83D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 90.13D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 87.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 84.06D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 80.75D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 77.3D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 73.85D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 70.49D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 67.04D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 63.03D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 58.4D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 53.82D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 49.6D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 45.58D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 41.8D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S14 follows BF35S12 and skips 13. Its row runs from 163.3 to 45.6, a drop of 117.7.
        ' Going down the method, the X = 0 value, the X = 35000 value and the total drop each grow
        ' from one block to the next. For example, the drops run 16.52, 24.73, 33.05 and so on, up
        ' to 245.97 for the last block.
        BombaTipo = "BF35S14"
        X = 0 : Y = 163.3D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 159.77D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 154.66D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 150.12D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 143.75D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 137.69D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 132.01D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 125.84D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 122.7D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 119.36D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 116.22D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 113.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 110.33D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 107.37D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 104.29D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 101.05D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 97.56D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 93.86D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 89.97D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 85.95D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 81.94D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 78.05D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 74.07D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 69.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 64.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 59.09D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 54.34D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 49.83D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 45.6D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S15 runs from 174.87 to 48.7. Around the change in spacing, Y drops 134.76 − 131.4 =
        ' 3.36 over the 2000 step into X = 15000. It then drops 131.4 − 127.8 = 3.6 over the 1000
        ' step out of it, so the per-1000 fall more than doubles at the first 1000-spaced step.
        BombaTipo = "BF35S15"
        X = 0 : Y = 174.87D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 171.09D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 165.63D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 160.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 153.94D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 147.45D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 141.37D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 134.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 131.4D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 127.8D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 124.43D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 121.23D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 118.09D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 114.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 111.59D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 108.12D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 104.37D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 100.39D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 96.23D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 91.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 87.61D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 83.44D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 79.18D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 74.28D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 68.66D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 63.14D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 58.05D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 53.22D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 48.7D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S17 runs from 201.76 to 57.3. Twelve blocks come before it, so its first point is
        ' Calcular call 12 × 29 + 1 = 349. It is reached only if all 348 earlier calls returned
        ' without EncBomb being True.
        BombaTipo = "BF35S17"
        X = 0 : Y = 201.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 197.4D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 191.09D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 185.48D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 177.6D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 170.12D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 163.1D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 155.48D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 151.6D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 147.59D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 143.83D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 140.26D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 136.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 133.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 129.48D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 125.57D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 121.33D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 116.82D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 112.09D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 107.16D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 102.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 97.48D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 92.59D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 86.95D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 80.45D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 74.06D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 68.16D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 62.56D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 57.3D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S18 runs from 213.6 to 60.6, a drop of exactly 153. Its per-suffix value at X = 0,
        ' 213.6 / 18 = 11.87, is close to BF35S17's 201.76 / 17 = 11.87. The next block, BF35S20,
        ' gives 232.5 / 20 = 11.625.
        BombaTipo = "BF35S18"
        X = 0 : Y = 213.6D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 208.99D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 202.31D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 196.36D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 188.03D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 180.1D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 172.67D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 164.61D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 160.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 156.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 152.26D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 148.48D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 144.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 140.98D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 137.04D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 132.89D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 128.4D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 123.63D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 118.61D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 113.39D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 108.19D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 103.13D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 97.96D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 91.98D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 85.11D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 78.33D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 72.1D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 66.17D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 60.6D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S20 runs from 232.5 to 68.1. At X = 20000 the last few blocks read 133.2 for
        ' BF35S17, 140.98 for BF35S18 and 154.66 here. The value rises with each later block at
        ' this X, as it does at X = 0 and X = 35000.
        BombaTipo = "BF35S20"
        X = 0 : Y = 232.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 227.48D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 220.21D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 213.74D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 204.67D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 196.04D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 187.95D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 179.17D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 174.7D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 170.34D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 166.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 162.37D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 158.56D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 154.66D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 150.57D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 146.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 141.53D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 136.48D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 131.15D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 125.58D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 120.01D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 114.58D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 109.01D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 102.53D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 95.02D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 87.6D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 80.75D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 74.23D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 68.1D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S23 runs from 269.76 at X = 0 to 74.9 at X = 35000. Its end-to-start ratio is about
        ' 0.278, against 8.1 / 24.62 ≈ 0.329 for BF35S2. Of these two blocks, this one loses the
        ' larger share of its Y across the X range.
        BombaTipo = "BF35S23"
        X = 0 : Y = 269.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 263.93D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 255.5D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 247.99D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 237.47D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 227.46D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 218.08D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 207.89D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 202.7D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 197.13D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 191.9D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 186.94D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 182.07D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 177.13D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 172D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 166.62D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 160.81D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 154.66D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 148.22D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 141.55D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 134.92D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 128.46D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 121.89D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 114.33D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 105.66D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 97.15D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 89.31D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 81.87D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 74.9D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S25 runs from 293.19 to 81.4, a drop of 211.79. Its first point is Calcular call 16
        ' × 29 + 1 = 465, and 293.19 / 25 = 11.73 at X = 0, close to BF35S23's 11.73.
        BombaTipo = "BF35S25"
        X = 0 : Y = 293.19D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 286.85D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 277.69D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 269.53D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 258.09D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 247.21D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 237.01D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 225.94D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 220.3D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 214.24D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 208.56D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 203.17D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 197.88D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 192.51D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 186.93D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 181.08D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 174.77D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 168.09D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 161.09D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 153.84D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 146.63D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 139.62D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 132.47D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 124.25D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 114.84D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 105.58D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 97.06D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 88.98D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 81.4D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S28 runs from 326.06 to 96.5. Several points here are whole numbers, such as 245 at
        ' X = 15000, 239 at X = 16000 and 154 at X = 29000. Written as 245D and so on, they are
        ' still Decimal literals, the same type as the fractional values around them.
        BombaTipo = "BF35S28"
        X = 0 : Y = 326.06D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 319.01D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 308.82D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 299.75D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 287.02D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 274.93D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 263.58D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 251.27D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 245D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 239D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 233.39D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 228.06D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 222.82D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 217.46D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 211.82D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 205.84D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 199.3D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 192.29D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 184.88D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 177.12D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 169.36D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 161.78D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 154D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 144.91D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 134.36D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 123.94D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 114.31D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 105.14D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 96.5D
        Calcular() : If EncBomb = True Then Exit Sub
        ' BF35S30 is the last block. If none of its 29 calls sets EncBomb, the method ends with
        ' BombaTipo "BF35S30", X 35000 and Y 103.34 still assigned, and EncBomb not True.
        ' BombaTipo is non-empty after both a match and a failed search, so a caller must read
        ' EncBomb to tell the two apart.
        BombaTipo = "BF35S30"
        X = 0 : Y = 349.31D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 2000 : Y = 341.76D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 4000 : Y = 330.84D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 6000 : Y = 321.12D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 8000 : Y = 307.49D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 10000 : Y = 294.53D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 12000 : Y = 282.38D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 14000 : Y = 269.19D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 15000 : Y = 262.47D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 16000 : Y = 256.04D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 17000 : Y = 250.02D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 18000 : Y = 244.31D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 19000 : Y = 238.69D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 20000 : Y = 232.94D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 21000 : Y = 226.9D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 22000 : Y = 220.49D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 23000 : Y = 213.48D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 24000 : Y = 205.97D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 25000 : Y = 198.02D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 26000 : Y = 189.71D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 27000 : Y = 181.39D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 28000 : Y = 173.27D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 29000 : Y = 164.93D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 30000 : Y = 155.2D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 31000 : Y = 143.9D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 32000 : Y = 132.73D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 33000 : Y = 122.42D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 34000 : Y = 112.59D
        Calcular() : If EncBomb = True Then Exit Sub
        X = 35000 : Y = 103.34D
        ' Nothing follows this Exit Sub, so here it has the same effect as reaching End Sub; the
        ' two outcomes differ only in the value left in EncBomb. A new model must go in as a full
        ' block at the place where it should be tried. Where it sits decides which model wins when
        ' more than one would match, because the first True ends the search.
        Calcular() : If EncBomb = True Then Exit Sub
    End Sub

End Module
