' Fills the form's display text for vertical multistage pump models. Each of the three routines
' first writes the values shared by one series (flow range and connection size). It then matches
' the exact model string in BombaTipo and writes that model's head range, motor power, heights and
' weights. BombaTipo must be set before the matching routine is called, because it is only read
' here. Every value is stored as finished text with its unit and spacing, so nothing here parses
' or computes numbers.
Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the BF14V series, matching seven model strings from BF14V2 to BF14V11; the digits
    ''' after V are only compared as text, never parsed. Any other BombaTipo leaves every
    ''' model-specific field holding its earlier value, while the three series fields below are
    ''' still overwritten.
    ''' </summary>
    Public Sub DadosBF14V()
        ' Series-wide values are written before the model test, so they change even when no branch
        ' matches. LabSaida shows the same Rp thread size on both sides of the slash.
        LabQmin = "4 m³/h " : LabQmax = "14 m³/h " : LabSaida = " Rp 2  /  Rp 2"

        ' The If/ElseIf chain uses plain string equality and picks at most one row. A new model
        ' needs a branch that sets all nine per-model fields; otherwise it keeps text left over
        ' from the previous selection.
        If BombaTipo = "BF14V2" Then
            LabHmax = " 19.6 m" : LabHmin = " 6.3 m" : labHp = " 1.0 Hp " : Labkw = " 0.75 Kw "
            ' In this row LabHgrup is the sum of the two heights before it: 314 + 255 = 569 mm.
            ' Across the rows shown, LabHmot follows the motor power: 255 mm for 1.0 and 1.5 Hp,
            ' 270 for 2.0, 295 for 3.0, and 325 for 4.0 and 5.5.
            LabHBomb = " 314 mm" : LabHmot = " 255 mm" : LabHgrup = " 569 mm" : LabPeso = " 9.61  kg" : LabDiam = " 18.71 kg"
        ElseIf BombaTipo = "BF14V3" Then
            LabHmax = " 27.9 m" : LabHmin = " 9.7 m" : labHp = " 1.5 Hp " : Labkw = " 1.1 Kw "
            LabHBomb = " 346  mm" : LabHmot = " 255 mm" : LabHgrup = " 601 mm" : LabPeso = " 10.24 kg" : LabDiam = " 20.44 kg"
        ElseIf BombaTipo = "BF14V4" Then
            LabHmax = " 38.0 m" : LabHmin = " 15.0 m" : labHp = " 2.0 Hp " : Labkw = " 1.1 Kw "
            LabHBomb = " 388  mm" : LabHmot = " 270 mm" : LabHgrup = " 658 mm" : LabPeso = " 11.11 kg" : LabDiam = " 21.31 kg"
        ElseIf BombaTipo = "BF14V6" Then
            LabHmax = " 56.0 m" : LabHmin = " 23.0 m" : labHp = " 3.0 Hp " : Labkw = " 2.2 Kw "
            LabHBomb = " 452 mm" : LabHmot = " 295 mm" : LabHgrup = " 747 mm" : LabPeso = " 12.43 kg" : LabDiam = " 27.43 kg"
        ElseIf BombaTipo = "BF14V8" Then
            LabHmax = " 76.0 m" : LabHmin = " 33.0 m" : labHp = " 4.0 Hp " : Labkw = " 3.0 Kw "
            LabHBomb = " 526 mm" : LabHmot = " 325 mm" : LabHgrup = " 851 mm" : LabPeso = " 14.07 kg" : LabDiam = " 36.37 kg"
        ElseIf BombaTipo = "BF14V10" Then
            LabHmax = " 95.2 m" : LabHmin = " 42.0 m" : labHp = " 5.5 Hp " : Labkw = " 4.0 Kw "
            LabHBomb = " 590 mm" : LabHmot = " 325 mm" : LabHgrup = " 915 mm" : LabPeso = " 15.59 kg" : LabDiam = " 40.79 kg"
        ElseIf BombaTipo = "BF14V11" Then
            LabHmax = " 104.5 m" : LabHmin = " 45.7 m" : labHp = " 5.5 Hp " : Labkw = " 4.0 Kw "
            LabHBomb = " 622  mm" : LabHmot = " 325 mm" : LabHgrup = " 947 mm" : LabPeso = " 16.16  kg" : LabDiam = " 41.36 kg"
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for the BF6V series, with ten model strings from BF6V6 to BF6V32; an unmatched
    ''' string again updates only the three series fields.
    ''' </summary>
    Public Sub DadosBF6V()
        LabQmin = "1 m³/h " : LabQmax = "6 m³/h " : LabSaida = " Rp 1¼ / Rp 1¼"

        If BombaTipo = "BF6V6" Then
            LabHmax = " 47.6 m" : LabHmin = " 7.5 m" : labHp = " 1.0 Hp " : Labkw = " 0.75 Kw "
            LabHBomb = " 382 mm" : LabHmot = " 255 mm" : LabHgrup = " 637 mm" : LabPeso = " 11.39 kg" : LabDiam = " 20.49 kg"
        ElseIf BombaTipo = "BF6V9" Then
            LabHmax = " 69.6 m" : LabHmin = " 10.0 m" : labHp = " 1.5 Hp " : Labkw = " 1.1 Kw "
            LabHBomb = " 457 mm" : LabHmot = " 255 mm" : LabHgrup = " 712 mm" : LabPeso = " 13.01 kg" : LabDiam = " 23.21 kg"
        ElseIf BombaTipo = "BF6V12" Then
            LabHmax = " 94.6 m" : LabHmin = " 16.7 m" : labHp = " 2.0 Hp " : Labkw = " 1.5 Kw "
            LabHBomb = " 542 mm" : LabHmot = " 270 mm" : LabHgrup = " 812 mm" : LabPeso = " 14.85 kg" : LabDiam = " 26.85 kg"
        ElseIf BombaTipo = "BF6V15" Then
            LabHmax = " 122.0 m" : LabHmin = " 22.0 m" : labHp = " 3.0 Hp " : Labkw = " 2.2 Kw "
            LabHBomb = " 617 mm" : LabHmot = " 295 mm" : LabHgrup = " 912 mm" : LabPeso = " 16.47 kg" : LabDiam = " 31.47 kg"
        ElseIf BombaTipo = "BF6V18" Then
            LabHmax = " 142.0 m" : LabHmin = " 24.6 m" : labHp = " 3.0 Hp " : Labkw = " 2.2 Kw "
            LabHBomb = " 692 mm" : LabHmot = " 295 mm" : LabHgrup = " 987 mm" : LabPeso = " 18.09 kg" : LabDiam = " 33.09 kg"
        ElseIf BombaTipo = "BF6V21" Then
            LabHmax = " 169.0 m" : LabHmin = " 31.0 m" : labHp = " 4.0 Hp " : Labkw = " 3.0 Kw "
            ' The group height here again equals pump plus motor height: 777 + 325 = 1102 mm.
            LabHBomb = " 777 mm" : LabHmot = " 325 mm" : LabHgrup = " 1102 mm" : LabPeso = " 20.38 kg" : LabDiam = " 42.68 kg"
        ElseIf BombaTipo = "BF6V24" Then
            LabHmax = " 192.0 m" : LabHmin = " 32.6 m" : labHp = " 4.0 Hp " : Labkw = " 3.0 Kw "
            LabHBomb = " 852 mm" : LabHmot = " 325 mm" : LabHgrup = " 1150 mm" : LabPeso = " 22.0 kg" : LabDiam = " 44.30 kg"
        ElseIf BombaTipo = "BF6V27" Then
            LabHmax = " 215.0 m" : LabHmin = " 41.0 m" : labHp = " 5.5 Hp " : Labkw = " 4.0 Kw "
            LabHBomb = " 927 mm" : LabHmot = " 325 mm" : LabHgrup = " 1252 mm" : LabPeso = " 23.62 kg" : LabDiam = " 48.82 kg"
        ElseIf BombaTipo = "BF6V30" Then
            LabHmax = " 236.0 m" : LabHmin = " 43.0 m" : labHp = " 5.5 Hp " : Labkw = " 4.0 Kw "
            LabHBomb = " 1002 mm" : LabHmot = " 325 mm" : LabHgrup = " 1327 mm" : LabPeso = " 25.24 kg" : LabDiam = " 50.44 kg"
        ElseIf BombaTipo = "BF6V32" Then
            LabHmax = " 250.5 m" : LabHmin = " 45.0 m" : labHp = " 5.5 Hp " : Labkw = " 4.0 Kw "
            LabHBomb = " 1052 mm" : LabHmot = " 325 mm" : LabHgrup = " 1377 mm" : LabPeso = " 26.32 kg" : LabDiam = " 51.52 kg"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the BF9V series, with nine model strings from BF9V4 to BF9V21; an unmatched
    ''' string again updates only the three series fields.
    ''' </summary>
    Public Sub DadosBF9V()
        LabQmin = "3 m³/h " : LabQmax = "9 m³/h " : LabSaida = " Rp 1½ / Rp 1½"

        If BombaTipo = "BF9V4" Then
            ' In the first three branches of this series, LabHmin has no leading space while the
            ' other fields do. Any layout that places these texts side by side will therefore see
            ' uneven padding.
            LabHmax = " 32.7 m" : LabHmin = "7.8 m" : labHp = " 1.0 Hp " : Labkw = " 0.75 Kw "
            LabHBomb = " 350 mm" : LabHmot = " 255 mm" : LabHgrup = " 605 mm" : LabPeso = " 10.05 kg" : LabDiam = " 19.15 kg"
        ElseIf BombaTipo = "BF9V6" Then
            LabHmax = " 47.2 m" : LabHmin = "11.8 m" : labHp = " 1.5 Hp " : Labkw = " 1.1 Kw "
            LabHBomb = " 406 mm" : LabHmot = " 255 mm" : LabHgrup = " 661 mm" : LabPeso = " 11.18 kg" : LabDiam = " 21.38 kg"
        ElseIf BombaTipo = "BF9V8" Then
            LabHmax = " 65.1 m" : LabHmin = "16.9 m" : labHp = " 2.0 Hp " : Labkw = " 1.5 Kw "
            LabHBomb = " 472 mm" : LabHmot = " 270 mm" : LabHgrup = " 742 mm" : LabPeso = " 12.56 kg" : LabDiam = " 24.56 kg"
        ElseIf BombaTipo = "BF9V10" Then
            LabHmax = " 83.0 m" : LabHmin = " 22.0 m" : labHp = " 3.0 Hp " : Labkw = " 2.2 Kw "
            LabHBomb = " 528  mm" : LabHmot = " 295 mm" : LabHgrup = " 823 mm" : LabPeso = " 13.70  kg" : LabDiam = " 28.70 kg"
        ElseIf BombaTipo = "BF9V12" Then
            LabHmax = " 97.3 m" : LabHmin = " 25.7 m" : labHp = " 3.0 Hp " : Labkw = " 2.2 Kw "
            LabHBomb = " 584  mm" : LabHmot = " 295 mm" : LabHgrup = " 879 mm" : LabPeso = " 14.84  kg" : LabDiam = " 29.84 kg"
        ElseIf BombaTipo = "BF9V14" Then
            LabHmax = " 115.0 m" : LabHmin = " 31.0 m" : labHp = " 4.0 Hp " : Labkw = " 3.0 Kw "
            LabHBomb = " 650  mm" : LabHmot = " 325 mm" : LabHgrup = " 975 mm" : LabPeso = " 16.62  kg" : LabDiam = " 38.92 kg"
        ElseIf BombaTipo = "BF9V16" Then
            LabHmax = " 132.1 m" : LabHmin = " 35.7 m" : labHp = " 4.0 Hp " : Labkw = " 3.0 Kw "
            LabHBomb = " 706  mm" : LabHmot = " 325 mm" : LabHgrup = " 1031 mm" : LabPeso = " 17.80  kg" : LabDiam = " 40.10 kg"
        ElseIf BombaTipo = "BF9V19" Then
            ' Between the two 5.5 Hp models only the heads, pump height and weights change; the
            ' motor height stays 325 mm, so the group height is 790 + 325 = 1115 mm.
            LabHmax = " 159.1 m" : LabHmin = " 42.9 m" : labHp = " 5.5 Hp " : Labkw = " 4.0 Kw "
            LabHBomb = " 790  mm" : LabHmot = " 325 mm" : LabHgrup = " 1115 mm" : LabPeso = " 19.50  kg" : LabDiam = " 44.70 kg"
        ElseIf BombaTipo = "BF9V21" Then
            LabHmax = " 172.5 m" : LabHmin = " 46.5 m" : labHp = " 5.5 Hp " : Labkw = " 4.0 Kw "
            LabHBomb = " 846  mm" : LabHmot = " 325 mm" : LabHgrup = " 1171 mm" : LabPeso = " 20.65  kg" : LabDiam = " 45.85 kg"
        End If
    End Sub

End Class
