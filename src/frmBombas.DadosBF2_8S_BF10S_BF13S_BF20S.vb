Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form

    'Dados da Bomba
    ''' <summary>
    ''' These display strings live at form level between calls. Each Dados method sets flow, outlet
    ''' and diameter every time. The per-model values change only when BombaTipo matches one case
    ''' exactly, so a name that matches nothing leaves the previous model's figures in place.
    ''' </summary>

    Friend WithEvents lbl9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Loads the catalogue text for one pump model into form-level string fields and sets which
    ''' motor text lblTipMot shows. Each of the four Dados methods handles one family. It writes the
    ''' family's flow, outlet and diameter, copies BombaTipo into Stg, and then runs one If per
    ''' exact model name to set head, power, the three heights and weight. Next it calls TipMotor
    ''' and reads the last one or two characters of BombaTipo to choose Mot1, Mot2 or Mot3 for
    ''' lblTipMot. BombaTipo must hold the full model name before any of these methods is called.
    ''' The only controls this code touches are lblTipMot, and lbl9 in one case.
    ''' </summary>
    Friend WithEvents lblTipMot As System.Windows.Forms.Label

    ''' <summary>
    ''' Fills the BF10S family. Each If compares the whole name, so at most one block runs and the
    ''' order of the blocks does not matter.
    ''' </summary>
    Public Sub DadosBF10S()
        'Do Rotor
        LabQmin = " 2 m³/h"
        ' BF10S writes decimals with a comma in head, power and weight (" 0,75 Kw "). BF13S,
        ' BF2.8S and BF20S use a dot for head and power. Nothing in this file parses these
        ' strings, so each one is kept exactly as typed, spacing included.
        LabQmax = " 10 m³/h"
        LabSaida = " Rp 1½"
        LabDiam = " 98 mm"

        ' Unlike the other families, Stg gets a leading space here.
        Stg = " " & BombaTipo
        ' Every model block sets the same eight fields: LabHmax, LabHmin, labHp, Labkw, LabHBomb,
        ' LabHmot, LabHgrup and LabPeso. A new block has to set all eight, or the field it leaves
        ' out keeps whatever the previously shown model put there.
        If BombaTipo = "BF10S6" Then
            LabHmax = " 32,4 m"
            LabHmin = " 5,3 m"
            labHp = " 1,0 Hp "
            Labkw = " 0,75 Kw "
            ' Unit height is pump plus motor height: 403 + 271 = 674 mm. Change the three values
            ' together.
            LabHBomb = " 403 mm"
            LabHmot = " 271 mm"
            LabHgrup = " 674 mm"
            LabPeso = " 3,7 kg"
        End If
        ' BF10S9 is the only model in this family whose motor is picked by the literal text "S9"
        ' in the test after TipMotor.
        If BombaTipo = "BF10S9" Then
            LabHmax = " 48,6 m"
            LabHmin = " 8,5 m"
            labHp = " 1,5 Hp "
            Labkw = " 1,1 Kw "
            ' 514 + 299 = 813 mm unit height.
            LabHBomb = " 514 mm"
            LabHmot = " 299 mm"
            LabHgrup = " 813 mm"
            LabPeso = " 4,8 kg"
        End If
        ' BF10S12 is the other Mot2 model. Its unit height follows the same sum: 625 + 328 = 953
        ' mm.
        If BombaTipo = "BF10S12" Then
            LabHmax = " 64,4 m"
            LabHmin = " 11,3 m"
            labHp = " 2,0 Hp "
            Labkw = " 1,5 Kw "
            LabHBomb = " 625 mm"
            LabHmot = " 328 mm"
            LabHgrup = " 953 mm"
            LabPeso = " 5,9 kg"

        End If
        If BombaTipo = "BF10S15" Then
            LabHmax = " 80,9 m"
            LabHmin = " 14,1 m"
            labHp = " 3,0 Hp "
            Labkw = " 2,2 Kw "
            LabHBomb = " 736 mm"
            LabHmot = " 461 mm"
            LabHgrup = " 1197 mm"
            LabPeso = " 7,0 kg"

        End If
        ' BF10S19 ends in 9, but the motor test reads its last two characters as "19", not "S9".
        ' So it skips the Mot2 branch, and since 19 > 14 it gets Mot3.
        If BombaTipo = "BF10S19" Then
            LabHmax = " 100,8 m"
            LabHmin = " 17,4 m"
            labHp = " 3,0 Hp "
            Labkw = " 2,2 Kw "
            LabHBomb = " 884 mm"
            LabHmot = " 461 mm"
            LabHgrup = " 1345 mm"
            LabPeso = " 8,5 kg"

        End If
        If BombaTipo = "BF10S22" Then
            LabHmax = " 118,0 m"
            LabHmin = " 20,3 m"
            labHp = " 4,0 Hp "
            Labkw = " 3,0 Kw "
            LabHBomb = " 995 mm"
            LabHmot = " 507 mm"
            LabHgrup = " 1502 mm"
            LabPeso = " 9,6 kg"

        End If
        If BombaTipo = "BF10S25" Then
            LabHmax = " 133,2 m"
            LabHmin = " 23,3 m"
            labHp = " 4,0 Hp "
            Labkw = " 3,0 Kw "
            LabHBomb = " 1106 mm"
            LabHmot = " 507 mm"
            LabHgrup = " 1613 mm"
            LabPeso = " 10,6 kg"

        End If
        If BombaTipo = "BF10S28" Then
            LabHmax = " 149,5 m"
            LabHmin = " 25,7 m"
            labHp = " 5,0 Hp "
            Labkw = " 3,7 Kw "
            LabHBomb = " 1217 mm"
            LabHmot = " 545 mm"
            LabHgrup = " 1762 mm"
            LabPeso = " 11,7 kg"

        End If
        If BombaTipo = "BF10S31" Then
            LabHmax = " 163,3 m"
            LabHmin = " 30,0 m"
            labHp = " 5,0 Hp "
            Labkw = " 3,7 Kw "
            LabHBomb = " 1328 mm"
            LabHmot = " 545 mm"
            LabHgrup = " 1873 mm"
            LabPeso = " 12,8 kg"

        End If
        If BombaTipo = "BF10S34" Then
            LabHmax = " 182,5 m"
            LabHmin = " 32,5 m"
            labHp = " 5,5 Hp "
            Labkw = " 4,0 Kw "
            LabHBomb = " 1439 mm"
            LabHmot = " 583 mm"
            LabHgrup = " 2022 mm"
            LabPeso = " 13,9 kg"

        End If
        If BombaTipo = "BF10S38" Then
            LabHmax = " 205,7 m"
            LabHmin = " 39,4 m"
            labHp = " 7,5 Hp "
            Labkw = " 5,5 Kw "
            LabHBomb = " 1587 mm"
            LabHmot = " 698 mm"
            LabHgrup = " 2285 mm"
            LabPeso = " 15,4 kg"

        End If
        If BombaTipo = "BF10S42" Then
            LabHmax = " 225,4 m"
            LabHmin = " 44,8 m"
            labHp = " 7,5 Hp "
            Labkw = " 5,5 Kw "
            LabHBomb = " 1735 mm"
            LabHmot = " 698 mm"
            LabHgrup = " 2433 mm"
            LabPeso = " 16,8 kg"

        End If
        If BombaTipo = "BF10S47" Then
            LabHmax = " 250,7 m"
            LabHmin = " 49,1 m"
            labHp = " 7,5 Hp "
            Labkw = " 5,5 Kw "
            LabHBomb = " 1920 mm"
            LabHmot = " 698 mm"
            ' The motor is chosen below from the name alone, not from the power set in these
            ' blocks.
            LabHgrup = " 2618 mm"
            LabPeso = " 18,7 kg"

        End If

        ' TipMotor runs before Mot1, Mot2 and Mot3 are read. Whatever values it leaves in those
        ' fields are the ones lblTipMot receives.
        TipMotor()
        ' Only the last character is tested here, and among the listed BF10S models only BF10S6
        ' ends in 6. Mid is 1-based, so an empty BombaTipo gives a start of 0 and Mid throws. A
        ' BombaTipo of Nothing fails earlier, on .Length.
        If Val(Mid(BombaTipo, BombaTipo.Length, 1)) = 6 Then
            lblTipMot.Text = Mot1
        ElseIf Mid(BombaTipo, BombaTipo.Length - 1, 2) = "S9" Or Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) = 12 Then
            lblTipMot.Text = Mot2
        ElseIf Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) > 14 Then
            lblTipMot.Text = Mot3
        End If
    End Sub

    ''' <summary>
    ''' Fills the BF13S family. The flow, outlet and diameter lines run for every name, matched or
    ''' not.
    ''' </summary>
    Public Sub DadosBF13S()
        'Do Rotor
        LabQmin = " 3 m³/h"
        LabQmax = "13 m³/h"
        LabSaida = " Rp 2"
        LabDiam = " 102 mm"

        ' Here Stg takes BombaTipo unchanged, as it also does in DadosBF2_8S and DadosBF20S.
        Stg = BombaTipo
        If BombaTipo = "BF13S4" Then
            LabHmax = " 23.3 m"
            LabHmin = " 6.1 m"
            labHp = " 1 Hp "
            Labkw = " 0.75 Kw "
            ' 351 + 271 = 622 mm unit height, the same sum as in the other families.
            LabHBomb = " 351 mm"
            LabHmot = " 271 mm"
            LabHgrup = " 622 mm"
            LabPeso = " 4,3 kg"

        End If
        If BombaTipo = "BF13S6" Then
            LabHmax = " 34.6 m"
            LabHmin = " 11.4 m"
            labHp = " 1.5 Hp "
            Labkw = " 1.1 Kw "
            LabHBomb = " 435 mm"
            LabHmot = " 299 mm"
            LabHgrup = " 734 mm"
            LabPeso = " 5,5 kg"

        End If
        If BombaTipo = "BF13S9" Then
            LabHmax = " 50.1 m"
            LabHmin = " 14.8 m"
            labHp = " 2.0 Hp "
            Labkw = " 1.5 Kw "
            LabHBomb = " 561 mm"
            LabHmot = " 327 mm"
            LabHgrup = " 888 mm"
            LabPeso = " 7,4 kg"
            ' Only BF13S9 sets lbl9 visible, and nothing in this file hides it again.
            lbl9.Visible = True
        End If
        If BombaTipo = "BF13S11" Then
            LabHmax = " 61.4 m"
            LabHmin = " 17.1 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 645 mm"
            LabHmot = " 356 mm"
            LabHgrup = " 1001 mm"
            LabPeso = " 8,6 kg"

        End If
        ' BF13S11 and BF13S13 share the 356 mm motor height and 2.2 Kw power. Their unit heights
        ' therefore differ by the same 84 mm as their pump heights: 729 − 645 = 84 and 1085 − 1001
        ' = 84.
        If BombaTipo = "BF13S13" Then
            LabHmax = " 72.5 m"
            LabHmin = " 20.2 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 729 mm"
            LabHmot = " 356 mm"
            LabHgrup = " 1085 mm"
            LabPeso = " 9,8 kg"

        End If
        If BombaTipo = "BF13S15" Then
            LabHmax = " 83.2 m"
            LabHmin = " 24.7 m"
            labHp = " 4.0 Hp "
            Labkw = " 3.0 Kw "
            LabHBomb = " 813 mm"
            LabHmot = " 507 mm"
            LabHgrup = " 1320 mm"
            LabPeso = " 11 kg"

        End If
        If BombaTipo = "BF13S17" Then
            LabHmax = " 94.3 m"
            LabHmin = " 28.0 m"
            labHp = " 4.0 Hp "
            Labkw = " 3.0 Kw "
            LabHBomb = " 897 mm"
            LabHmot = " 507 mm"
            LabHgrup = " 1404 mm"
            LabPeso = " 12,3 kg"

        End If
        If BombaTipo = "BF13S19" Then
            LabHmax = "105.7 m"
            LabHmin = " 31.6 m"
            labHp = " 5.0 Hp "
            Labkw = " 3.7 Kw "
            LabHBomb = " 981 mm"
            LabHmot = " 545 mm"
            LabHgrup = " 1526 mm"
            LabPeso = " 13,5 kg"

        End If
        If BombaTipo = "BF13S21" Then
            LabHmax = "116.8 m"
            LabHmin = " 34.9 m"
            labHp = " 5.0 Hp "
            Labkw = " 3.7 Kw "
            LabHBomb = " 1065 mm"
            LabHmot = " 545 mm"
            LabHgrup = " 1610 mm"
            LabPeso = " 14,7 kg"

        End If
        If BombaTipo = "BF13S24" Then
            LabHmax = "133.9 m"
            LabHmin = " 40.8 m"
            labHp = " 5.5 Hp "
            Labkw = " 4.0 Kw "
            LabHBomb = " 1191 mm"
            LabHmot = " 583 mm"
            LabHgrup = " 1774 mm"
            LabPeso = " 16,6 kg"

        End If
        If BombaTipo = "BF13S26" Then
            LabHmax = "145.8 m"
            LabHmin = "47.0 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = " 1275 mm"
            LabHmot = " 697 mm"
            LabHgrup = " 1972 mm"
            LabPeso = " 17,8 kg"

        End If
        If BombaTipo = "BF13S29" Then
            LabHmax = "162.6 m"
            LabHmin = "52.4 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = " 1401 mm"
            LabHmot = " 697 mm"
            LabHgrup = " 2098 mm"
            LabPeso = " 18,7 kg"

        End If
        If BombaTipo = "BF13S31" Then
            LabHmax = "170.0 m"
            LabHmin = "52.4 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = " 1485 mm"
            LabHmot = " 697 mm"
            LabHgrup = " 2182 mm"
            LabPeso = " 19,9 kg"

        End If
        If BombaTipo = "BF13S34" Then
            LabHmax = "186.5 m"
            LabHmin = "57.5 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = " 1611 mm"
            LabHmot = " 697 mm"
            LabHgrup = " 2308 mm"
            LabPeso = " 22,7 kg"

        End If
        If BombaTipo = "BF13S37" Then
            LabHmax = "207.2 m"
            LabHmin = "64.9 m"
            labHp = " 10.0 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 1737 mm"
            LabHmot = " 774 mm"
            LabHgrup = " 2516 mm"
            LabPeso = " 25,4 kg"

        End If
        ' BF13S37 and BF13S40 both show a weight of 25,4 kg. The blocks are separate, so changing
        ' the figure in one leaves the other untouched.
        If BombaTipo = "BF13S40" Then
            LabHmax = "223.9 m"
            LabHmin = "70.2 m"
            labHp = " 10.0 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 1863 mm"
            LabHmot = " 774 mm"
            LabHgrup = " 2642 mm"
            LabPeso = " 25,4 kg"

        End If

        ' As in DadosBF10S, TipMotor runs before the motor fields are read.
        TipMotor()
        ' These are text comparisons on the last two characters, so "S4" cannot be confused with a
        ' longer stage count such as 24 or 34.
        If Mid(BombaTipo, BombaTipo.Length - 1, 2) = "S4" Then
            lblTipMot.Text = Mot1
        ElseIf Mid(BombaTipo, BombaTipo.Length - 1, 2) = "S6" Or Mid(BombaTipo, BombaTipo.Length - 1, 2) = "S9" Then
            lblTipMot.Text = Mot2
        ElseIf Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) > 10 Then
            lblTipMot.Text = Mot3
        End If
    End Sub

    ''' <summary>
    ''' Fills the BF2.8S family. The dot in the model name does not affect the motor choice, which
    ''' reads only the last two characters.
    ''' </summary>
    Public Sub DadosBF2_8S()
        'Do Rotor
        LabQmin = "0,6 m³/h"
        LabQmax = "2,8 m³/h"
        LabSaida = " Rp 1¼"
        LabDiam = " 98 mm"

        Stg = BombaTipo
        ' The name is compared as text, so "BF2.8S9" must be spelled with the dot exactly as
        ' listed.
        If BombaTipo = "BF2.8S9" Then
            LabHmax = " 45.5 m"
            LabHmin = " 15.8 m"
            labHp = " 0.5 Hp "
            Labkw = " 0.37 Kw "
            LabHBomb = " 345 mm"
            LabHmot = " 223 mm"
            LabHgrup = " 568 mm"
            LabPeso = " 3.2 kg"

        End If
        ' This block writes " 0.75Hp " and " 0.55Kw " with no space before the unit, unlike the
        ' other blocks. The text is stored exactly as typed.
        If BombaTipo = "BF2.8S13" Then
            LabHmax = " 64.9 m"
            LabHmin = " 22.5 m"
            labHp = " 0.75Hp "
            Labkw = " 0.55Kw "
            LabHBomb = " 425 mm"
            LabHmot = " 242 mm"
            LabHgrup = " 667 mm"
            LabPeso = " 3.9 kg"

        End If
        If BombaTipo = "BF2.8S18" Then
            LabHmax = " 90.0 m"
            LabHmin = " 32.1 m"
            labHp = " 1.0 Hp "
            Labkw = " 0.75 Kw "
            LabHBomb = " 525 mm"
            LabHmot = " 271 mm"
            LabHgrup = " 796 mm"
            LabPeso = " 4.8 kg"

        End If
        If BombaTipo = "BF2.8S27" Then
            LabHmax = " 135.7 m"
            LabHmin = " 45.8 m"
            labHp = " 1.5 Hp "
            Labkw = " 1.1 Kw "
            LabHBomb = " 705 mm"
            LabHmot = " 299 mm"
            LabHgrup = " 1004 mm"
            LabPeso = " 6.4 kg"

        End If
        If BombaTipo = "BF2.8S36" Then
            LabHmax = " 174.4 m"
            LabHmin = " 57.1 m"
            labHp = " 2.0 Hp "
            Labkw = " 1.5 Kw "
            LabHBomb = " 885 mm"
            LabHmot = " 328 mm"
            LabHgrup = " 1213 mm"
            LabPeso = " 7.9 kg"

        End If
        ' BF2.8S47 and BF2.8S56 both use a 461 mm motor. Their unit heights, 1566 and 1746,
        ' therefore differ by the same 180 mm as their pumps (1105 to 1285).
        If BombaTipo = "BF2.8S47" Then
            LabHmax = " 226.0 m"
            LabHmin = " 65.0 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 1105 mm"
            LabHmot = " 461 mm"
            LabHgrup = " 1566 mm"
            LabPeso = " 9.9 kg"

        End If
        If BombaTipo = "BF2.8S56" Then
            LabHmax = " 270.6 m"
            LabHmin = " 82.1 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 1285 mm"
            LabHmot = " 461 mm"
            LabHgrup = " 1746 mm"
            LabPeso = " 11.4 kg"

        End If
        If BombaTipo = "BF2.8S65" Then
            LabHmax = " 312.8 m"
            LabHmin = " 99.7 m"
            labHp = " 4.0 Hp "
            Labkw = " 3.0 Kw "
            LabHBomb = " 1465 mm"
            LabHmot = " 507 mm"
            LabHgrup = " 1972 mm"
            LabPeso = " 13.0 kg"

        End If
        If BombaTipo = "BF2.8S74" Then
            LabHmax = " 351.2 m"
            LabHmin = " 113.6 m"
            labHp = " 4.0 Hp "
            Labkw = " 3.0 Kw "
            LabHBomb = " 1645 mm"
            LabHmot = " 507 mm"
            LabHgrup = " 2152 mm"
            LabPeso = " 14.6 kg"

        End If
        If BombaTipo = "BF2.8S83" Then
            LabHmax = " 398.3 m"
            LabHmin = " 124.5 m"
            labHp = " 5.0 Hp "
            Labkw = " 3.7 Kw "
            LabHBomb = " 1825 mm"
            LabHmot = " 545 mm"
            LabHgrup = " 2370 mm"
            LabPeso = " 16.0 kg"

        End If

        TipMotor()

        ' Val reads the last two characters, so "S9" gives 0 and falls under 19 together with 13
        ' and 18. Models 27 and 36 take Mot2, and 47 and up take Mot3. A stage count from 19 to 26
        ' or from 37 to 46 matches no branch and leaves lblTipMot showing its previous text.
        If Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) < 19 Then
            ' The model name contains a dot, but only its length matters here. For "BF2.8S83" the
            ' length is 8, so Mid starts at 7, reads "83", and since Val 83 > 46 the model gets
            ' Mot3.
            lblTipMot.Text = Mot1
        ElseIf Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) > 26 And Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) < 37 Then
            lblTipMot.Text = Mot2
        ElseIf Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) > 46 Then
            lblTipMot.Text = Mot3
        End If

    End Sub

    ''' <summary>
    ''' Fills the BF20S family. As in the other families, each model block overwrites every
    ''' per-model field.
    ''' </summary>
    Public Sub DadosBF20S()
        'Do Rotor
        LabQmin = " 8 m³/h"
        LabQmax = "20 m³/h"
        LabSaida = " Rp 2"
        LabDiam = " 102 mm"

        Stg = BombaTipo
        If BombaTipo = "BF20S2" Then
            LabHmax = " 11 m"
            LabHmin = " 3.8 m"
            labHp = " 1 Hp "
            Labkw = " 0.75 Kw "
            ' 339 + 271 = 607 mm unit height.
            LabHBomb = " 339 mm"
            LabHmot = " 271 mm"
            LabHgrup = " 607 mm"
            LabPeso = " 3.5 kg"

        End If
        If BombaTipo = "BF20S4" Then
            LabHmax = " 21.6 m"
            LabHmin = " 7.8 m"
            labHp = " 1.5 Hp "
            Labkw = " 1.1 Kw "
            ' From BF20S2 onward, every BF20S unit height is 3 mm less than pump plus motor. Here
            ' 469 + 299 = 768, stored as 765, and for BF20S29 2094 + 774 − 3 = 2865. A new entry
            ' has to keep this gap to match the others.
            LabHBomb = " 469 mm"
            LabHmot = " 299 mm"
            LabHgrup = " 765 mm"
            LabPeso = " 5,1 kg"

        End If
        If BombaTipo = "BF20S5" Then
            LabHmax = " 27.3 m"
            LabHmin = " 10.7 m"
            labHp = " 2 Hp "
            Labkw = " 1.5 Kw "
            LabHBomb = " 534 mm"
            LabHmot = " 328 mm"
            LabHgrup = " 859 mm"
            LabPeso = " 5,9 kg"

        End If
        If BombaTipo = "BF20S8" Then
            LabHmax = " 43.2 m"
            LabHmin = " 16.9 m"
            labHp = " 3 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 729 mm"
            LabHmot = " 461 mm"
            LabHgrup = " 1187 mm"
            LabPeso = " 8,3 kg"

        End If
        If BombaTipo = "BF20S11" Then
            LabHmax = " 58.1 m"
            LabHmin = " 23.2 m"
            labHp = " 4 Hp "
            Labkw = " 3 Kw "
            LabHBomb = " 924 mm"
            LabHmot = " 507 mm"
            LabHgrup = " 1428 mm"
            LabPeso = " 10,6 kg"

        End If
        ' BF20S14 and BF20S15 are one stage apart, yet the motor height rises from 546 to 584 mm
        ' along with the power. Each block has to carry its own motor height rather than reuse its
        ' neighbour's.
        If BombaTipo = "BF20S14" Then
            LabHmax = " 72.8 m"
            LabHmin = " 28.6 m"
            labHp = " 5 Hp "
            Labkw = " 3.7 Kw "
            LabHBomb = " 1119 mm"
            LabHmot = " 546 mm"
            LabHgrup = " 1662 mm"
            LabPeso = " 13,0 kg"

        End If
        If BombaTipo = "BF20S15" Then
            LabHmax = " 80.3 m"
            LabHmin = " 32.8 m"
            labHp = " 5.5 Hp "
            Labkw = " 4 Kw "
            LabHBomb = " 1184 mm"
            LabHmot = " 584 mm"
            LabHgrup = " 1765 mm"
            LabPeso = " 13,8 kg"

        End If
        ' BF20S18 and BF20S21 share the 698 mm motor, so their unit heights differ by the same 195
        ' mm as their pumps: 2269 − 2074 = 195.
        If BombaTipo = "BF20S18" Then
            LabHmax = " 97.6 m"
            LabHmin = " 41.8 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = " 1379 mm"
            LabHmot = " 698 mm"
            LabHgrup = " 2074 mm"
            LabPeso = " 16,2 kg"

        End If
        If BombaTipo = "BF20S21" Then
            LabHmax = " 112.1 m"
            LabHmin = " 45.2 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = " 1574 mm"
            LabHmot = " 698 mm"
            LabHgrup = " 2269 mm"
            LabPeso = " 18,5 kg"

        End If
        ' The last three BF20S models share a 7.5 Kw power and a 774 mm motor height; only heads,
        ' pump height and weight change between them.
        If BombaTipo = "BF20S24" Then
            LabHmax = " 130.1 m"
            LabHmin = " 55.3 m"
            labHp = " 10 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 1769 mm"
            LabHmot = " 774 mm"
            LabHgrup = " 2540 mm"
            LabPeso = " 20,9 kg"

        End If
        If BombaTipo = "BF20S27" Then
            LabHmax = " 143.3 m"
            LabHmin = " 58.4 m"
            labHp = " 10 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 1964 mm"
            LabHmot = " 774 mm"
            LabHgrup = " 2735 mm"
            LabPeso = " 23,3 kg"

        End If
        If BombaTipo = "BF20S29" Then
            LabHmax = " 152.1 m"
            LabHmin = " 61.8 m"
            labHp = " 10 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 2094 mm"
            LabHmot = " 774 mm"
            LabHgrup = " 2865 mm"
            LabPeso = " 24,9 kg"

        End If

        TipMotor()

        ' Mid(BombaTipo, BombaTipo.Length - 1, 2) is the last two characters. An empty or
        ' one-character BombaTipo makes the start 0 or -1, and Mid throws.
        If Mid(BombaTipo, BombaTipo.Length - 1, 2) = "S2" Then
            lblTipMot.Text = Mot1
        ElseIf Mid(BombaTipo, BombaTipo.Length - 1, 2) = "S4" Or Mid(BombaTipo, BombaTipo.Length - 1, 2) = "S5" Then
            lblTipMot.Text = Mot2
        Else
            lblTipMot.Text = Mot3
        End If


    End Sub

End Class
