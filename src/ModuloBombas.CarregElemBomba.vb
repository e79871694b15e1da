Partial Module ModuloBombas


    ''' <summary>
    ''' Fills the model buttons and chart scales for the family in BombaFamilia. It relies on Vert,
    ''' Subm, BombaFamilia, PermitePesqAvanç and LabelArray being set before the call.
    ''' </summary>
    Public Sub CarregElemBomba()

        ' Vert and Subm are tested separately, not with ElseIf. If both are True, both blocks run
        ' and the submersible values overwrite the vertical ones. If neither is True, nothing here
        ' changes.
        If Vert = True Then
            ' This offset is set before the family is matched. A BombaFamilia that matches no
            ' branch still moves Pic2 but leaves the labels and scale values as they were.
            frmBombas.Pic2.Top = -4
            ' Each family name is compared as a whole string, so a name with any extra character,
            ' such as a trailing space, matches none of the branches below and only the Pic2
            ' offset above takes effect.
            If BombaFamilia = "BF6V" Then
                ' The labels are filled only when PermitePesqAvanç is False. The scale assignments
                ' after this If run for every matched family either way.
                If PermitePesqAvanç = False Then
                    ' Button positions follow the models' numeric suffixes in ascending order (6,
                    ' 9, 12 up to 32). Inserting a model means shifting the later texts up one
                    ' index and raising the loop bound below by one.
                    LabelArray(1).Text = "BF6V6"
                    LabelArray(2).Text = "BF6V9"
                    LabelArray(3).Text = "BF6V12"
                    LabelArray(4).Text = "BF6V15"
                    LabelArray(5).Text = "BF6V18"
                    LabelArray(6).Text = "BF6V21"
                    LabelArray(7).Text = "BF6V24"
                    LabelArray(8).Text = "BF6V27"
                    LabelArray(9).Text = "BF6V30"
                    LabelArray(10).Text = "BF6V32"
                    ' Only indexes 1 to 10 are touched. Labels above the family's count keep
                    ' whatever text and visibility an earlier call gave them, and index 0 is never
                    ' used.
                    For I = 1 To 10
                        ' The loop bound must equal the count of texts just assigned. A smaller
                        ' bound leaves the last new models with whatever visibility they had
                        ' before, and a larger one shows a leftover button.
                        LabelArray(I).Visible = True
                    Next
                End If
                ' Hmax is EspH * 10 here (28 * 10 = 280), but not for every family (BF14V: 26 and
                ' 130; BF1.5S: 24 and 480). EspQ is not Qmax either (12 and 6 here), so each value
                ' is set explicitly rather than derived.
                EspQ = 12 : Qmax = 6 : EspH = 28 : Hmax = 280 : Q = 2 : L = 2 : V = 0.2
                ' EspQAndar matches EspQ for this family but not for all of them (BF2.8S: 14 and
                ' 7), so set it on its own when adding a family.
                HAndar = 9 : QAndar = 2 : EspHAndar = 9 : EspQAndar = 12
            ElseIf BombaFamilia = "BF9V" Then
                ' The suffixes here rise by 2 or 3 (4, 6, 8 up to 21), so the texts cannot be
                ' computed from the index the way the BF80S branch builds its names.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF9V4"
                    LabelArray(2).Text = "BF9V6"
                    LabelArray(3).Text = "BF9V8"
                    LabelArray(4).Text = "BF9V10"
                    LabelArray(5).Text = "BF9V12"
                    LabelArray(6).Text = "BF9V14"
                    LabelArray(7).Text = "BF9V16"
                    LabelArray(8).Text = "BF9V19"
                    LabelArray(9).Text = "BF9V21"
                    For I = 1 To 9
                        LabelArray(I).Visible = True
                    Next
                End If
                ' Hmax equals EspH * 10 (22 * 10 = 220) and EspQ equals Qmax (9), unlike BF6V,
                ' where EspQ is twice Qmax.
                EspQ = 9 : Qmax = 9 : EspH = 22 : Hmax = 220 : Q = 1 : L = 2 : V = 0.25
                ' EspHAndar and HAndar differ in this family (6 and 12), while BF6V sets both to
                ' 9. BF14V repeats the same 6 and 12 split.
                HAndar = 12 : QAndar = 1 : EspHAndar = 6 : EspQAndar = 9
            ElseIf BombaFamilia = "BF14V" Then
                ' Seven models with irregular suffixes (2, 3, 4, 6, 8, 10, 11), the shortest list
                ' in this method.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF14V2"
                    LabelArray(2).Text = "BF14V3"
                    LabelArray(3).Text = "BF14V4"
                    LabelArray(4).Text = "BF14V6"
                    LabelArray(5).Text = "BF14V8"
                    LabelArray(6).Text = "BF14V10"
                    LabelArray(7).Text = "BF14V11"
                    For I = 1 To 7
                        LabelArray(I).Visible = True
                    Next
                End If
                ' Hmax is only five times EspH here (26 * 5 = 130), the one family in this method
                ' with that ratio, so Hmax cannot be inferred from EspH.
                EspQ = 14 : Qmax = 14 : EspH = 26 : Hmax = 130 : Q = 2 : L = 2 : V = 0.25
                ' Q and QAndar are both 2 here, as in BF6V. In several submersible families the
                ' two differ (BF2.8S sets 2 and 1).
                HAndar = 12 : QAndar = 2 : EspHAndar = 6 : EspQAndar = 14
            End If
        End If

        ' Same layout as the vertical block, with Pic2 shifted the opposite way.
        If Subm = True Then
            frmBombas.Pic2.Top = 4
            ' The submersible families are tested in increasing order of the number in their
            ' names, from 1.5 to 120. The order does not change the result, because each branch
            ' compares the full name.
            If BombaFamilia = "BF1.5S" Then
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF1.5S6"
                    LabelArray(2).Text = "BF1.5S12"
                    LabelArray(3).Text = "BF1.5S18"
                    LabelArray(4).Text = "BF1.5S25"
                    LabelArray(5).Text = "BF1.5S31"
                    LabelArray(6).Text = "BF1.5S38"
                    LabelArray(7).Text = "BF1.5S44"
                    LabelArray(8).Text = "BF1.5S51"
                    LabelArray(9).Text = "BF1.5S59"
                    LabelArray(10).Text = "BF1.5S68"
                    LabelArray(11).Text = "BF1.5S76"
                    LabelArray(12).Text = "BF1.5S85"
                    LabelArray(13).Text = "BF1.5S93"
                    ' Thirteen models, the same count as BF5.5S and BF10S, so switching among
                    ' those three families replaces every label that was shown.
                    For I = 1 To 13
                        LabelArray(I).Visible = True
                    Next
                End If
                ' Qmax of 1.5 and V of 0.05 need the Decimal fields. Q, L and QAndar are Byte, so
                ' they only take whole values from 0 to 255.
                EspQ = 15 : Qmax = 1.5 : EspH = 24 : Hmax = 480 : Q = 3 : L = 1 : V = 0.05
                ' QAndar equals Q (3) and EspQAndar equals EspQ (15). Hmax is twenty times EspH
                ' (24 * 20 = 480), the ratio also used by BF2.8S, BF4S, BF5.5S and BF21S.
                HAndar = 6 : QAndar = 3 : EspHAndar = 6 : EspQAndar = 15
            ElseIf BombaFamilia = "BF2.8S" Then
                ' Ten models whose suffixes run from 9 to 83 with uneven gaps.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF2.8S9"
                    LabelArray(2).Text = "BF2.8S13"
                    LabelArray(3).Text = "BF2.8S18"
                    LabelArray(4).Text = "BF2.8S27"
                    LabelArray(5).Text = "BF2.8S36"
                    LabelArray(6).Text = "BF2.8S47"
                    LabelArray(7).Text = "BF2.8S56"
                    LabelArray(8).Text = "BF2.8S65"
                    LabelArray(9).Text = "BF2.8S74"
                    LabelArray(10).Text = "BF2.8S83"
                    For I = 1 To 10
                        LabelArray(I).Visible = True
                    Next
                End If
                ' EspQ is five times Qmax here (2.8 * 5 = 14), compared with ten times for BF1.5S
                ' (1.5 * 10 = 15) and twice for BF4S and BF5.5S.
                EspQ = 14 : Qmax = 2.8 : EspH = 24 : Hmax = 480 : Q = 2 : L = 1 : V = 0.1
                ' EspQAndar is half of EspQ (7 against 14), and QAndar drops to 1 while Q stays 2.
                ' This is the first submersible family where these values do not mirror their
                ' counterparts.
                HAndar = 6 : QAndar = 1 : EspHAndar = 6 : EspQAndar = 7
            ElseIf BombaFamilia = "BF4S" Then
                ' Ten models with suffixes from 6 to 68.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF4S6"
                    LabelArray(2).Text = "BF4S9"
                    LabelArray(3).Text = "BF4S12"
                    LabelArray(4).Text = "BF4S19"
                    LabelArray(5).Text = "BF4S25"
                    LabelArray(6).Text = "BF4S33"
                    LabelArray(7).Text = "BF4S40"
                    LabelArray(8).Text = "BF4S48"
                    LabelArray(9).Text = "BF4S58"
                    LabelArray(10).Text = "BF4S68"
                    For I = 1 To 10
                        LabelArray(I).Visible = True
                    Next
                End If
                ' EspQ is twice Qmax (4 * 2 = 8). Q is 1 and L is 2, the reverse of BF2.8S, where
                ' Q is 2 and L is 1.
                EspQ = 8 : Qmax = 4 : EspH = 21 : Hmax = 420 : Q = 1 : L = 2 : V = 0.1
                ' QAndar is 2 here although Q is 1, so QAndar can be larger than Q as well as
                ' smaller.
                HAndar = 7 : QAndar = 2 : EspHAndar = 7 : EspQAndar = 8
            ElseIf BombaFamilia = "BF5.5S" Then
                ' Thirteen models from 5 to 70. The family shares EspH 24 and Hmax 480 with BF1.5S
                ' and BF2.8S.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF5.5S5"
                    LabelArray(2).Text = "BF5.5S7"
                    LabelArray(3).Text = "BF5.5S9"
                    LabelArray(4).Text = "BF5.5S12"
                    LabelArray(5).Text = "BF5.5S15"
                    LabelArray(6).Text = "BF5.5S19"
                    LabelArray(7).Text = "BF5.5S24"
                    LabelArray(8).Text = "BF5.5S29"
                    LabelArray(9).Text = "BF5.5S35"
                    LabelArray(10).Text = "BF5.5S43"
                    LabelArray(11).Text = "BF5.5S52"
                    LabelArray(12).Text = "BF5.5S62"
                    LabelArray(13).Text = "BF5.5S70"
                    For I = 1 To 13
                        LabelArray(I).Visible = True
                    Next
                End If
                ' EspQ is 11 against a Qmax of 5.5 (11 / 5.5 = 2), and V is 0.1, as in BF2.8S and
                ' BF4S.
                EspQ = 11 : Qmax = 5.5 : EspH = 24 : Hmax = 480 : Q = 2 : L = 2 : V = 0.1
                HAndar = 7 : QAndar = 2 : EspHAndar = 7 : EspQAndar = 11
            ElseIf BombaFamilia = "BF10S" Then
                ' Thirteen models with suffixes from 6 to 47, most of them three apart.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF10S6"
                    LabelArray(2).Text = "BF10S9"
                    LabelArray(3).Text = "BF10S12"
                    LabelArray(4).Text = "BF10S15"
                    LabelArray(5).Text = "BF10S19"
                    LabelArray(6).Text = "BF10S22"
                    LabelArray(7).Text = "BF10S25"
                    LabelArray(8).Text = "BF10S28"
                    LabelArray(9).Text = "BF10S31"
                    LabelArray(10).Text = "BF10S34"
                    LabelArray(11).Text = "BF10S38"
                    LabelArray(12).Text = "BF10S42"
                    LabelArray(13).Text = "BF10S47"
                    For I = 1 To 13
                        LabelArray(I).Visible = True
                    Next
                End If
                ' These values repeat BF6V's EspH 28, Hmax 280, L 2 and V 0.2, but EspQ, Qmax and
                ' Q differ (10, 10 and 1 against 12, 6 and 2).
                EspQ = 10 : Qmax = 10 : EspH = 28 : Hmax = 280 : Q = 1 : L = 2 : V = 0.2
                HAndar = 6 : QAndar = 2 : EspHAndar = 6 : EspQAndar = 10
            ElseIf BombaFamilia = "BF13S" Then
                ' Sixteen models with suffixes from 4 to 40.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF13S4"
                    LabelArray(2).Text = "BF13S6"
                    LabelArray(3).Text = "BF13S9"
                    LabelArray(4).Text = "BF13S11"
                    LabelArray(5).Text = "BF13S13"
                    LabelArray(6).Text = "BF13S15"
                    LabelArray(7).Text = "BF13S17"
                    LabelArray(8).Text = "BF13S19"
                    LabelArray(9).Text = "BF13S21"
                    LabelArray(10).Text = "BF13S24"
                    LabelArray(11).Text = "BF13S26"
                    LabelArray(12).Text = "BF13S29"
                    LabelArray(13).Text = "BF13S31"
                    LabelArray(14).Text = "BF13S34"
                    LabelArray(15).Text = "BF13S37"
                    LabelArray(16).Text = "BF13S40"
                    For I = 1 To 16
                        LabelArray(I).Visible = True
                    Next
                End If
                ' V is 0.5 here, the first family in this order to reach that value, and BF20S and
                ' BF21S reuse it.
                EspQ = 13 : Qmax = 13 : EspH = 26 : Hmax = 260 : Q = 1 : L = 1 : V = 0.5
                HAndar = 7 : QAndar = 2 : EspHAndar = 7 : EspQAndar = 13
            ElseIf BombaFamilia = "BF20S" Then
                ' Twelve models with suffixes from 2 to 29.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF20S2"
                    LabelArray(2).Text = "BF20S4"
                    LabelArray(3).Text = "BF20S5"
                    LabelArray(4).Text = "BF20S8"
                    LabelArray(5).Text = "BF20S11"
                    LabelArray(6).Text = "BF20S14"
                    LabelArray(7).Text = "BF20S15"
                    LabelArray(8).Text = "BF20S18"
                    LabelArray(9).Text = "BF20S21"
                    LabelArray(10).Text = "BF20S24"
                    LabelArray(11).Text = "BF20S27"
                    LabelArray(12).Text = "BF20S29"
                    For I = 1 To 12
                        LabelArray(I).Visible = True
                    Next
                End If
                ' EspQ, Qmax and EspH all equal 20 in this family, and Hmax is 200.
                EspQ = 20 : Qmax = 20 : EspH = 20 : Hmax = 200 : Q = 2 : L = 2 : V = 0.5
                ' EspQAndar is 10, half of EspQ, while HAndar and EspHAndar both stay at 7.
                HAndar = 7 : QAndar = 2 : EspHAndar = 7 : EspQAndar = 10
            ElseIf BombaFamilia = "BF21S" Then
                ' Twenty models whose suffixes rise mostly by 2, from 2 to 41.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF21S2"
                    LabelArray(2).Text = "BF21S3"
                    LabelArray(3).Text = "BF21S5"
                    LabelArray(4).Text = "BF21S6"
                    LabelArray(5).Text = "BF21S8"
                    LabelArray(6).Text = "BF21S10"
                    LabelArray(7).Text = "BF21S12"
                    LabelArray(8).Text = "BF21S14"
                    LabelArray(9).Text = "BF21S16"
                    LabelArray(10).Text = "BF21S18"
                    LabelArray(11).Text = "BF21S20"
                    LabelArray(12).Text = "BF21S22"
                    LabelArray(13).Text = "BF21S24"
                    LabelArray(14).Text = "BF21S26"
                    LabelArray(15).Text = "BF21S28"
                    LabelArray(16).Text = "BF21S31"
                    LabelArray(17).Text = "BF21S33"
                    LabelArray(18).Text = "BF21S35"
                    LabelArray(19).Text = "BF21S37"
                    LabelArray(20).Text = "BF21S41"
                    For I = 1 To 20
                        LabelArray(I).Visible = True
                    Next
                End If
                ' Hmax is twenty times EspH (21 * 20 = 420). Q is 3, which matches BF1.5S as the
                ' largest Q in this method.
                EspQ = 21 : Qmax = 21 : EspH = 21 : Hmax = 420 : Q = 3 : L = 2 : V = 0.5
                ' EspQAndar is a third of EspQ (7 against 21), the only family here with that
                ' ratio, and QAndar is 1 while Q is 3.
                HAndar = 10 : QAndar = 1 : EspHAndar = 10 : EspQAndar = 7
            ElseIf BombaFamilia = "BF35S" Then
                ' Nineteen models with suffixes from 2 to 30.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF35S2"
                    LabelArray(2).Text = "BF35S3"
                    LabelArray(3).Text = "BF35S4"
                    LabelArray(4).Text = "BF35S5"
                    LabelArray(5).Text = "BF35S6"
                    LabelArray(6).Text = "BF35S8"
                    LabelArray(7).Text = "BF35S9"
                    LabelArray(8).Text = "BF35S10"
                    LabelArray(9).Text = "BF35S11"
                    LabelArray(10).Text = "BF35S12"
                    LabelArray(11).Text = "BF35S14"
                    LabelArray(12).Text = "BF35S15"
                    LabelArray(13).Text = "BF35S17"
                    LabelArray(14).Text = "BF35S18"
                    LabelArray(15).Text = "BF35S20"
                    LabelArray(16).Text = "BF35S23"
                    LabelArray(17).Text = "BF35S25"
                    LabelArray(18).Text = "BF35S28"
                    LabelArray(19).Text = "BF35S30"
                    For I = 1 To 19
                        LabelArray(I).Visible = True
                    Next
                End If
                ' Qmax exceeds EspQ here (35 against 14, a factor of 2.5), the first family in
                ' this order where it does. V reaches 1.
                EspQ = 14 : Qmax = 35 : EspH = 36 : Hmax = 360 : Q = 2 : L = 1 : V = 1
                ' EspQAndar is half of EspQ (7 against 14), while HAndar and EspHAndar are both
                ' 12.
                HAndar = 12 : QAndar = 1 : EspHAndar = 12 : EspQAndar = 7
            ElseIf BombaFamilia = "BF60S" Then
                ' Twenty-three models with suffixes from 2 to 30, one fewer than BF120S.
                If PermitePesqAvanç = False Then
                    LabelArray(1).Text = "BF60S2"
                    LabelArray(2).Text = "BF60S3"
                    LabelArray(3).Text = "BF60S4"
                    LabelArray(4).Text = "BF60S5"
                    LabelArray(5).Text = "BF60S6"
                    LabelArray(6).Text = "BF60S7"
                    LabelArray(7).Text = "BF60S9"
                    LabelArray(8).Text = "BF60S10"
                    LabelArray(9).Text = "BF60S11"
                    LabelArray(10).Text = "BF60S12"
                    LabelArray(11).Text = "BF60S14"
                    LabelArray(12).Text = "BF60S15"
                    LabelArray(13).Text = "BF60S17"
                    LabelArray(14).Text = "BF60S18"
                    LabelArray(15).Text = "BF60S20"
                    LabelArray(16).Text = "BF60S22"
                    LabelArray(17).Text = "BF60S23"
                    LabelArray(18).Text = "BF60S24"
                    LabelArray(19).Text = "BF60S25"
                    LabelArray(20).Text = "BF60S27"
                    LabelArray(21).Text = "BF60S28"
                    LabelArray(22).Text = "BF60S29"
                    LabelArray(23).Text = "BF60S30"
                    For I = 1 To 23
                        LabelArray(I).Visible = True
                    Next
                End If
                ' Qmax is five times EspQ (12 * 5 = 60), and Hmax is ten times EspH (40 * 10 =
                ' 400).
                EspQ = 12 : Qmax = 60 : EspH = 40 : Hmax = 400 : Q = 2 : L = 2 : V = 1
                ' HAndar 15 and EspHAndar 6 differ, and BF80S uses the same pair.
                HAndar = 15 : QAndar = 2 : EspHAndar = 6 : EspQAndar = 6
            ElseIf BombaFamilia = "BF80S" Then
                ' Visibility and text are set in one loop here, so the loop bound alone fixes the
                ' count of buttons at twenty.
                If PermitePesqAvanç = False Then
                    ' The names are built instead of listed. & binds more loosely than +, so I + 1
                    ' is added first: I = 1 gives "BF80S2" and I = 20 gives "BF80S21".
                    For I = 1 To 20
                        LabelArray(I).Visible = True
                        LabelArray(I).Text = "BF80S" & I + 1
                    Next
                End If
                ' Qmax is five times EspQ (16 * 5 = 80). V is 2, a value shared only with BF120S.
                EspQ = 16 : Qmax = 80 : EspH = 32 : Hmax = 320 : Q = 2 : L = 2 : V = 2
                ' EspQAndar is half of EspQ (8 against 16).
                HAndar = 15 : QAndar = 2 : EspHAndar = 6 : EspQAndar = 8
            ElseIf BombaFamilia = "BF120S" Then
                ' Twenty-four models, the longest list in this method: nine with an asterisk for
                ' stages 2 to 10 and fifteen plain ones for stages 6 to 20.
                If PermitePesqAvanç = False Then
                    ' Entries with and without an asterisk share stage numbers (for example
                    ' "BF120S6*" and "BF120S6"). They are separate buttons whose texts differ only
                    ' by the asterisk.
                    LabelArray(1).Text = "BF120S2*"
                    LabelArray(2).Text = "BF120S3*"
                    LabelArray(3).Text = "BF120S4*"
                    LabelArray(4).Text = "BF120S5*"
                    LabelArray(5).Text = "BF120S6*"
                    LabelArray(6).Text = "BF120S6"
                    LabelArray(7).Text = "BF120S7*"
                    LabelArray(8).Text = "BF120S7"
                    LabelArray(9).Text = "BF120S8*"
                    LabelArray(10).Text = "BF120S8"
                    LabelArray(11).Text = "BF120S9*"
                    LabelArray(12).Text = "BF120S9"
                    LabelArray(13).Text = "BF120S10*"
                    LabelArray(14).Text = "BF120S10"
                    ' From index 15 on only plain texts follow, because the asterisk forms stop at
                    ' 10.
                    LabelArray(15).Text = "BF120S11"
                    LabelArray(16).Text = "BF120S12"
                    LabelArray(17).Text = "BF120S13"
                    LabelArray(18).Text = "BF120S14"
                    LabelArray(19).Text = "BF120S15"
                    LabelArray(20).Text = "BF120S16"
                    LabelArray(21).Text = "BF120S17"
                    LabelArray(22).Text = "BF120S18"
                    LabelArray(23).Text = "BF120S19"
                    LabelArray(24).Text = "BF120S20"
                    ' 24 is the highest index used in this method, so LabelArray needs an upper
                    ' bound of at least 24 or this loop throws IndexOutOfRangeException.
                    For I = 1 To 24
                        LabelArray(I).Visible = True
                    Next
                End If
                ' Qmax is ten times EspQ (12 * 10 = 120). BF1.5S has the same factor the other way
                ' round, with EspQ ten times Qmax.
                EspQ = 12 : Qmax = 120 : EspH = 41 : Hmax = 410 : Q = 2 : L = 2 : V = 2
                ' HAndar is twice EspHAndar (20 against 10), and EspQAndar is half of EspQ (6
                ' against 12).
                HAndar = 20 : QAndar = 1 : EspHAndar = 10 : EspQAndar = 6
            End If
        End If

    End Sub
#Region "Variáveis globais"

#End Region

End Module
