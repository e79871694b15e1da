''' <summary>
''' Works out a motor's cable section and allowed cable lengths, and the friction loss and flow
''' velocity in a pipe, from the choices on this form. The supply and starter boxes, with opt4, opt6
''' and opt8, drive CargMotores, and the chosen motor drives CargCombSecção. btnCalcCab runs
''' CargDadosMotor before it computes k and rounds it with CargSecção. btnCalcTub parses length and
''' flow, calls DefDiam for d and iterates the loss per metre until it settles. Both calculations
''' reuse the fields k, d, j and stg with different meanings, so each sets them before reading them.
''' Focus flags and paired click handlers keep linked inputs from feeding back into each other.
''' </summary>
Public Class frmUtil

    ''' <summary>
    ''' mh, lm and ls record which flow box (m³/h, l/min, l/s) last got focus. Only that box's
    ''' TextChanged converts, so the values it writes into the other two boxes are not converted
    ''' back. When cmb is set, the next txtDiam change is skipped once and the flag is cleared.
    ''' </summary>
    Dim cabo, tubo, c400, c220, mh, lm, ls, cmb As Boolean
    ''' <summary>
    ''' k and d change meaning by calculation. In the cable path k is a section in mm² and d is the
    ''' standard section one step below it, or 0 below the smallest. In the pipe path k is the wall
    ''' roughness and d is the inner diameter in metres. Amp, Cos and Sen hold the last motor looked
    ''' up by CargDadosMotor and keep those values when no table row matches.
    ''' </summary>
    Dim f, L, Q, d, k, Sen, Cos, Amp, Fact1, Fact2 As Double
    ''' <summary>
    ''' Loss per metre of pipe, found by the loop in btnCalcTub. It is a Decimal, so Math.Round
    ''' takes the Decimal overload and each Double product is converted on assignment.
    ''' </summary>
    Dim PerdCarg As Decimal
    ''' <summary>
    ''' Shared counter for the character-walking loops. btnCalcCab also uses it to hold the
    ''' whole-metre lengths, so any Double stored in it is rounded to the nearest integer.
    ''' </summary>
    Dim j As Integer

    Const g = 9.80665 'Aceleração da gravidade
    Const Vc As Double = 0.00001 'Coef. viscosidade cinémática

    ''' <summary>
    ''' On load the diameter text box is moved to its fixed vertical position and the motor data
    ''' label is cleared. The motor list is then built from whichever supply and cable size options
    ''' are checked at start.
    ''' </summary>
    Private Sub frmUtil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDiam.Top = 237
        Label14.Text = ""
        CargMotores()
    End Sub

    ''' <summary>
    ''' Refills the section list for the chosen supply, starter, cable size and motor. Every list
    ''' ends at 240 and only its smallest entry varies, from 1,5 in the 4 polg cases up to 35 for
    ''' the largest 8 polg motors; CargSecção uses the same floors when it rounds a computed
    ''' section. Motors are matched on their full display text, spaces included, so these strings
    ''' must stay identical to the ones added in CargMotores or the case falls through to another
    ''' list.
    ''' </summary>
    Private Sub CargCombSecção()
        ' Clearing first means repeated calls never stack duplicates. If no case below matches,
        ' the list stays empty.
        cmbSecção.Items.Clear()
        ' And binds tighter than Or in VB, so the parentheses matter here: without them a checked
        ' chk220 would match whatever cable size is checked.
        If (chk220.Checked Or chkD400.Checked) And opt4.Checked Then
            'Para cabos de 4 polg
            cmbSecção.Items.Add("1,5")
            cmbSecção.Items.Add("2,5")
            cmbSecção.Items.Add("4")
            cmbSecção.Items.Add("6")
            cmbSecção.Items.Add("10")
            cmbSecção.Items.Add("16")
            cmbSecção.Items.Add("25")
            cmbSecção.Items.Add("35")
            cmbSecção.Items.Add("50")
            cmbSecção.Items.Add("70")
            cmbSecção.Items.Add("95")
            cmbSecção.Items.Add("120")
            cmbSecção.Items.Add("150")
            cmbSecção.Items.Add("185")
            cmbSecção.Items.Add("240")
        ElseIf chkD400.Checked And opt6.Checked Then
            'Para cabos de 6 polg
            If cmbMotor.Text = "40.0hp  30.0kw" Or cmbMotor.Text = "50.0hp  37.0kw" Or cmbMotor.Text = "60.0hp  45.0kw" Then
                'Para Motor de 40/50/60 hp
                cmbSecção.Items.Add("10")
                cmbSecção.Items.Add("16")
                cmbSecção.Items.Add("25")
                cmbSecção.Items.Add("35")
                cmbSecção.Items.Add("50")
                cmbSecção.Items.Add("70")
                cmbSecção.Items.Add("95")
                cmbSecção.Items.Add("120")
                cmbSecção.Items.Add("150")
                cmbSecção.Items.Add("185")
                cmbSecção.Items.Add("240")
            Else
                'Para Motor de 1 a 30 hp
                cmbSecção.Items.Add("4")
                cmbSecção.Items.Add("6")
                cmbSecção.Items.Add("10")
                cmbSecção.Items.Add("16")
                cmbSecção.Items.Add("25")
                cmbSecção.Items.Add("35")
                cmbSecção.Items.Add("50")
                cmbSecção.Items.Add("70")
                cmbSecção.Items.Add("95")
                cmbSecção.Items.Add("120")
                cmbSecção.Items.Add("150")
                cmbSecção.Items.Add("185")
                cmbSecção.Items.Add("240")
            End If
        ElseIf chkD400.Checked And opt8.Checked Then
            'Para cabos de 8 polg
            If cmbMotor.Text = "40.0hp  30.0kw" Or cmbMotor.Text = "50.0hp  37.0kw" Or cmbMotor.Text = "60.0hp  45.0kw" Then
                'Para Motor de 40/50/60 hp
                cmbSecção.Items.Add("10")
                cmbSecção.Items.Add("16")
                cmbSecção.Items.Add("25")
                cmbSecção.Items.Add("35")
                cmbSecção.Items.Add("50")
                cmbSecção.Items.Add("70")
                cmbSecção.Items.Add("95")
                cmbSecção.Items.Add("120")
                cmbSecção.Items.Add("150")
                cmbSecção.Items.Add("185")
                cmbSecção.Items.Add("240")
            ElseIf cmbMotor.Text = "75.0hp  55.0kw" Or cmbMotor.Text = "100hp      75kw" Or cmbMotor.Text = "125hp      93kw" Then
                'Para Motor de 75/100/125 hp
                cmbSecção.Items.Add("16")
                cmbSecção.Items.Add("25")
                cmbSecção.Items.Add("35")
                cmbSecção.Items.Add("50")
                cmbSecção.Items.Add("70")
                cmbSecção.Items.Add("95")
                cmbSecção.Items.Add("120")
                cmbSecção.Items.Add("150")
                cmbSecção.Items.Add("185")
                cmbSecção.Items.Add("240")
            ElseIf cmbMotor.Text = "150hp    110kw" Or cmbMotor.Text = "175hp    130kw" Or cmbMotor.Text = "200hp    150kw" Then
                'Para Motor de 150/175/200 hp
                cmbSecção.Items.Add("35")
                cmbSecção.Items.Add("50")
                cmbSecção.Items.Add("70")
                cmbSecção.Items.Add("95")
                cmbSecção.Items.Add("120")
                cmbSecção.Items.Add("150")
                cmbSecção.Items.Add("185")
                cmbSecção.Items.Add("240")
            End If
        ElseIf chkT400.Checked And opt6.Checked Then
            'Para cabos de 6 polg
            If cmbMotor.Text = "60.0hp  45.0kw" Then
                'Para Motor de 60 hp
                cmbSecção.Items.Add("10")
                cmbSecção.Items.Add("16")
                cmbSecção.Items.Add("25")
                cmbSecção.Items.Add("35")
                cmbSecção.Items.Add("50")
                cmbSecção.Items.Add("70")
                cmbSecção.Items.Add("95")
                cmbSecção.Items.Add("120")
                cmbSecção.Items.Add("150")
                cmbSecção.Items.Add("185")
                cmbSecção.Items.Add("240")
            Else
                'Para Motor de 1 a 30 hp
                cmbSecção.Items.Add("4")
                cmbSecção.Items.Add("6")
                cmbSecção.Items.Add("10")
                cmbSecção.Items.Add("16")
                cmbSecção.Items.Add("25")
                cmbSecção.Items.Add("35")
                cmbSecção.Items.Add("50")
                cmbSecção.Items.Add("70")
                cmbSecção.Items.Add("95")
                cmbSecção.Items.Add("120")
                cmbSecção.Items.Add("150")
                cmbSecção.Items.Add("185")
                cmbSecção.Items.Add("240")
            End If
        ElseIf chkT400.Checked And opt8.Checked Then
            'Para cabos de 8 polg
            If cmbMotor.Text = "40.0hp  30.0kw" Or cmbMotor.Text = "50.0hp  37.0kw" Or cmbMotor.Text = "60.0hp  45.0kw" Then
                'Para Motor de 40/50/60 hp
                cmbSecção.Items.Add("10")
                cmbSecção.Items.Add("16")
                cmbSecção.Items.Add("25")
                cmbSecção.Items.Add("35")
                cmbSecção.Items.Add("50")
                cmbSecção.Items.Add("70")
                cmbSecção.Items.Add("95")
                cmbSecção.Items.Add("120")
                cmbSecção.Items.Add("150")
                cmbSecção.Items.Add("185")
                cmbSecção.Items.Add("240")
            Else
                'Para Motor de 75 a 200 hp
                cmbSecção.Items.Add("16")
                cmbSecção.Items.Add("25")
                cmbSecção.Items.Add("35")
                cmbSecção.Items.Add("50")
                cmbSecção.Items.Add("70")
                cmbSecção.Items.Add("95")
                cmbSecção.Items.Add("120")
                cmbSecção.Items.Add("150")
                cmbSecção.Items.Add("185")
                cmbSecção.Items.Add("240")
            End If
        End If
    End Sub

    Private Sub CargDadosMotor()

        If Not chk220.Checked And opt4.Checked Then
            'Motores 400v para cabos de 4 polg
            If Mid(cmbMotor.Text, 1, 3) = "0.5" Then
                Amp = 1.1
                Cos = 0.7
                Sen = 0.71
            ElseIf Mid(cmbMotor.Text, 1, 3) = "0.7" Then
                Amp = 1.6
                Cos = 0.75
                Sen = 0.66
            ElseIf Mid(cmbMotor.Text, 1, 3) = "1.0" Then
                Amp = 2.1
                Cos = 0.75
                Sen = 0.66
            ElseIf Mid(cmbMotor.Text, 1, 3) = "1.5" Then
                Amp = 3
                Cos = 0.76
                Sen = 0.65
            ElseIf Mid(cmbMotor.Text, 1, 3) = "2.0" Then
                Amp = 4
                Cos = 0.76
                Sen = 0.65
            ElseIf Mid(cmbMotor.Text, 1, 3) = "3.0" Then
                Amp = 5.9
                Cos = 0.75
                Sen = 0.66
            ElseIf Mid(cmbMotor.Text, 1, 3) = "4.0" Then
                Amp = 7.8
                Cos = 0.75
                Sen = 0.66
            ElseIf Mid(cmbMotor.Text, 1, 3) = "5.0" Then
                Amp = 9.1
                Cos = 0.79
                Sen = 0.61
            ElseIf Mid(cmbMotor.Text, 1, 3) = "5.5" Then
                Amp = 10
                Cos = 0.78
                Sen = 0.62
            ElseIf Mid(cmbMotor.Text, 1, 3) = "7.5" Then
                Amp = 13.7
                Cos = 0.79
                Sen = 0.61
            ElseIf Mid(cmbMotor.Text, 1, 3) = "10." Then
                ' Only three characters are compared, so the "10." prefix tells 10.0hp apart from
                ' 100hp, and in the same way "0.7" matches 0.75hp.
                Amp = 18.4
                Cos = 0.79
                Sen = 0.61
            End If
        ElseIf Not chk220.Checked And opt6.Checked Then
            'Motores 400v para cabos de 6 polg
            If Mid(cmbMotor.Text, 1, 3) = "5.5" Then
                Amp = 9.3
                Cos = 0.82
                Sen = 0.57
            ElseIf Mid(cmbMotor.Text, 1, 3) = "7.5" Then
                Amp = 12.5
                Cos = 0.82
                Sen = 0.57
            ElseIf Mid(cmbMotor.Text, 1, 3) = "10." Then
                Amp = 16
                Cos = 0.86
                Sen = 0.51
            ElseIf Mid(cmbMotor.Text, 1, 3) = "12." Then
                Amp = 20.7
                Cos = 0.8
                Sen = 0.6
            ElseIf Mid(cmbMotor.Text, 1, 3) = "15." Then
                Amp = 23.3
                Cos = 0.85
                Sen = 0.52
            ElseIf Mid(cmbMotor.Text, 1, 3) = "20." Then
                Amp = 31.3
                Cos = 0.85
                Sen = 0.52
            ElseIf Mid(cmbMotor.Text, 1, 3) = "25." Then
                Amp = 38.5
                Cos = 0.85
                Sen = 0.52
            ElseIf Mid(cmbMotor.Text, 1, 3) = "30." Then
                Amp = 43.3
                Cos = 0.86
                Sen = 0.51
            ElseIf Mid(cmbMotor.Text, 1, 3) = "40." Then
                Amp = 63.5
                Cos = 0.84
                Sen = 0.54
            ElseIf Mid(cmbMotor.Text, 1, 3) = "50." Then
                Amp = 73
                Cos = 0.87
                Sen = 0.49
            ElseIf Mid(cmbMotor.Text, 1, 3) = "60." Then
                Amp = 89.5
                Cos = 0.86
                Sen = 0.51
            End If
        ElseIf Not chk220.Checked And opt8.Checked Then
            'Motores 400v para cabos de 8 polg
            If Mid(cmbMotor.Text, 1, 3) = "40." Then
                Amp = 61
                Cos = 0.84
                Sen = 0.54
            ElseIf Mid(cmbMotor.Text, 1, 3) = "50." Then
                Amp = 74
                Cos = 0.86
                Sen = 0.51
            ElseIf Mid(cmbMotor.Text, 1, 3) = "60." Then
                Amp = 89
                Cos = 0.85
                Sen = 0.52
            ElseIf Mid(cmbMotor.Text, 1, 3) = "75." Then
                Amp = 108
                Cos = 0.87
                Sen = 0.49
            ElseIf Mid(cmbMotor.Text, 1, 3) = "100" Then
                ' Three-digit horsepower texts have no decimal point, so "100" is their whole
                ' prefix.
                Amp = 145
                Cos = 0.87
                Sen = 0.49
            ElseIf Mid(cmbMotor.Text, 1, 3) = "125" Then
                Amp = 190
                Cos = 0.83
                Sen = 0.56
            ElseIf Mid(cmbMotor.Text, 1, 3) = "150" Then
                Amp = 222
                Cos = 0.84
                Sen = 0.54
            ElseIf Mid(cmbMotor.Text, 1, 3) = "175" Then
                Amp = 252
                Cos = 0.87
                Sen = 0.49
            ElseIf Mid(cmbMotor.Text, 1, 3) = "200" Then
                Amp = 284
                Cos = 0.88
                Sen = 0.47
            End If
        ElseIf chk220.Checked Then
            'Motores 230v para cabos de 1 e 1/2 polg
            If Mid(cmbMotor.Text, 1, 3) = "0.5" Then
                ' The 230 V table is used whatever cable size option is checked; chk220_Click sets
                ' opt4 anyway.
                Amp = 3.4
                Cos = 0.93
                Sen = 0.37
            ElseIf Mid(cmbMotor.Text, 1, 3) = "0.7" Then
                Amp = 4.3
                Cos = 0.94
                Sen = 0.34
            ElseIf Mid(cmbMotor.Text, 1, 3) = "1.0" Then
                Amp = 5.7
                Cos = 0.98
                Sen = 0.2
            ElseIf Mid(cmbMotor.Text, 1, 3) = "1.5" Then
                Amp = 8.4
                Cos = 0.94
                Sen = 0.34
            ElseIf Mid(cmbMotor.Text, 1, 3) = "2.0" Then
                Amp = 10.6
                Cos = 0.95
                Sen = 0.31
            ElseIf Mid(cmbMotor.Text, 1, 3) = "3.0" Then
                Amp = 16
                Cos = 0.99
                Sen = 0.14
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the diameter list for the selected pipe material. Each entry ends with the inner
    ''' diameter in mm in parentheses, closed by "mm)", which is the exact shape DefDiam parses, so
    ''' a new entry must keep that suffix. A material that matches none of the three items leaves
    ''' the list empty.
    ''' </summary>
    Private Sub CargDiam()

        cmbDiam.Items.Clear()

        If cmbMatTub.Text = cmbMatTub.Items(0) Then
            'Carrega as bitolas para o PVC
            cmbDiam.Items.Add("1/2""     (15,0mm)")
            cmbDiam.Items.Add("3/4""     (20,9mm)")
            cmbDiam.Items.Add("1""         (24,2mm)")
            cmbDiam.Items.Add("1 1/4""  (32,6mm)")
            cmbDiam.Items.Add("1 1/2""  (38,2mm)")
            cmbDiam.Items.Add("2""         (49,3mm)")
            cmbDiam.Items.Add("2 1/2""  (59,0mm)")
            cmbDiam.Items.Add("3""         (73,7mm)")
            cmbDiam.Items.Add("4""         (97,2mm)")
            cmbDiam.Items.Add("5""        (121,2mm)")
            cmbDiam.Items.Add("6""        (146,3mm)")
            cmbDiam.Items.Add("8""        (192,2mm)")
        ElseIf cmbMatTub.Text = cmbMatTub.Items(1) Or cmbMatTub.Text = cmbMatTub.Items(2) Then
            'Carrega as bitolas para o Aço galvanizado e Aço muito corroído
            cmbDiam.Items.Add("1/2""      (16mm)")
            ' Both steels share one set of inner diameters; only the roughness set in btnCalcTub
            ' differs between them.
            cmbDiam.Items.Add("3/4""      (22mm)")
            cmbDiam.Items.Add("1""          (27mm)")
            cmbDiam.Items.Add("1 1/4""   (36mm)")
            cmbDiam.Items.Add("1 1/2""   (42mm)")
            cmbDiam.Items.Add("2""          (53mm)")
            cmbDiam.Items.Add("2 1/2""   (69mm)")
            cmbDiam.Items.Add("3""          (81mm)")
            cmbDiam.Items.Add("3 1/2""   (93mm)")
            cmbDiam.Items.Add("4""          (105mm)")
            cmbDiam.Items.Add("5""          (130mm)")
            cmbDiam.Items.Add("6""          (155mm)")
            cmbDiam.Items.Add("8""          (206mm)")
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the motor list for the checked supply, starter and cable size, and empties the
    ''' section list. That list stays empty until a motor is chosen and cmbMotor_TextChanged calls
    ''' CargCombSecção. The texts added here are the keys that CargCombSecção, CargDadosMotor,
    ''' CargSecção and SelelcPolg compare against.
    ''' </summary>
    Private Sub CargMotores()

        cmbMotor.Items.Clear()
        cmbSecção.Items.Clear()

        ' Direct 400 V cases are tested first, then triangle, then 230 V. The click handlers clear
        ' the other two supply boxes, so normally just one branch applies. With no box checked,
        ' both lists stay empty.
        If chkD400.Checked And opt4.Checked Then
            'Motores arranque directo para cabos de 4 polg
            cmbMotor.Items.Add("0.5hp    0.37kw")
            cmbMotor.Items.Add("0.75hp  0.55kw")
            cmbMotor.Items.Add("1.0hp    0.75kw")
            cmbMotor.Items.Add("1.5hp      1.1kw")
            cmbMotor.Items.Add("2.0hp      1.5kw")
            cmbMotor.Items.Add("3.0hp      2.2kw")
            cmbMotor.Items.Add("4.0hp      3.0kw")
            cmbMotor.Items.Add("5.0hp      3.7kw")
            cmbMotor.Items.Add("5.5hp      4.0kw")
            cmbMotor.Items.Add("7.5hp      5.5kw")
            cmbMotor.Items.Add("10.0hp    7.5kw")
        ElseIf chkD400.Checked And opt6.Checked Then
            'Motores arranque directo para cabos de 6 polg
            cmbMotor.Items.Add("5.5hp      4.0kw")
            cmbMotor.Items.Add("7.5hp      5.5kw")
            cmbMotor.Items.Add("10.0hp    7.5kw")
            cmbMotor.Items.Add("12.5hp    9.3kw")
            cmbMotor.Items.Add("15.0hp  11.0kw")
            cmbMotor.Items.Add("20.0hp  15.0kw")
            cmbMotor.Items.Add("25.0hp  18.5kw")
            cmbMotor.Items.Add("30.0hp  22.0kw")
            cmbMotor.Items.Add("40.0hp  30.0kw")
            cmbMotor.Items.Add("50.0hp  37.0kw")
            cmbMotor.Items.Add("60.0hp  45.0kw")
        ElseIf chkD400.Checked And opt8.Checked Then
            'Motores arranque directo para cabos de 8 polg
            cmbMotor.Items.Add("40.0hp  30.0kw")
            cmbMotor.Items.Add("50.0hp  37.0kw")
            cmbMotor.Items.Add("60.0hp  45.0kw")
            cmbMotor.Items.Add("75.0hp  55.0kw")
            cmbMotor.Items.Add("100hp      75kw")
            cmbMotor.Items.Add("125hp      93kw")
            cmbMotor.Items.Add("150hp    110kw")
            cmbMotor.Items.Add("175hp    130kw")
            cmbMotor.Items.Add("200hp    150kw")
        ElseIf chkT400.Checked And opt6.Checked Then
            'Motores arranque triângulo para cabos de 6 polg
            cmbMotor.Items.Add("5.5hp      4.0kw")
            cmbMotor.Items.Add("7.5hp      5.5kw")
            cmbMotor.Items.Add("10.0hp    7.5kw")
            cmbMotor.Items.Add("12.5hp    9.3kw")
            cmbMotor.Items.Add("15.0hp  11.0kw")
            cmbMotor.Items.Add("20.0hp  15.0kw")
            cmbMotor.Items.Add("25.0hp  18.5kw")
            cmbMotor.Items.Add("30.0hp  22.0kw")
            cmbMotor.Items.Add("40.0hp  30.0kw")
            cmbMotor.Items.Add("50.0hp  37.0kw")
            cmbMotor.Items.Add("60.0hp  45.0kw")
        ElseIf chkT400.Checked And opt8.Checked Then
            'Motores arranque triângulo para cabos de 8 polg
            cmbMotor.Items.Add("40.0hp  30.0kw")
            cmbMotor.Items.Add("50.0hp  37.0kw")
            cmbMotor.Items.Add("60.0hp  45.0kw")
            cmbMotor.Items.Add("75.0hp  55.0kw")
            cmbMotor.Items.Add("100hp      75kw")
            cmbMotor.Items.Add("125hp      93kw")
            cmbMotor.Items.Add("150hp    110kw")
            cmbMotor.Items.Add("175hp    130kw")
            cmbMotor.Items.Add("200hp    150kw")
        ElseIf chk220.Checked Then

            'Motores arranque directo 230v para cabos de 1 e 1/2 polg
            cmbMotor.Items.Add("0.5hp    0.37kw")
            cmbMotor.Items.Add("0.75hp  0.55kw")
            cmbMotor.Items.Add("1.0hp    0.75kw")
            cmbMotor.Items.Add("1.5hp      1.1kw")
            cmbMotor.Items.Add("2.0hp      1.5kw")
            cmbMotor.Items.Add("3.0hp      2.2kw")

        End If

    End Sub

    ''' <summary>
    ''' Rounds the section k up to the next standard section allowed for the current supply,
    ''' starter, cable size and motor. It puts the standard section just below it in d, or 0 when k
    ''' lands on the smallest one allowed. For example, direct 400 V on 4 polg with k = 2.357 gives
    ''' k = 2.5 and d = 1.5. A k above 240 falls through unchanged, and btnCalcCab reports it. The
    ''' blocks are separate Ifs that run in sequence.
    ''' </summary>
    Private Sub CargSecção()

        ' In most blocks below a k > 0 guard means a zero or negative k matches no range and is
        ' left as it is, with d unchanged. The 4 polg and 230 V block here has no such guard.
        If chk220.Checked Or (chkD400.Checked And opt4.Checked) Then
            'Motores 230v para cabos de 4 polg e Secções com chkD400
            If k < 1.5 Or k = 1.5 Then
                k = 1.5
                d = 0
            ElseIf k > 1.5 And k < 2.5 Or k = 2.5 Then
                ' And binds tighter than Or, so each test reads (lower < k And k < upper) Or k =
                ' upper. Each range is open below and closed above.
                k = 2.5
                d = 1.5
            ElseIf k > 2.5 And k < 4 Or k = 4 Then
                k = 4
                d = 2.5
            ElseIf k > 4 And k < 6 Or k = 6 Then
                k = 6
                d = 4
            ElseIf k > 6 And k < 10 Or k = 10 Then
                k = 10
                d = 6
            ElseIf k > 10 And k < 16 Or k = 16 Then
                k = 16
                d = 10
            ElseIf k > 16 And k < 25 Or k = 25 Then
                k = 25
                d = 16
            ElseIf k > 25 And k < 35 Or k = 35 Then
                k = 35
                d = 25
            ElseIf k > 35 And k < 50 Or k = 50 Then
                k = 50
                d = 35
            ElseIf k > 50 And k < 70 Or k = 70 Then
                k = 70
                d = 50
            ElseIf k > 70 And k < 95 Or k = 95 Then
                k = 95
                d = 70
            ElseIf k > 95 And k < 120 Or k = 120 Then
                k = 120
                d = 95
            ElseIf k > 120 And k < 150 Or k = 150 Then
                k = 150
                d = 120
            ElseIf k > 150 And k < 185 Or k = 185 Then
                k = 185
                d = 150
            ElseIf k > 185 And k < 240 Or k = 240 Then
                k = 240
                d = 185
            End If
        ElseIf chkD400.Checked And opt6.Checked Then
            'Motores 400v Directo para cabos de 6 polg e Secções
            If cmbMotor.Text = "40.0hp  30.0kw" Or cmbMotor.Text = "50.0hp  37.0kw" Or cmbMotor.Text = "60.0hp  45.0kw" Then
                'Motor Arranque Directo (3x400v) e 40 a 60 hp e Secções
                If k > 0 And k < 10 Or k = 10 Then
                    k = 10
                    d = 0
                ElseIf k > 10 And k < 16 Or k = 16 Then
                    k = 16
                    d = 10
                ElseIf k > 16 And k < 25 Or k = 25 Then
                    k = 25
                    d = 16
                ElseIf k > 25 And k < 35 Or k = 35 Then
                    k = 35
                    d = 25
                ElseIf k > 35 And k < 50 Or k = 50 Then
                    k = 50
                    d = 35
                ElseIf k > 50 And k < 70 Or k = 70 Then
                    k = 70
                    d = 50
                ElseIf k > 70 And k < 95 Or k = 95 Then
                    k = 95
                    d = 70
                ElseIf k > 95 And k < 120 Or k = 120 Then
                    k = 120
                    d = 95
                ElseIf k > 120 And k < 150 Or k = 150 Then
                    k = 150
                    d = 120
                ElseIf k > 150 And k < 185 Or k = 185 Then
                    k = 185
                    d = 150
                ElseIf k > 185 And k < 240 Or k = 240 Then
                    k = 240
                    d = 185
                End If
            Else
                'Motores 400v Directo para cabos de 6 polg, 1 a 30 hp e Secções
                If k > 0 And k < 4 Or k = 4 Then
                    k = 4
                    d = 0
                ElseIf k > 4 And k < 6 Or k = 6 Then
                    k = 6
                    d = 4
                ElseIf k > 6 And k < 10 Or k = 10 Then
                    k = 10
                    d = 6
                ElseIf k > 10 And k < 16 Or k = 16 Then
                    k = 16
                    d = 10
                ElseIf k > 16 And k < 25 Or k = 25 Then
                    k = 25
                    d = 16
                ElseIf k > 25 And k < 35 Or k = 35 Then
                    k = 35
                    d = 25
                ElseIf k > 35 And k < 50 Or k = 50 Then
                    k = 50
                    d = 35
                ElseIf k > 50 And k < 70 Or k = 70 Then
                    k = 70
                    d = 50
                ElseIf k > 70 And k < 95 Or k = 95 Then
                    k = 95
                    d = 70
                ElseIf k > 95 And k < 120 Or k = 120 Then
                    k = 120
                    d = 95
                ElseIf k > 120 And k < 150 Or k = 150 Then
                    k = 150
                    d = 120
                ElseIf k > 150 And k < 185 Or k = 185 Then
                    k = 185
                    d = 150
                ElseIf k > 185 And k < 240 Or k = 240 Then
                    k = 240
                    d = 185
                End If
            End If
        End If
        ' This is a separate If rather than an ElseIf, so it is evaluated after the block above.
        ' With 8 polg that block matches nothing, so only this block and the motor groups below
        ' can change k.
        If chkD400.Checked And opt8.Checked Then
            'Motores 400v direto de 8 polg e Secções
            If cmbMotor.Text = "40.0hp  30.0kw" Or cmbMotor.Text = "50.0hp  37.0kw" Or cmbMotor.Text = "60.0hp  45.0kw" Then
                'Motor Arranque Directo (3x400v) e 40 a 60 hp e Secções
                If k > 0 And k < 10 Or k = 10 Then
                    k = 10
                    d = 0
                ElseIf k > 10 And k < 16 Or k = 16 Then
                    k = 16
                    d = 10
                ElseIf k > 16 And k < 25 Or k = 25 Then
                    k = 25
                    d = 16
                ElseIf k > 25 And k < 35 Or k = 35 Then
                    k = 35
                    d = 25
                ElseIf k > 35 And k < 50 Or k = 50 Then
                    k = 50
                    d = 35
                ElseIf k > 50 And k < 70 Or k = 70 Then
                    k = 70
                    d = 50
                ElseIf k > 70 And k < 95 Or k = 95 Then
                    k = 95
                    d = 70
                ElseIf k > 95 And k < 120 Or k = 120 Then
                    k = 120
                    d = 95
                ElseIf k > 120 And k < 150 Or k = 150 Then
                    k = 150
                    d = 120
                ElseIf k > 150 And k < 185 Or k = 185 Then
                    k = 185
                    d = 150
                ElseIf k > 185 And k < 240 Or k = 240 Then
                    k = 240
                    d = 185
                End If
            End If
        End If
        ' This test looks only at the motor text, not at the starter, so it rounds k for these
        ' motors with either 400 V starter. The triangle 8 polg block further down then sees a k
        ' that is already standard.
        If cmbMotor.Text = "75.0hp  55.0kw" Or cmbMotor.Text = "100hp      75kw" Or cmbMotor.Text = "125hp      93kw" Then
            'Motores de 75 a 125 hp e Secções
            If k > 0 And k < 16 Or k = 16 Then
                k = 16
                d = 0
            ElseIf k > 16 And k < 25 Or k = 25 Then
                k = 25
                d = 16
            ElseIf k > 25 And k < 35 Or k = 35 Then
                k = 35
                d = 25
            ElseIf k > 35 And k < 50 Or k = 50 Then
                k = 50
                d = 35
            ElseIf k > 50 And k < 70 Or k = 70 Then
                k = 70
                d = 50
            ElseIf k > 70 And k < 95 Or k = 95 Then
                k = 95
                d = 70
            ElseIf k > 95 And k < 120 Or k = 120 Then
                k = 120
                d = 95
            ElseIf k > 120 And k < 150 Or k = 150 Then
                k = 150
                d = 120
            ElseIf k > 150 And k < 185 Or k = 185 Then
                k = 185
                d = 150
            ElseIf k > 185 And k < 240 Or k = 240 Then
                k = 240
                d = 185
            End If
        ElseIf cmbMotor.Text = "150hp    110kw" Or cmbMotor.Text = "175hp    130kw" Or cmbMotor.Text = "200hp    150kw" Then
            'Motores de 150 a 200 hp e Secções
            If k > 0 And k < 35 Or k = 35 Then
                k = 35
                d = 0
            ElseIf k > 35 And k < 50 Or k = 50 Then
                k = 50
                d = 35
            ElseIf k > 50 And k < 70 Or k = 70 Then
                k = 70
                d = 50
            ElseIf k > 70 And k < 95 Or k = 95 Then
                k = 95
                d = 70
            ElseIf k > 95 And k < 120 Or k = 120 Then
                k = 120
                d = 95
            ElseIf k > 120 And k < 150 Or k = 150 Then
                k = 150
                d = 120
            ElseIf k > 150 And k < 185 Or k = 185 Then
                k = 185
                d = 150
            ElseIf k > 185 And k < 240 Or k = 240 Then
                k = 240
                d = 185
            End If
        ElseIf chkT400.Checked And opt6.Checked Then
            'Motores 400v Triângulo para cabos de 6 polg e Secções
            If cmbMotor.Text = "60.0hp  45.0kw" Then
                'Motor Arranque Triângulo(3x400v) de 60 hp e Secções
                If k <= 10 Then
                    ' This block uses k <= 10 rather than the k > 0 form, so for this motor a zero
                    ' or negative k still becomes 10 with d = 0.
                    k = 10
                    d = 0
                ElseIf k > 10 And k < 16 Or k = 16 Then
                    k = 16
                    d = 10
                ElseIf k > 16 And k < 25 Or k = 25 Then
                    k = 25
                    d = 16
                ElseIf k > 25 And k < 35 Or k = 35 Then
                    k = 35
                    d = 25
                ElseIf k > 35 And k < 50 Or k = 50 Then
                    k = 50
                    d = 35
                ElseIf k > 50 And k < 70 Or k = 70 Then
                    k = 70
                    d = 50
                ElseIf k > 70 And k < 95 Or k = 95 Then
                    k = 95
                    d = 70
                ElseIf k > 95 And k < 120 Or k = 120 Then
                    k = 120
                    d = 95
                ElseIf k > 120 And k < 150 Or k = 150 Then
                    k = 150
                    d = 120
                ElseIf k > 150 And k < 185 Or k = 185 Then
                    k = 185
                    d = 150
                ElseIf k > 185 And k < 240 Or k = 240 Then
                    k = 240
                    d = 185
                End If
            Else
                'Motores 400v Triângulo para cabos de 6 polg, 1 a 30 hp e Secções
                If k > 0 And k < 4 Or k = 4 Then
                    k = 4
                    d = 0
                ElseIf k > 4 And k < 6 Or k = 6 Then
                    k = 6
                    d = 4
                ElseIf k > 6 And k < 10 Or k = 10 Then
                    k = 10
                    d = 6
                ElseIf k > 10 And k < 16 Or k = 16 Then
                    k = 16
                    d = 10
                ElseIf k > 16 And k < 25 Or k = 25 Then
                    k = 25
                    d = 16
                ElseIf k > 25 And k < 35 Or k = 35 Then
                    k = 35
                    d = 25
                ElseIf k > 35 And k < 50 Or k = 50 Then
                    k = 50
                    d = 35
                ElseIf k > 50 And k < 70 Or k = 70 Then
                    k = 70
                    d = 50
                ElseIf k > 70 And k < 95 Or k = 95 Then
                    k = 95
                    d = 70
                ElseIf k > 95 And k < 120 Or k = 120 Then
                    k = 120
                    d = 95
                ElseIf k > 120 And k < 150 Or k = 150 Then
                    k = 150
                    d = 120
                ElseIf k > 150 And k < 185 Or k = 185 Then
                    k = 185
                    d = 150
                ElseIf k > 185 And k < 240 Or k = 240 Then
                    k = 240
                    d = 185
                End If
            End If
        End If
        ' Runs after the motor groups above. An already standard k falls in the range whose upper
        ' end equals it, so k stays the same and d is set to the section below it, or to 0 for the
        ' list's smallest.
        If chkT400.Checked And opt8.Checked Then
            'Motores 400v Triângulo para cabos de 8 polg e Secções
            If cmbMotor.Text = "40.0hp  30.0kw" Or cmbMotor.Text = "50.0hp  37.0kw" Or cmbMotor.Text = "60.0hp  45.0kw" Then
                'Motor Arranque Triângulo(3x400v) e 40 a 60 hp e Secções
                If k > 0 And k < 10 Or k = 10 Then
                    k = 10
                    d = 0
                ElseIf k > 10 And k < 16 Or k = 16 Then
                    k = 16
                    d = 10
                ElseIf k > 16 And k < 25 Or k = 25 Then
                    k = 25
                    d = 16
                ElseIf k > 25 And k < 35 Or k = 35 Then
                    k = 35
                    d = 25
                ElseIf k > 35 And k < 50 Or k = 50 Then
                    k = 50
                    d = 35
                ElseIf k > 50 And k < 70 Or k = 70 Then
                    k = 70
                    d = 50
                ElseIf k > 70 And k < 95 Or k = 95 Then
                    k = 95
                    d = 70
                ElseIf k > 95 And k < 120 Or k = 120 Then
                    k = 120
                    d = 95
                ElseIf k > 120 And k < 150 Or k = 150 Then
                    k = 150
                    d = 120
                ElseIf k > 150 And k < 185 Or k = 185 Then
                    k = 185
                    d = 150
                ElseIf k > 185 And k < 240 Or k = 240 Then
                    k = 240
                    d = 185
                End If
            Else
                'Motores 400v Triângulo para cabos de 8 polg e 75 a 200 hp e Secções
                If k > 0 And k < 16 Or k = 16 Then
                    k = 16
                    d = 0
                ElseIf k > 16 And k < 25 Or k = 25 Then
                    k = 25
                    d = 16
                ElseIf k > 25 And k < 35 Or k = 35 Then
                    k = 35
                    d = 25
                ElseIf k > 35 And k < 50 Or k = 50 Then
                    k = 50
                    d = 35
                ElseIf k > 50 And k < 70 Or k = 70 Then
                    k = 70
                    d = 50
                ElseIf k > 70 And k < 95 Or k = 95 Then
                    k = 95
                    d = 70
                ElseIf k > 95 And k < 120 Or k = 120 Then
                    k = 120
                    d = 95
                ElseIf k > 120 And k < 150 Or k = 150 Then
                    k = 150
                    d = 120
                ElseIf k > 150 And k < 185 Or k = 185 Then
                    k = 185
                    d = 150
                ElseIf k > 185 And k < 240 Or k = 240 Then
                    k = 240
                    d = 185
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the pipe's inner diameter in metres into d, read from whichever diameter control is
    ''' visible. For a list entry ending "(49,3mm)" it collects "49,3", so d = 0.0493. chkDigit and
    ''' chkSelect keep only one of the two controls visible, so stg is built from one source.
    ''' </summary>
    Private Sub DefDiam()
        stg = ""
        ' Starting three characters before the end skips the trailing "mm)" before the walk back
        ' to "(".
        j = Len(cmbDiam.Text) - 3
        If cmbDiam.Visible Then
            Do Until Mid(cmbDiam.Text, j, 1) = "("
                j -= 1
            Loop
            j += 1
            ' Collecting stops at the first "m", so the mm value must be followed directly by
            ' "mm".
            Do Until Mid(cmbDiam.Text, j, 1) = "m"
                stg &= Mid(cmbDiam.Text, j, 1)
                j += 1
            Loop
        End If

        j = 1
        ' Typed text is copied with each "." turned into ",", to suit the comma-decimal CDbl
        ' below.
        If txtDiam.Visible Then
            Do Until j = Len(txtDiam.Text) + 1
                If Mid(txtDiam.Text, j, 1) = "." Then
                    stg &= ","
                Else
                    stg &= Mid(txtDiam.Text, j, 1)
                End If
                j += 1
            Loop
        End If

        ' CDbl reads stg with the current culture, so the comma built above assumes a culture that
        ' uses a comma for decimals. CDbl raises on an empty stg, and btnCalcTub's input check
        ' keeps that from happening.
        d = CDbl(stg) / 1000 'Transforma de mm. para m.

    End Sub

    ''' <summary>
    ''' Clears the section and length results and sets their background back to Azure. btnCalcCab
    ''' paints them Cyan, so Cyan marks results that still match the inputs.
    ''' </summary>
    Private Sub LimpaSecção()
        lblSecção.Text = ""
        lblSecção.BackColor = Color.Azure
        lblExtMax.Text = ""
        lblExtMax.Text = ""
        lblExtMax.BackColor = Color.Azure
        lblExtMin.Text = ""
        lblExtMin.BackColor = Color.Azure
    End Sub

    ''' <summary>
    ''' Enables the cable size options that fit the chosen motor, judged by the first three
    ''' characters of its text, and checks one when only one fits. The prefixes listed in each test
    ''' pick the options. Any text not listed, including an empty one, goes to the Else branch and 8
    ''' polg.
    ''' </summary>
    Private Sub SelelcPolg()

        If Mid(cmbMotor.Text, 1, 3) = "0.5" Or Mid(cmbMotor.Text, 1, 3) = "0.7" Or Mid(cmbMotor.Text, 1, 3) = "1.0" Or Mid(cmbMotor.Text, 1, 3) = "1.5" Or Mid(cmbMotor.Text, 1, 3) = "3.0" Or Mid(cmbMotor.Text, 1, 3) = "4.0" Or Mid(cmbMotor.Text, 1, 3) = "5.0" Then
            opt4.Enabled = True
            opt4.Checked = True
            opt6.Enabled = False
            opt8.Enabled = False
        ElseIf Mid(cmbMotor.Text, 1, 3) = "5.5" Or Mid(cmbMotor.Text, 1, 3) = "7.5" Or Mid(cmbMotor.Text, 1, 3) = "10." Then
            ' 4 and 6 polg are both enabled and both left unchecked, so the user must pick between
            ' them.
            opt4.Enabled = True
            opt6.Enabled = True
            opt4.Checked = False
            opt6.Checked = False
            opt8.Enabled = False
        ElseIf Mid(cmbMotor.Text, 1, 3) = "12.5" Or Mid(cmbMotor.Text, 1, 3) = "15." Or Mid(cmbMotor.Text, 1, 3) = "20." Or Mid(cmbMotor.Text, 1, 3) = "25." Or Mid(cmbMotor.Text, 1, 3) = "30." Then
            opt4.Enabled = False
            opt6.Enabled = True
            opt6.Checked = True
            opt8.Enabled = False
        ElseIf Mid(cmbMotor.Text, 1, 3) = "40." Or Mid(cmbMotor.Text, 1, 3) = "50." Or Mid(cmbMotor.Text, 1, 3) = "60." Then
            ' 6 and 8 polg are enabled and opt6 is unchecked; opt8 keeps its state.
            opt4.Enabled = False
            opt6.Enabled = True
            opt8.Enabled = True
            opt6.Checked = False
            opt6.Checked = False
        Else
            opt4.Enabled = False
            opt6.Enabled = False
            opt8.Enabled = True
            opt8.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Clears the pipe loss and velocity results and resets them to Azure; btnCalcTub paints them
    ''' Cyan.
    ''' </summary>
    Private Sub ValidaResult()

        lblResult.BackColor = Color.Azure
        lblVelc.BackColor = Color.Azure
        lblResult.Text = ""
        lblVelc.Text = ""

    End Sub

    ''' <summary>
    ''' Selects 230 V supply. It clears the two 400 V boxes, and setting Checked in code does not
    ''' raise their Click handlers. It then rebuilds the motor list.
    ''' </summary>
    Private Sub chk220_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk220.Click

        If chk220.Checked Then
            chkD400.Checked = False
            chkT400.Checked = False
            ' CargCombSecção offers 230 V sections only while opt4 is checked, so the size is
            ' fixed to 4 polg and the others are disabled.
            opt4.Enabled = True
            opt4.Checked = True
            opt6.Enabled = False
            opt8.Enabled = False
            CargMotores()
            LimpaSecção()
            Label14.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Unchecking on mouse down means the toggle that the click then applies leaves the box
    ''' checked, so a click cannot clear it. chkD400, chkT400, chkMet and chkSec use the same pair
    ''' of handlers.
    ''' </summary>
    Private Sub chk220_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chk220.MouseDown
        chk220.Checked = False
    End Sub

    ''' <summary>
    ''' Direct 400 V start has motor lists for all three cable sizes, so all are enabled and the
    ''' current size choice is kept.
    ''' </summary>
    Private Sub chkD400_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkD400.Click

        If chkD400.Checked Then
            chk220.Checked = False
            chkT400.Checked = False
            opt4.Enabled = True
            opt6.Enabled = True
            opt8.Enabled = True
            CargMotores()
            LimpaSecção()
            Label14.Text = ""
        End If

    End Sub

    Private Sub chkD400_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkD400.MouseDown
        chkD400.Checked = False
    End Sub

    ''' <summary>
    ''' Switches to computing the section from a typed length: the section combo is disabled and the
    ''' results are cleared.
    ''' </summary>
    Private Sub chkMet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMet.Click

        If chkMet.Checked Then
            chkSec.Checked = False
            txtMet.Enabled = True
            txtMet.Focus()
            LimpaSecção()
            cmbSecção.Enabled = False
        End If

    End Sub

    Private Sub chkMet_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMet.MouseDown
        chkMet.Checked = False
    End Sub

    Private Sub chkSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSec.Click

        If chkSec.Checked Then
            chkMet.Checked = False
            ' Clearing txtMet raises its TextChanged, which clears the results too.
            txtMet.Text = ""
            cmbSecção.Visible = True
            LimpaSecção()
            txtMet.Enabled = False
            cmbSecção.Enabled = True
        End If

    End Sub

    Private Sub chkSec_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkSec.MouseDown
        chkSec.Checked = False
    End Sub

    ''' <summary>
    ''' Triangle start has motor lists only for 6 and 8 polg, so 4 polg is disabled.
    ''' </summary>
    Private Sub chkT400_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkT400.Click

        If chkT400.Checked Then
            chk220.Checked = False
            chkD400.Checked = False
            opt4.Enabled = False
            opt6.Enabled = True
            opt8.Enabled = True
            ' If neither allowed size is checked, 6 polg is chosen so that CargMotores finds a
            ' list.
            If Not opt6.Checked And Not opt8.Checked Then
                opt6.Checked = True
            End If
            CargMotores()
            LimpaSecção()
            Label14.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Switches to a typed diameter. txtDiam is shown in place of cmbDiam, so DefDiam reads from
    ''' it, and Label9 takes S65 at its matching position.
    ''' </summary>
    Private Sub chkDigit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDigit.Click

        If chkDigit.Checked Then
            chkSelect.Checked = False
            txtDiam.Visible = True
            cmbDiam.Visible = False
            Label9.Text = S65
            Label9.Left = 142
            ValidaResult()
        Else
            ' Clicking the already checked box unchecks it. This re-checks it when chkSelect is
            ' not checked, so one of the two input modes stays selected.
            If chkSelect.Checked Then
                chkSelect.Checked = True
            Else
                chkDigit.Checked = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Switches to picking a diameter from cmbDiam; it is the reverse of chkDigit_Click.
    ''' </summary>
    Private Sub chkSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelect.Click

        If chkSelect.Checked Then
            chkDigit.Checked = False
            txtDiam.Visible = False
            cmbDiam.Visible = True
            Label9.Text = S66
            Label9.Left = 166
            ValidaResult()
        Else
            If chkDigit.Checked Then
                chkDigit.Checked = True
            End If
            ' A click on the checked box unchecks it, and this line puts it back, so the list mode
            ' cannot be turned off by clicking it.
            chkSelect.Checked = True
        End If

    End Sub

    Private Sub chkT400_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkT400.MouseDown
        chkT400.Checked = False
    End Sub

    ''' <summary>
    ''' The diameter list is only filled once a material is chosen (CargDiam). With an empty
    ''' material the click shows a message and moves focus to the material box.
    ''' </summary>
    Private Sub cmbDiam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDiam.Click

        If cmbMatTub.Text = "" Then
            MsgBox(Msg07, MsgBoxStyle.Critical, "Selvedor")
            cmbMatTub.Focus()
        Else
            ValidaResult()
        End If

    End Sub

    Private Sub cmbMotor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMotor.Click
    End Sub

    ''' <summary>
    ''' Computes the cable section from a typed length (chkMet), or the length range for a chosen
    ''' section (chkSec), for the checked supply and starter. After validation it looks up the
    ''' motor, finds k and rounds it with CargSecção. It then derives the maximum length from k and
    ''' the minimum from the next smaller section d. Last it checks the 240 mm² and 2000 m limits.
    ''' </summary>
    Private Sub btnCalcCab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcCab.Click

        ' exp and expmin keep the two lengths for the 2000 m check, because j is reused between
        ' them.
        Dim exp, expmin As Integer

        ' A Critical message box shows only an OK button, so each of these checks ends the
        ' calculation when its input is missing.
        If cmbMotor.Text = "" Then
            If MsgBox(Msg08, MsgBoxStyle.Critical, "Selvedor") = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If
        If chkMet.Checked Then
            If txtMet.Text = "" Then
                If MsgBox(Msg09, MsgBoxStyle.Critical, "Selvedor") = MsgBoxResult.Ok Then
                    Exit Sub
                End If
            End If
        End If
        If chkSec.Checked Then
            If cmbSecção.Text = "" Then
                If MsgBox(Msg10, MsgBoxStyle.Critical, "Selvedor") = MsgBoxResult.Ok Then
                    Exit Sub
                End If
            End If
        End If
        ' Amp, Cos and Sen must be set before any branch below reads them.
        CargDadosMotor()
        'CALCULO DA SECÇÃO ATÉ 240 mm² 
        If chkD400.Checked Then
            'TODOS OS MOTORES 400V EM ARRANQUE DIRECTO
            If chkMet.Checked Then
                ' With Cos 0.79, Sen 0.61, Amp 13.7 (7.5 hp on 4 polg) and 100 m typed:
                ' 1600/(100·13.7·173) = 0.006751. Subtracting 0.61·0.000078 gives 0.006703, and
                ' 0.0158/0.006703 ≈ 2.357. CargSecção rounds that to 2.5 with d = 1.5.
                k = Cos * 0.02 / ((1600 / (Val(txtMet.Text) * Amp * 173)) - (Sen * 0.000078))
            End If
            If chkSec.Checked Then
                ' Converts the combo text to Double with the current culture, so entries such as
                ' "1,5" need a culture that uses a comma for decimals. If neither chkMet nor
                ' chkSec is checked, k keeps whatever the last calculation left in it.
                k = cmbSecção.Text
            End If
            ' Must follow the k assignment, because it replaces k by a standard section and sets
            ' d, which the minimum length below uses.
            CargSecção()
            lblSecção.Text = "  " & k & " mm²"
            ' Inverts the formula above to get the length that section k allows. Storing the
            ' Double in the Integer j rounds it to nearest, and the test below takes one off when
            ' that rounded up, so the maximum is never overstated. For k = 2.5 the value 106.02
            ' gives 106 m.
            j = 1600 / (Amp * 173 * ((Cos * 0.02) / k + Sen * 0.000078))
            If j > 1600 / (Amp * 173 * ((Cos * 0.02) / k + Sen * 0.000078)) Then
                j -= 1
            End If
            lblExtMax.Text = "  " & j & " m"
            exp = j
            ' d is 0 when k is the smallest section allowed, and a Double equals Nothing at 0, so
            ' the minimum length is then shown as 0 m.
            If d <> Nothing Then
                ' The same formula with the smaller section d gives the shortest length for which
                ' k is still needed. Here the test adds one when rounding did not go up. For d =
                ' 1.5 the value 63.80 rounds to 64, and 64 is kept.
                j = 1600 / (Amp * 173 * ((Cos * 0.02) / d + Sen * 0.000078))
                If j <= 1600 / (Amp * 173 * ((Cos * 0.02) / d + Sen * 0.000078)) Then
                    j += 1
                End If
            ElseIf d = 0 Then
                j = Nothing
            End If
            lblExtMin.Text = "  " & j & " m"
            expmin = j
        ElseIf chkT400.Checked Then
            'TODOS OS MOTORES 400V EM ARRANQUE TRIANGULO
            If chkMet.Checked Then
                ' Triangle start divides the typed length by 1.73 before the same section formula,
                ' and the lengths below are multiplied back by 1.73. With 20 hp on 6 polg (Amp
                ' 31.3, Cos 0.85, Sen 0.52) and 100 m, 100/1.73 = 57.8 gives k ≈ 3.35. CargSecção
                ' raises that to 4 with d = 0, so the maximum is 119 m and the minimum 0 m.
                k = Cos * 0.02 / ((1600 / (Val(txtMet.Text) / 1.73 * Amp * 173)) - (Sen * 0.000078))
            End If
            If chkSec.Checked Then
                k = cmbSecção.Text
            End If
            CargSecção()
            lblSecção.Text = "  " & k & " mm²"
            j = 1600 / ((Amp * 173) * ((Cos * 0.02) / k + Sen * 0.000078)) * 1.73
            If j > (1600 / ((Amp * 173) * ((Cos * 0.02) / k + Sen * 0.000078))) * 1.73 Then
                j -= 1
            End If
            lblExtMax.Text = "  " & j & " m"
            exp = j
            If d <> Nothing Then
                j = (1600 / ((Amp * 173) * ((Cos * 0.02) / d + Sen * 0.000078))) * 1.73
                If j < (1600 / ((Amp * 173) * ((Cos * 0.02) / d + Sen * 0.000078))) * 1.73 Then
                    j += 1
                End If
            ElseIf d = 0 Then
                j = Nothing
            End If
            lblExtMin.Text = "  " & j & " m"
            expmin = j
        ElseIf chk220.Checked Then
            'TODOS OS MOTORES 230V
            If chkMet.Checked Then
                ' The 230 V path uses 920 and 200 where the 400 V paths use 1600 and 173. The
                ' lengths are rounded the same way, except that the minimum is raised only when
                ' rounding went down.
                k = Cos * 0.02 / ((920 / (Val(txtMet.Text) * Amp * 200)) - (Sen * 0.000078))
            End If
            If chkSec.Checked Then
                k = cmbSecção.Text
            End If
            CargSecção()
            lblSecção.Text = "  " & k & " mm²"
            j = 920 / (Amp * 200 * ((Cos * 0.02) / k + Sen * 0.000078))
            If j > 920 / (Amp * 200 * ((Cos * 0.02) / k + Sen * 0.000078)) Then
                j -= 1
            End If
            lblExtMax.Text = "  " & j & " m"
            exp = j
            If d <> Nothing Then
                j = 920 / (Amp * 200 * (Cos * 0.02 / d + Sen * 0.000078))
                If j < 920 / (Amp * 200 * (Cos * 0.02 / d + Sen * 0.000078)) Then
                    j += 1
                End If
            ElseIf d = 0 Then
                j = Nothing
            End If
            lblExtMin.Text = "  " & j & " m"
            expmin = j
        End If
        ' Cyan marks these results as fresh until LimpaSecção resets them to Azure.
        lblSecção.BackColor = Color.Cyan
        lblExtMax.BackColor = Color.Cyan
        lblExtMin.BackColor = Color.Cyan
        ' k is above 240 only when no CargSecção range matched. Both lengths are then cleared
        ' while the raw section stays shown.
        If k > 240 Then
            lblExtMax.Text = ""
            lblExtMin.Text = ""
            MsgBox(Msg11, MsgBoxStyle.Critical, "Selvedor")
        Else
            ' Label14 shows the looked-up current and Cos; the supply handlers and a motor change
            ' clear it.
            Label14.Text = Amp & " A      Cos φ " & Cos
            ' Lengths over 2000 m are capped in the display: the maximum shows 2000 m. If the
            ' minimum is also over 2000, both are cleared, and then the warning is shown.
            If exp > 2000 Or expmin > 2000 Then
                lblExtMax.Text = "  2000 m"
                If expmin > 2000 Then
                    lblExtMax.Text = ""
                    lblExtMin.Text = ""
                End If
                MsgBox(Msg12, MsgBoxStyle.Critical, "Selvedor")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Computes the friction loss over the pipe length, and the mean velocity, from the flow in
    ''' m³/h, the length, the inner diameter and the material roughness. A "." typed as the decimal
    ''' point is turned into "," before CDbl, which reads with the current culture.
    ''' </summary>
    Private Sub btnCalcTub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcTub.Click

        ' The diameter counts as missing when the visible one of txtDiam and cmbDiam is empty. Only
        ' txtQmh is tested because typing in any flow box fills the other two.
        If txtQmh.Text = "" Or txtComp.Text = "" Or (txtDiam.Visible And txtDiam.Text = "") Or (cmbDiam.Visible And cmbDiam.Text = "") Or cmbMatTub.Text = "" Then
            If MsgBox(Msg13, MsgBoxStyle.Critical, "Selvedor") = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        ' Starting at 0 makes the first pass of the loop below drop the term that divides by the
        ' square root of PerdCarg.
        PerdCarg = 0

        ' "PVC" is the same in every language; the two steels are translated, so they are matched by
        ' index, as in CargDiam. k/d is the relative roughness used in the loop.
        If cmbMatTub.Text = "PVC" Then k = 0.000025 'Material tubagem (PVC)
        If cmbMatTub.Text = cmbMatTub.Items(1) Then k = 0.000154  'Material tubagem (ferro galvanizado)
        If cmbMatTub.Text = cmbMatTub.Items(2) Then k = 0.0015  'Material tubagem (ferro muito corroído)

        stg = ""

        ' Runs one past the text length. Mid beyond the end returns an empty string, so the last
        ' pass adds nothing.
        For j = 1 To Len(txtComp.Text) + 1
            ' A leading separator gets a 0 in front, so ".5" becomes "0,5".
            If j = 1 And (Mid(txtComp.Text, j, 1) = "," Or Mid(txtComp.Text, j, 1) = ".") Then
                stg = "0,"
            ElseIf Mid(txtComp.Text, j, 1) = "." Then
                stg &= ","
            Else
                stg &= Mid(txtComp.Text, j, 1)
            End If
        Next

        L = CDbl(stg) 'Comp. da tubagem a desenhar

        stg = "0,"
        j = 1
        stg = ""
        Do Until j = Len(txtQmh.Text) + 1
            If Mid(txtQmh.Text, j, 1) = "." Then
                stg &= ","
            Else
                stg &= Mid(txtQmh.Text, j, 1)
            End If
            j += 1
        Loop 'Caudal horario em m³/h

        ' Same rule for the flow: ",5" becomes "0,5".
        If Mid(stg, 1, 1) = "," Then stg = "0" & stg

        ' Converts m³/h to m³/s: a typed 3.6 becomes 3.6/3600 = 0.001.
        Q = CDbl(stg) / 3600 'Caudal C.S.I. (m³/seg)

        ' Must run before the loop, which divides by powers of d.
        Call DefDiam() 'Acerta o diametro interior

        'Ciclo para a descoberta do f

        j = 1
        ' Fixed-point iteration on the loss per metre. Fact1 depends only on Q and d. Fact2
        ' depends on the roughness ratio k/d and, after the first pass, on the previous PerdCarg.
        ' The new PerdCarg is their product. j counts passes, but the exit test does not read it;
        ' the loop ends only when two successive values agree to four decimals.
        Do

            Fact1 = (0.2026 * Math.Pow(Q, 2)) / (Math.Pow(d, 5) * g)
            ' The inline If keeps the square root of zero out of the first pass, so that pass uses
            ' the roughness term alone.
            Fact2 = ((0.27 * (k / d)) + If(PerdCarg = 0, 0, 0.000017748 / Math.Sqrt(Math.Pow(d, 3) * g * PerdCarg)))
            ' Fact2 becomes one over the square of the base-10 logarithm of the sum above.
            Fact2 = Math.Pow(Math.Log10(Fact2), -2)

            PerdCarg = Math.Round(PerdCarg, 4)

            ' Both sides are rounded to four decimals, so the loop stops once a new value would
            ' not change PerdCarg at that precision.
            If Math.Round(PerdCarg, 4) = Math.Round(Fact1 * Fact2, 4) Then
                Exit Do
            End If
            PerdCarg = Fact1 * Fact2
            j += 1

        Loop

        ' L cancels for positive lengths, so this rejects a loss above 0.4 per metre. It clears
        ' the results and ends the method.
        If PerdCarg * L > L * 0.4 Then
            If MsgBox(Msg14, MsgBoxStyle.Critical, "Selvedor") = MsgBoxResult.Ok Then
                Call ValidaResult()
                Exit Sub
            End If
        End If

        ' Str writes L with a "." decimal point whatever the culture, and Val reads that same
        ' form, so Val(stg) gives back L. S63 supplies the unit text.
        stg = Str(L) 'Insere do comprimento da tubagem

        lblResult.Text = " " & Format(Val(stg) * PerdCarg, "0.00") & " " & S63

        ' Example: 0.001 m³/s in the 49.3 mm PVC pipe gives 0.001/(0.02465²·3.14159) ≈ 0.524 m/s.
        lblVelc.Text = " " & Format(Q / (Math.Pow(d / 2, 2) * 3.14159), "0.000") & " m/seg" 'Velocidade = Q / (Area * Pi)

        'TABELA DA VELOCIDADE D=0,1  K=0,0003   Q = 30000 L/H
        Fact2 = (PerdCarg) * g * Math.Pow(d, 3)
        Fact1 = (0.27 * (k / d)) + (0.000017748 / Math.Sqrt(Fact2))
        Q = -2.2214 * Math.Sqrt(Fact2) * Math.Log10(Fact1)
        Q *= 3600 'Transforma o resultado em horário "Equação de Prandtl-Colebrook"

        'TABELA DA VELOCIDADE D=0,1  K=0,0003   Q = 25000 L/H
        d = 0.1
        k = 0.0003
        Fact2 = 0.11277647499999999 * Math.Pow(d, 3)
        Fact1 = (0.27 * (k / d)) + (1.24236E-06 / Math.Sqrt(0.11277647499999999 * Math.Pow(d, 3)))
        Q = -2.2214 * Math.Sqrt(0.11277647499999999 * Math.Pow(d, 3)) * Math.Log10(Fact2)
        Q *= 3600 'Transforma o resultado em horário "Equação de Prandtl-Colebrook"

        ' Cyan marks these results as current until ValidaResult resets them.
        lblResult.BackColor = Color.Cyan
        lblVelc.BackColor = Color.Cyan

    End Sub

    ''' <summary>
    ''' The motor list depends on the cable size, so each option click rebuilds it, and that also
    ''' empties the section list.
    ''' </summary>
    Private Sub opt4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt4.Click
        CargMotores()
    End Sub

    Private Sub opt6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6.Click
        CargMotores()
    End Sub

    Private Sub opt8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt8.Click
        CargMotores()
    End Sub

    ''' <summary>
    ''' A length change clears the pipe results. VerifNumero gets the text through stg. When
    ''' Verdadeiro comes back false, the box is reset to whatever stg then holds and its text is
    ''' selected.
    ''' </summary>
    Private Sub txtComp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComp.TextChanged

        Call ValidaResult()

        stg = txtComp.Text
        VerifNumero()

        If Not Verdadeiro Then
            MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
            txtComp.Text = stg
            txtComp.SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Checks typed diameter text character by character and clears the pipe results. When cmb is
    ''' set, one change is skipped and the flag is cleared.
    ''' </summary>
    Private Sub txtDiam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiam.TextChanged

        If cmb Then
            cmb = False
            Exit Sub
        End If

        ValidaResult()

        For j = 1 To Len(txtDiam.Text)

            If j = 1 And Mid(txtDiam.Text, j, 1) = "," Or Mid(txtDiam.Text, j, 1) = "." Then
                stg = "0,"
            ElseIf Mid(txtDiam.Text, j, 1) = "." Or Mid(txtDiam.Text, j, 1) = "," Then
                stg &= ","
            ElseIf Val(Mid(txtDiam.Text, j, 1)) = 0 And Not Mid(txtDiam.Text, j, 1) = "0" Then
                MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
                txtDiam.Text = Mid(txtDiam.Text, 1, j - 1)
                txtDiam.SelectAll()
                Exit Sub
            Else
                stg &= Mid(txtDiam.Text, j, 1)
            End If

        Next

    End Sub

    ''' <summary>
    ''' The typed length feeds the section calculation, so any edit clears its results before the
    ''' number check.
    ''' </summary>
    Private Sub txtMet_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMet.TextChanged

        LimpaSecção()
        stg = txtMet.Text
        VerifNumero()
        If Not Verdadeiro Then
            MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
            txtMet.Text = stg
            txtMet.SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Each GotFocus marks its own box as the source and clears the other two flags.
    ''' </summary>
    Private Sub txtQlm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQlm.GotFocus
        lm = True : ls = False : mh = False
    End Sub

    ''' <summary>
    ''' Converts l/min into the other two units, but only when this box is the source. Its own
    ''' writes to txtQmh and txtQls then stop at the first line of those boxes' handlers.
    ''' </summary>
    Private Sub txtQlm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQlm.TextChanged

        If mh Or ls Then Exit Sub
        ValidaResult()
        ' Emptying the source box empties the other two.
        If txtQlm.Text = "" Then
            txtQmh.Text = ""
            txtQls.Text = ""
            Exit Sub
        End If
        stg = txtQlm.Text
        VerifNumero()
        If Not Verdadeiro Then
            MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
            txtQlm.Text = stg
            txtQlm.SelectAll()
        End If
        ' Val returns 0 for an empty, zero or non-numeric start, and a Double 0 equals Nothing, so
        ' both other boxes then show 0.
        If Val(stg) = Nothing Then txtQmh.Text = 0 : txtQls.Text = 0 : Exit Sub

        If stg = "," Then
            stg = "0,"
            txtQmh.Text = 0
            txtQls.Text = 0
        Else
            ' 100 l/min gives 100·60/1000 = 6 m³/h, shown as "6.0", and 100/60 = 1.667 l/s.
            txtQmh.Text = Format(Val(stg) * 60 / 1000, "0.0##")
            txtQls.Text = Format(Val(stg) / 60, "0.000")
        End If
    End Sub

    Private Sub txtQls_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQls.GotFocus
        ls = True : mh = False : lm = False
    End Sub

    ''' <summary>
    ''' Same scheme, with l/s as the source box.
    ''' </summary>
    Private Sub txtQls_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQls.TextChanged

        If mh Or lm Then Exit Sub
        ValidaResult()
        If txtQls.Text = "" Then
            txtQlm.Text = ""
            txtQmh.Text = ""
            Exit Sub
        End If
        stg = txtQls.Text
        VerifNumero()
        If Not Verdadeiro Then
            MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
            txtQls.Text = stg
            txtQls.SelectAll()
        End If
        If Val(stg) = Nothing Then txtQmh.Text = 0 : txtQlm.Text = 0 : Exit Sub
        If stg = "," Then
            stg = "0,"
            txtQmh.Text = 0
            txtQlm.Text = 0
        Else
            ' 1 l/s gives 3.600 m³/h and 60.000 l/min.
            txtQmh.Text = Format(Val(stg) * 3.6, "0.000") 'Transforma o Q de l/seg para m³/hora
            txtQlm.Text = Format(Val(stg) * 60, "0.000") 'Transforma o Q de l/seg para l/min
        End If

    End Sub

    Private Sub txtQmh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQmh.GotFocus
        mh = True : lm = False : ls = False
    End Sub

    ''' <summary>
    ''' Same scheme, with m³/h as the source box. btnCalcTub reads only this box, so it is filled
    ''' whichever box the user types in.
    ''' </summary>
    Private Sub txtQmh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQmh.TextChanged

        If lm Or ls Then Exit Sub
        ValidaResult()
        If txtQmh.Text = "" Then
            txtQlm.Text = ""
            txtQls.Text = ""
            Exit Sub
        End If
        stg = txtQmh.Text
        VerifNumero()
        If Not Verdadeiro Then
            MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
            txtQmh.Text = stg
            txtQmh.SelectAll()
        End If
        If Val(stg) = Nothing Then txtQls.Text = 0 : txtQlm.Text = 0 : Exit Sub

        If stg = "," Then
            stg = "0,"
            txtQls.Text = 0
            txtQlm.Text = 0
        Else
            ' 3.6 m³/h gives 3600/60 = 60.000 l/min and 3600/3600 = 1.000 l/s.
            txtQlm.Text = Format(Val(stg) * 1000 / 60, "0.000") 'Transforma o Q de m³/h para l/m
            txtQls.Text = Format(Val(stg) * 1000 / 3600, "0.000") 'Transforma o Q de m³/h para l/seg
        End If

    End Sub

    ''' <summary>
    ''' Handles both text and index changes, so one pick may run it twice. CargDiam clears the list
    ''' first, so entries never repeat.
    ''' </summary>
    Private Sub cmbMatTub_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMatTub.TextChanged, cmbMatTub.SelectedIndexChanged
        ValidaResult()
        Call CargDiam()
    End Sub

    ''' <summary>
    ''' A new motor makes the current and Cos shown in Label14 stale.
    ''' </summary>
    Private Sub cmbMotor_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMotor.SelectedValueChanged
        Label14.Text = ""
    End Sub

    ''' <summary>
    ''' The section list and results depend on the motor, so both are redone on any change to its
    ''' text.
    ''' </summary>
    Private Sub cmbMotor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMotor.TextChanged, cmbMotor.SelectedIndexChanged
        Call LimpaSecção()
        Call CargCombSecção()
    End Sub


End Class
