Partial Module ModuloBombasExtra

    ''' <summary>
    ''' Fills dt with (Qpont, Hpont) points for the selected model and sets AltMax and AltMin. Reads
    ''' the shared I, NTurb, NTurbMax, Hmax, BombaFamilia and BombaTipo, writes Z, dt, AltMax and
    ''' AltMin, and returns nothing.
    ''' </summary>
    Public Sub PontosCurvasGrandesAvançadas()
        If I = 1 Then
            Z = NTurbMax
        End If
        If I = 2 Then
            Z = NTurb
        End If
        ' Rows are cleared before any model is matched. A model that matches no branch therefore
        ' leaves dt empty, while AltMax and AltMin keep their previous values.
        dt.Rows.Clear()
        ' Only this first test reads BombaFamilia; every later branch tests BombaTipo. When
        ' BombaFamilia is "BF1.5S", this branch runs whatever BombaTipo holds, and no BombaTipo
        ' branch is reached.
        If BombaFamilia = "BF1.5S" Then
            ' AltMax and AltMin are the per-stage heads of this curve's first and last points,
            ' times NTurb. Here 4.8334... * 93 = 449.51 and 2.3304... * 93 = 216.73. If a point's
            ' head changes, change these factors to match. They always use NTurb, even when Z
            ' holds NTurbMax.
            AltMax = 4.833440860215053 * NTurb
            ' Within every model the heads fall as Qpont rises. With Hmax and Z positive, Hpont
            ' therefore rises along each curve: the first point sits closest to 0 and the last
            ' closest to 451.
            AltMin = 2.3304301075268814 * NTurb
            ' Rows.Add() with no arguments appends a row whose columns hold their defaults. dt
            ' must already define columns named Qpont and Hpont, or the string indexer on the next
            ' lines throws ArgumentException.
            dt.Rows.Add()
            ' Each Rows.Add appends at the end, so Rows.Count - 1 is the row just added and must
            ' be filled before the next Add. Points go in ascending Qpont order; keep that order
            ' when adding a point.
            dt.Rows(dt.Rows.Count - 1)("Qpont") = 40.0
            ' Hpont turns a head into a chart value. The per-stage head (449.51 / 93 here) is
            ' multiplied by Z stages and scaled so head 0 gives 451 and head Hmax gives 0. Example
            ' with Hmax = 902 and Z = 2: 451 / 902 * 449.51 / 93 * 2 = 4.83, so Hpont = 446.17.
            ' Hmax must be non-zero, and heads above Hmax give negative values.
            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 449.51 / 93 * Z)
            ' Second point: the per-stage head is 403.48 / 93 = 4.3385. With Hmax = 902 and Z = 2,
            ' that gives 0.5 * 4.3385 * 2 = 4.34, so Hpont = 446.66.
            dt.Rows.Add()
            dt.Rows(dt.Rows.Count - 1)("Qpont") = 100.0
            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 403.48 / 93 * Z)
            'não antes de 1400
            dt.Rows.Add()
            ' Flows in this model step by 60 (40, 100, 160, 220) and then jump 80 to the final
            ' 300. The spacing is uneven, so code reading dt must not assume a fixed step.
            dt.Rows(dt.Rows.Count - 1)("Qpont") = 160.0
            ' Per-stage head is 356.03 / 93 = 3.8283. With Hmax = 451 and Z = 1, Hpont = 451 -
            ' 3.83 = 447.17.
            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 356.03 / 93 * Z)
            dt.Rows.Add()
            ' This differs from 220 only by floating-point rounding.
            dt.Rows(dt.Rows.Count - 1)("Qpont") = 220.00000000000003
            ' Per-stage head is 302.46 / 93 = 3.2523, the fourth of five falling heads in this
            ' model.
            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 302.46 / 93 * Z)
            dt.Rows.Add()
            ' Every model's curve ends at Qpont 300, so all curves share the same right-hand flow.
            dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
            ' The last point gives the AltMin factor, 216.73 / 93. With Z = 93 and Hmax = 449.51,
            ' it maps to 451 - 451 / 449.51 * 216.73 = 451 - 217.45 = 233.55. Under those same
            ' inputs the first point maps to 0.
            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 216.73 / 93 * Z)
        Else
            ' The tests from here on form a nested If/Else chain, and the first equal BombaTipo
            ' wins. Matching uses whole-string equality, so a value with extra spaces or another
            ' spelling reaches no branch. Adding a model means nesting a new If in the innermost
            ' Else.
            If BombaTipo = "BF2.8S83" Then
                ' The per-stage divisor in each BombaTipo branch is the number after "S" in the
                ' model name (83 here). The limits follow the same rule as the first model: 398.33
                ' / 83 = 4.7992 and 124.52 / 83 = 1.5002.
                AltMax = 4.799156626506024 * NTurb
                AltMin = 1.5002409638554217 * NTurb
                dt.Rows.Add()
                ' Flows here are multiples of 300 / 7 = 42.86: 64.29 is 1.5 steps, then 2 to 7
                ' steps, up to 300.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 64.28571428571429
                ' Example with Hmax = 451 and Z = 1: 451 / 451 * 398.33 / 83 * 1 = 4.80, so Hpont
                ' = 446.20. This head is the AltMax factor for this model.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 398.33 / 83 * Z)
                dt.Rows.Add()
                ' The step from 64.29 to 85.71 is only half the 42.86 grid spacing. After this
                ' point the flows advance by full steps.
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 85.71428571428572
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 382.26 / 83 * Z)
                'não antes de 700rpm
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 128.57142857142858
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 348.71 / 83 * Z)
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 171.42857142857144
                ' Per-stage head is 307.64 / 83 = 3.7065. The drop between neighbouring points
                ' grows from about 0.4 to about 0.87 per stage toward the high-flow end.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 307.64 / 83 * Z)
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 214.2857142857143
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 259.8 / 83 * Z)
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 257.14285714285717
                ' Per-stage head is 196.92 / 83 = 2.3725, the second-lowest head of this
                ' seven-point curve.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 196.92 / 83 * Z)
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                ' Per-stage head is 124.52 / 83 = 1.5002, the same number as the AltMin factor
                ' above. If this head changes, change that factor too.
                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 124.52 / 83 * Z)
            Else
                ' For this model, 372.99 / 68 = 5.48515 and 121.46 / 68 = 1.78618 give the AltMax
                ' and AltMin factors. Its seven flows are 2 to 8 steps of 300 / 8 = 37.5, from 75
                ' to 300.
                If BombaTipo = "BF4S68" Then
                    AltMax = 5.48514705882353 * NTurb
                    AltMin = 1.7861764705882353 * NTurb
                    dt.Rows.Add()
                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 75.0
                    ' Example with Hmax = 600 and Z = 3: 451 / 600 = 0.7517, times 5.48515 gives
                    ' 4.1230, times 3 gives 12.369, so Hpont = 438.63.
                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 372.99 / 68 * Z)
                    'não antes de 1100rpm
                    dt.Rows.Add()
                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 112.5
                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 348.89 / 68 * Z)
                    dt.Rows.Add()
                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 150.0
                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 316.23 / 68 * Z)
                    dt.Rows.Add()
                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 187.5
                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 280.63 / 68 * Z)
                    dt.Rows.Add()
                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 225.0
                    ' Per-stage head is 238.21 / 68 = 3.5031. Between 187.5 and 300 the head falls
                    ' by roughly 0.6 to 0.93 per stage at each 37.5 step.
                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 238.21 / 68 * Z)
                    dt.Rows.Add()
                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 262.5
                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 184.65 / 68 * Z)
                    dt.Rows.Add()
                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                    ' Last point, per-stage head 1.78618. This matches the AltMin factor set for
                    ' this model.
                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 121.46 / 68 * Z)
                Else
                    ' The limits come from 398.42 / 70 = 5.69171 and 141.16 / 70 = 2.01657. With
                    ' nine points, this model shares the highest point count in the method with
                    ' BF10S47 and BF120S20.
                    If BombaTipo = "BF5.5S70" Then
                        AltMax = 5.691714285714286 * NTurb
                        AltMin = 2.0165714285714285 * NTurb
                        dt.Rows.Add()
                        ' Flows step by 300 / 11 = 27.27, from 3 steps (81.82) to 11 steps (300).
                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 81.81818181818181
                        ' Example with Z = 70 and Hmax = 398.42: 451 / 398.42 * 398.42 / 70 * 70 =
                        ' 451, so Hpont = 0. The first point lands at 0 whenever Hmax equals the
                        ' head of all Z stages at this point.
                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 398.42 / 70 * Z)
                        'não antes de 1100rpm
                        dt.Rows.Add()
                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 109.0909090909091
                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 384.19 / 70 * Z)
                        dt.Rows.Add()
                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 136.36363636363637
                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 365.22 / 70 * Z)
                        dt.Rows.Add()
                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 163.63636363636363
                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 339.15 / 70 * Z)
                        dt.Rows.Add()
                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 190.9090909090909
                        ' Per-stage head is 310.02 / 70 = 4.4289. The flow here is 7 steps of
                        ' 27.27.
                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 310.02 / 70 * Z)
                        dt.Rows.Add()
                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 218.1818181818182
                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 276.23 / 70 * Z)
                        dt.Rows.Add()
                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 245.45454545454547
                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 236.37 / 70 * Z)
                        dt.Rows.Add()
                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 272.72727272727275
                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 190.69 / 70 * Z)
                        dt.Rows.Add()
                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                        ' Per-stage head is 141.16 / 70 = 2.0166, which equals the AltMin factor
                        ' above.
                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 141.16 / 70 * Z)
                    Else
                        ' The AltMax factor 5.33340 is 250.67 / 47, the head of this model's first
                        ' point at Qpont 60.
                        If BombaTipo = "BF10S47" Then
                            AltMax = 5.333404255319149 * NTurb
                            AltMin = 1.04468085106383 * NTurb
                            dt.Rows.Add()
                            ' This model has nine points at an even 30 spacing from 60 to 300. Its
                            ' last point gives the smallest per-stage head in this method, 49.1 /
                            ' 47 = 1.0447.
                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 60.0
                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 250.67 / 47 * Z)
                            dt.Rows.Add()
                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 90.0
                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 236.36 / 47 * Z)
                            dt.Rows.Add()
                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 120.0
                            ' Per-stage head is 215.61 / 47 = 4.5874. The next three points fall
                            ' by only about 0.25 to 0.39 per stage each.
                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 215.61 / 47 * Z)
                            dt.Rows.Add()
                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 150.0
                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 203.67 / 47 * Z)
                            dt.Rows.Add()
                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 180.0
                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 191.69 / 47 * Z)
                            dt.Rows.Add()
                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 210.0
                            ' Per-stage head is 173.22 / 47 = 3.6855. From here the drops widen
                            ' (33.11, 35.02, then 55.99 in total head), so this curve steepens
                            ' sharply near 300.
                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 173.22 / 47 * Z)
                            dt.Rows.Add()
                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 240.0
                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 140.11 / 47 * Z)
                            dt.Rows.Add()
                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 270.0
                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 105.09 / 47 * Z)
                            dt.Rows.Add()
                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                            ' Example with Hmax = 451 and Z = 10: 49.1 / 47 * 10 = 10.45, so Hpont
                            ' = 440.55. This is the highest Hpont these inputs give anywhere in
                            ' the method.
                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 49.1 / 47 * Z)
                        Else
                            ' The limits come from 223.95 / 40 = 5.59875 and 70.16 / 40 = 1.754.
                            ' This model has six points.
                            If BombaTipo = "BF13S40" Then
                                AltMax = 5.59875 * NTurb
                                AltMin = 1.754 * NTurb
                                dt.Rows.Add()
                                ' Flows step by 600 / 13 = 46.15, from 900 / 13 = 69.23 to 300.
                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 69.23076923076923
                                ' Example with Hmax = 902 and Z = 2: 0.5 * 5.59875 * 2 = 5.60, so
                                ' Hpont = 445.40.
                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 223.95 / 40 * Z)
                                dt.Rows.Add()
                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 115.38461538461539
                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 205.43 / 40 * Z)
                                dt.Rows.Add()
                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 161.53846153846155
                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 189.9 / 40 * Z)
                                dt.Rows.Add()
                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 207.69230769230768
                                ' Per-stage head is 165.56 / 40 = 4.139. The next step drops over
                                ' 42 in total head, the largest fall in this model.
                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 165.56 / 40 * Z)
                                dt.Rows.Add()
                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 253.84615384615384
                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 123.22 / 40 * Z)
                                dt.Rows.Add()
                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                                ' Per-stage head is 70.16 / 40 = 1.754, the AltMin factor above.
                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 70.16 / 40 * Z)
                            Else
                                ' The limits come from 152.12 / 29 = 5.24552 and 61.77 / 29 =
                                ' 2.13. The five flows run from 120 to 300 in even steps of 45.
                                If BombaTipo = "BF20S29" Then
                                    AltMax = 5.245517241379311 * NTurb
                                    AltMin = 2.13 * NTurb
                                    dt.Rows.Add()
                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 120.0
                                    ' Example with Hmax = 902 and Z = 4: 0.5 * 5.2455 * 4 = 10.49,
                                    ' so Hpont = 440.51.
                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 152.12 / 29 * Z)
                                    dt.Rows.Add()
                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 165.0
                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 138.2 / 29 * Z)
                                    dt.Rows.Add()
                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 210.0
                                    ' Per-stage head is 117.06 / 29 = 4.0366.
                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 117.06 / 29 * Z)
                                    dt.Rows.Add()
                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 255.0
                                    ' VB's / operator always divides in floating point, so integer
                                    ' literals such as 91 here, or 263 and 231 further on, are not
                                    ' truncated.
                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 91 / 29 * Z)
                                    dt.Rows.Add()
                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                                    ' Example with Hmax = 451 and Z = 29: the per-stage head 2.13
                                    ' times 29 stages is 61.77, so Hpont = 451 - 61.77 = 389.23.
                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 61.77 / 29 * Z)
                                Else
                                    ' The limits come from 336.24 / 41 = 8.20098 and 138.6 / 41 =
                                    ' 3.38049. This model's first flow, 142.86, is the highest
                                    ' starting flow in the method.
                                    If BombaTipo = "BF21S41" Then
                                        AltMax = 8.200975609756098 * NTurb
                                        AltMin = 3.3804878048780487 * NTurb
                                        dt.Rows.Add()
                                        ' 142.86 is 1000 / 7. The later points are 1100, 1300,
                                        ' 1600, 1900 and 2100 divided by 7, so the spacing is
                                        ' uneven.
                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 142.85714285714286
                                        ' Example with Hmax = 902 and Z = 2: 0.5 * 8.201 * 2 =
                                        ' 8.20, so Hpont = 442.80.
                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 336.24 / 41 * Z)
                                        dt.Rows.Add()
                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 157.14285714285714
                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 326.96 / 41 * Z)
                                        dt.Rows.Add()
                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 185.71428571428572
                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 302.02 / 41 * Z)
                                        dt.Rows.Add()
                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 228.57142857142858
                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 250.92 / 41 * Z)
                                        dt.Rows.Add()
                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 271.42857142857144
                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 190.52 / 41 * Z)
                                        dt.Rows.Add()
                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                                        ' Per-stage head is 138.6 / 41 = 3.3805, which matches the
                                        ' AltMin factor.
                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 138.6 / 41 * Z)
                                    Else
                                        ' The limits come from 263 / 30 = 8.76667 and 103.34 / 30
                                        ' = 3.44467. With only four points, this is the shortest
                                        ' curve in the method.
                                        If BombaTipo = "BF35S30" Then
                                            AltMax = 8.766666666666667 * NTurb
                                            AltMin = 3.444666666666667 * NTurb
                                            dt.Rows.Add()
                                            ' 128.57, 188.57 and 257.14 are 900, 1320 and 1800
                                            ' divided by 7, ending at 300.
                                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 128.57142857142856
                                            ' Example with Hmax = 902 and Z = 3: 0.5 * 8.7667 * 3
                                            ' = 13.15, so Hpont = 437.85.
                                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 263 / 30 * Z)
                                            dt.Rows.Add()
                                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 188.57142857142856
                                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 220.49 / 30 * Z)
                                            dt.Rows.Add()
                                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 257.1428571428571
                                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 155.2 / 30 * Z)
                                            dt.Rows.Add()
                                            dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                                            ' Per-stage head is 103.34 / 30 = 3.4447, the AltMin
                                            ' factor above.
                                            dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 103.34 / 30 * Z)
                                        Else
                                            ' This model divides by 30, the same as the previous
                                            ' one, as its name ends in S30 too. The limits are
                                            ' 335.04 / 30 = 11.168 and 92.81 / 30 = 3.09367.
                                            If BombaTipo = "BF60S30" Then
                                                AltMax = 11.168000000000001 * NTurb
                                                AltMin = 3.0936666666666666 * NTurb
                                                dt.Rows.Add()
                                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 125.0
                                                ' Flows here step by 25 once (125 to 150) and then
                                                ' by 50 up to 300.
                                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 335.04 / 30 * Z)
                                                dt.Rows.Add()
                                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 150.0
                                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 316.9 / 30 * Z)
                                                dt.Rows.Add()
                                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 200.0
                                                ' Per-stage head is 263.47 / 30 = 8.7823. The head
                                                ' then falls by more than 76 in total between each
                                                ' later pair of points.
                                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 263.47 / 30 * Z)
                                                dt.Rows.Add()
                                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 250.0
                                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 186.88 / 30 * Z)
                                                dt.Rows.Add()
                                                dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                                                ' Per-stage head is 92.81 / 30 = 3.0937, the AltMin
                                                ' factor above.
                                                dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 92.81 / 30 * Z)
                                            Else
                                                ' The limits come from 263.1 / 21 = 12.52857 and
                                                ' 85.8 / 21 = 4.085714. The flows sit on the same
                                                ' 37.5 grid as BF4S68, starting at 3 steps (112.5).
                                                If BombaTipo = "BF80S21" Then
                                                    AltMax = 12.52857142857143 * NTurb
                                                    AltMin = 4.085714285714285 * NTurb
                                                    dt.Rows.Add()
                                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 112.5
                                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 263.1 / 21 * Z)
                                                    dt.Rows.Add()
                                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 150.0
                                                    ' 231 / 21 is exactly 11, so with Hmax = 451 and Z =
                                                    ' 1 this point's Hpont is exactly 440.
                                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 231 / 21 * Z)
                                                    dt.Rows.Add()
                                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 187.5
                                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 208.7 / 21 * Z)
                                                    dt.Rows.Add()
                                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 225.0
                                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 178.9 / 21 * Z)
                                                    dt.Rows.Add()
                                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 262.5
                                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 138.4 / 21 * Z)
                                                    dt.Rows.Add()
                                                    dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                                                    ' Per-stage head is 85.8 / 21 = 4.0857, the AltMin
                                                    ' factor above.
                                                    dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 85.8 / 21 * Z)
                                                Else
                                                    ' A BombaTipo that matches none of the tests falls
                                                    ' past this branch with no rows added and no limits
                                                    ' set.
                                                    If BombaTipo = "BF120S20" Then
                                                        ' This model has the largest factors in the method:
                                                        ' 332.2 / 20 = 16.61 for AltMax and 174.5 / 20 =
                                                        ' 8.725 for AltMin. Its nine flows run from 100 to
                                                        ' 300 in steps of 25.
                                                        AltMax = 16.61 * NTurb
                                                        AltMin = 8.725 * NTurb
                                                        dt.Rows.Add()
                                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 100.0
                                                        ' Example with Hmax = 902 and Z = 4: 0.5 * 16.61 * 4
                                                        ' = 33.22, so Hpont = 417.78. With Hmax = 300 and Z
                                                        ' = 20, 451 / 300 * 332.2 = 499.41, which gives
                                                        ' Hpont = -48.41.
                                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 332.2 / 20 * Z)
                                                        dt.Rows.Add()
                                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 125.0
                                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 317.2 / 20 * Z)
                                                        dt.Rows.Add()
                                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 150.0
                                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 301.7 / 20 * Z)
                                                        dt.Rows.Add()
                                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 175.0
                                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 288.5 / 20 * Z)
                                                        dt.Rows.Add()
                                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 200.0
                                                        ' Per-stage head is 279.5 / 20 = 13.975. This curve
                                                        ' is flatter than the others in the middle (drops of
                                                        ' 9 to 15 in total head per step) before it steepens
                                                        ' past 225.
                                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 279.5 / 20 * Z)
                                                        dt.Rows.Add()
                                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 225.0
                                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 268.5 / 20 * Z)
                                                        dt.Rows.Add()
                                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 250.0
                                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 244.7 / 20 * Z)
                                                        dt.Rows.Add()
                                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 275.0
                                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 211.7 / 20 * Z)
                                                        dt.Rows.Add()
                                                        dt.Rows(dt.Rows.Count - 1)("Qpont") = 300.0
                                                        ' Per-stage head is 174.5 / 20 = 8.725, the AltMin
                                                        ' factor above. After this branch the method
                                                        ' returns; dt holds this model's nine rows in
                                                        ' ascending Qpont order.
                                                        dt.Rows(dt.Rows.Count - 1)("Hpont") = 451 - (451 / Hmax * 174.5 / 20 * Z)
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

End Module
