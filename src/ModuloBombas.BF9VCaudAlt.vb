' Searches a fixed sequence of BF9V types for the first point at which the `Calcular` routine
' leaves `EncBomb` True, stopping at that point. `BombaTipo`, `X` and `Y` are shared module state.
' Each point is written into them, and `Calcular` is called with no arguments, so any use it makes
' of the point comes through these fields. `EncBomb` is cleared once at the start and tested after
' every call. Types run in the order 4, 6, 8, 10, 12, 14, 16, 19, 21. Within each type, `X` steps
' from 0 to 9000 in 500s, giving 19 points per type and 171 in all.
Partial Module ModuloBombas

    ''' <summary>
    ''' The whole result is shared state, because the sub takes no parameters. If `EncBomb` is True
    ''' afterwards, `BombaTipo`, `X` and `Y` hold the point at which the scan stopped. If it is
    ''' False, all 171 points were tried and the fields are left on the last BF9V21 point, `X` 9000
    ''' and `Y` 46.52. `BombaFamilia` is overwritten on every call, so a caller that needs its
    ''' previous value must save it first.
    ''' </summary>
    Public Sub BF9VCaudAlt()

        ' Set before any point is tried, so every `Calcular` call in this sub sees the BF9V family
        ' alongside the individual `BombaTipo` values below.
        BombaFamilia = "BF9V"
        ' Cleared here and nowhere else in this sub. A True left by an earlier search therefore
        ' cannot end this one at the first check, and every later check reflects only what
        ' happened during the `Calcular` calls made here.
        EncBomb = False
        ' `X1` and `Y1` are zeroed before the first point and not touched again in this sub. If
        ' `Calcular` reads them, it starts from zero instead of from values left by a previous
        ' run.
        X1 = 0
        Y1 = 0

        'ponto 1
        BombaTipo = "BF9V4"
        ' First BF9V4 point. Every point follows the same three steps: write `X` and `Y`, call
        ' `Calcular`, then leave if `EncBomb` is set. Both values must be assigned before the
        ' call, because `Calcular` receives nothing else; swapping the order would test the
        ' previous point's values.
        X = 0
        Y = 39

        Calcular()

        ' This early exit is what makes the search report the first accepted point. If `EncBomb`
        ' is True here, the remaining 170 points are never tried, and `BombaTipo` stays BF9V4 with
        ' `X` 0 and `Y` 39.
        If EncBomb Then
            Exit Sub
        End If


        'quatro
        X = 500
        ' Within each type `Y` falls as `X` rises. For BF9V4 it goes from 39 at `X` 0 to 37.99 at
        ' 500, a step of 1.01, and down to 7.81 at 9000. The scan runs in ascending `X`, so if two
        ' points of one type would both be accepted, the lower `X` is the one reported.
        Y = 37.99

        Calcular()

        If EncBomb Then
            Exit Sub
        End If
        'quatro
        X = 1000
        Y = 37

        Calcular()

        If EncBomb Then
            Exit Sub
        End If
        'quatro
        X = 1500
        Y = 36.04

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 2000
        Y = 35.02

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 2500
        Y = 33.88

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 3000
        Y = 32.75

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 3500
        Y = 31.71

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 4000
        Y = 30.63

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 4500
        Y = 29.52

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 5000
        ' The steps in `Y` grow from here on. The drop from 29.52 at 4500 to 27.64 at 5000 is
        ' 1.88, against about 1.1 between the earlier points.
        Y = 27.64

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 5500
        Y = 25.71

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 6000
        Y = 23.69

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 6500
        Y = 21.67

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 7000
        Y = 19.68

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 7500
        Y = 16.85

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 8000
        Y = 14.03

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 8500
        Y = 11

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'quatro
        X = 9000
        ' Last BF9V4 point. If it is not accepted, control falls through to BF9V6, where
        ' `BombaTipo` changes and `X` restarts at 0.
        Y = 7.81

        Calcular()

        ' To add or remove a point, copy or delete a whole block of `X`, `Y`, `Calcular` and this
        ' check. Dropping just the check would let the next block overwrite `X` and `Y` and call
        ' `Calcular` again before the first acceptance is noticed.
        If EncBomb Then
            Exit Sub
        End If


        'SEIS

        BombaTipo = "BF9V6"
        ' BF9V6 starts again at `X` 0, with a higher `Y` of 57.52 against 39 for BF9V4. Because
        ' types run in this order, a point accepted for BF9V4 ends the sub before any BF9V6 point
        ' is tried, even one at the same `X`.
        X = 0
        Y = 57.52

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'SEIS
        X = 500
        Y = 55.68

        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        'seis
        X = 1000
        Y = 54.04

        Calcular()

        If EncBomb Then
            Exit Sub
        End If
        'seis
        X = 1500
        Y = 52.39
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 2000
        Y = 50.75
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 2500
        Y = 49.07
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 3000
        Y = 47.22
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 3500
        Y = 45.81
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 4000
        Y = 44.02
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 4500
        Y = 42
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 5000
        Y = 39.98
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 5500
        Y = 37.25
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 6000
        Y = 34.58
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 6500
        Y = 31.08
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 7000
        Y = 27.92
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 7500
        Y = 23.82
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 8000
        Y = 19.85
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 8500
        Y = 15.79
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 9000
        ' Last BF9V6 point, 11.77 at `X` 9000, so this type ends 45.75 below where it started.
        Y = 11.77
        'seis
        Calcular()

        If EncBomb Then
            Exit Sub
        End If


        ' `BombaTipo` is switched before `X` is reset to 0. Both must be in place before the next
        ' `Calcular` call; otherwise the first BF9V8 point would be tried under the BF9V6 name, or
        ' at the old `X` of 9000.
        BombaTipo = "BF9V8"
        X = 0
        Y = 77.71
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 500
        Y = 75.82
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 1000
        Y = 73.57
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 1500
        Y = 71.06
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 2000
        Y = 69.07
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 2500
        Y = 66.91
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 3000
        Y = 65.05
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 3500
        Y = 62.96
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 4000
        Y = 60.84
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 4500
        Y = 57.98
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 5000
        ' Between `X` 4500 and 5000, BF9V8 drops 3.21, from 57.98 to 54.77. By 9000 it reaches
        ' 16.95, 60.76 below its start.
        Y = 54.77
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 5500
        Y = 51.67
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 6000
        Y = 47.68
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 6500
        Y = 42.75
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 7000
        Y = 38.84
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 7500
        Y = 32.77
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 8000
        Y = 27.96
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 8500
        Y = 22.24
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If

        X = 9000
        Y = 16.95
        'oito
        Calcular()

        If EncBomb Then
            Exit Sub
        End If


        'dez

        BombaTipo = "BF9V10"
        ' An example of the early exit. If `EncBomb` is True after this call, the sub returns with
        ' `BombaTipo` BF9V10, `X` 0 and `Y` 97, and BF9V12 through BF9V21 are never tried.
        X = 0
        Y = 97
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 500
        Y = 96.01
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1000
        Y = 95.02
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1500
        Y = 90.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2000
        Y = 88.17
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2500
        Y = 85.38
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3000
        Y = 83.04
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3500
        Y = 80.85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4000
        Y = 78.04
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4500
        Y = 74.91
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 5000
        Y = 71.02
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 5500
        Y = 66.99
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6000
        Y = 61.94
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6500
        Y = 56.11
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7000
        Y = 50.03
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7500
        Y = 43.07
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8000
        Y = 36.12
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8500
        Y = 29.48
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 9000
        ' Last BF9V10 point. At `Y` 22 it sits above the BF9V6 value of 11.77 at the same `X`, but
        ' BF9V6 is always tried first.
        Y = 22
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        BombaTipo = "BF9V12"
        ' BF9V12 starts at `Y` 116, 19 above BF9V10's 97, and follows the same 19-step row ending
        ' at `X` 9000.
        X = 0
        Y = 116
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 500
        Y = 113.55
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1000
        Y = 110.59
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1500
        Y = 107.17
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2000
        Y = 103.92
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2500
        Y = 100.43
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3000
        Y = 97.35
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3500
        Y = 94.5
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4000
        Y = 91.45
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4500
        Y = 87.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 5000
        Y = 82.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 5500
        Y = 76.75
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6000
        Y = 71.02
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6500
        Y = 65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7000
        Y = 57.71
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7500
        Y = 49.66
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8000
        Y = 41.64
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8500
        Y = 33.68
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 9000
        ' Last BF9V12 point, 25.72 at `X` 9000; a rejection here moves the scan on to BF9V14.
        Y = 25.72
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        ' BF9V14 starts at 135. From `X` 5000 on, its values are whole numbers (98, 92, 85 and so
        ' on); this sub writes them exactly as listed, without rounding or scaling.
        BombaTipo = "BF9V14"
        X = 0
        Y = 135
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 500
        Y = 132.04
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1000
        Y = 128.94
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1500
        Y = 125.59
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2000
        Y = 121.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2500
        Y = 118.22
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3000
        Y = 115.02
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3500
        Y = 111.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4000
        Y = 107.81
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4500
        Y = 102.96
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 5000
        Y = 98
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 5500
        Y = 92
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6000
        Y = 85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6500
        Y = 77
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7000
        Y = 68
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7500
        Y = 59
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8000
        Y = 50
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8500
        Y = 41
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 9000
        Y = 31
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        ' BF9V16 begins at 156.02 and loses 120.32 by `X` 9000, where `Y` is 35.7.
        BombaTipo = "BF9V16"
        X = 0
        Y = 156.02
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 500
        Y = 152.63
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1000
        Y = 148.73
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1500
        Y = 144.22
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2000
        Y = 139.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2500
        Y = 135.64
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3000
        Y = 132.15
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3500
        Y = 127.97
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4000
        Y = 123.85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4500
        Y = 118.51
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 5000
        Y = 112.08
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 5500
        Y = 104.8
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6000
        Y = 97.58
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6500
        Y = 88.66
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7000
        Y = 78.42
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7500
        Y = 68.36
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8000
        Y = 57.64
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8500
        Y = 46.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 9000
        Y = 35.7
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        ' BF9V19 is tried only after every point of each earlier type has been rejected. Types are
        ' ordered by this fixed list, not by comparing `Y` values.
        BombaTipo = "BF9V19"
        X = 0
        Y = 198.07
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 500
        Y = 182.14
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1000
        Y = 177.84
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1500
        Y = 173.12
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2000
        Y = 168.14
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2500
        Y = 163.28
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3000
        Y = 159.07
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3500
        Y = 154.77
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4000
        Y = 149.67
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4500
        Y = 143.42
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        ' Midway through BF9V19, `Y` is 136.65 at `X` 5000. Steps of 500 in `X` now cost about 9
        ' to 14 in `Y`.
        X = 5000
        Y = 136.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 5500
        Y = 127.42
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6000
        Y = 117.26
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6500
        Y = 105.98
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7000
        Y = 94.85
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7500
        Y = 83.61
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8000
        Y = 70.79
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8500
        Y = 56.72
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 9000
        Y = 42.87
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        ' BF9V21 is the final type, starting at 203.07. A rejection of its last point ends the sub
        ' with `EncBomb` still False.
        BombaTipo = "BF9V21"
        X = 0
        Y = 203.07
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 500
        Y = 198.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1000
        Y = 193.73
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 1500
        Y = 188.28
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2000
        Y = 182.79
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 2500
        Y = 177.65
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3000
        Y = 172.48
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 3500
        Y = 167.58
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4000
        Y = 162.28
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 4500
        Y = 154.92
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 5000
        Y = 146.89
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        ' At `X` 5500, BF9V21 holds 137.07, a drop of 9.82 from the 146.89 at 5000.
        X = 5500
        Y = 137.07
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6000
        Y = 126.95
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 6500
        Y = 115.25
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7000
        Y = 103
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 7500
        Y = 89.38
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8000
        Y = 75.6
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 8500
        Y = 60.94
        Calcular()
        If EncBomb Then
            Exit Sub
        End If

        X = 9000
        ' Last point of the whole scan.
        Y = 46.52
        Calcular()
        ' Reaching the end means this check read False. The sub then returns with `EncBomb` False
        ' and `BombaTipo`, `X` and `Y` left at BF9V21, 9000 and 46.52, which a caller must not
        ' mistake for an accepted point.
        If EncBomb Then
            Exit Sub
        End If
    End Sub

End Module
