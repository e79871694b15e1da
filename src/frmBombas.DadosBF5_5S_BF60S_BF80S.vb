Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form

#Region " Dados das Bombas "

#Region "Bombas BF5.5S "

#End Region


#End Region

#Region "Bombas BF5.5S"
    ''' <summary>
    ''' Fills the display fields for the BF5.5S series from BombaTipo and picks the motor type
    ''' label. BombaTipo must not be Nothing and must hold at least two characters, because the
    ''' motor test below reads its last two characters by position.
    ''' </summary>
    Sub DadosBF5_5S()
        ' Flow range, outlet and diameter are the same for every model of the series, so they are
        ' set before the per-model match.
        LabQmin = "1,5m³/h "
        ' The flow texts use a decimal comma and no space before the unit ("1,5m³/h "). Like every
        ' field in this method, they are literal strings assigned without parsing.
        LabQmax = "5,5m³/h "

        ' The outlet is Rp 1½, while the 102 mm diameter is the same text that DadosBF4S assigns.
        LabSaida = " Rp 1½"
        LabDiam = " 102 mm"
        ' stg receives the whole model string, such as "BF5.5S12", not a number.
        stg = (BombaTipo) 'Numero de estágios da bomba'


        ' Each model is an exact whole-string match, tested separately, so at most one block runs.
        ' A name outside this list, for example "BF5.5S10", changes none of the fields below.
        If BombaTipo = "BF5.5S5" Then
            LabHmax = " 29.3 m"
            LabHmin = " 10.2 m"
            labHp = " 0,5 Hp "
            Labkw = " 0.37 Kw "
            LabHBomb = " 295 mm"
            LabHmot = " 223 mm"
            ' In this row the assembly length is pump plus motor: 295 + 223 = 518 mm. Keep that
            ' sum in step when editing either length.
            LabHgrup = " 518 mm"
            LabPeso = " 3,6 kg"
        End If
        If BombaTipo = "BF5.5S7" Then
            LabHmax = " 40.6 m"
            LabHmin = " 13.1 m"
            labHp = " 0.75Hp "
            Labkw = " 0.55Kw "
            ' Pump length is 170 + 25 × stages throughout this series: 170 + 175 = 345 mm here and
            ' 170 + 1750 = 1920 mm for BF5.5S70. DadosBF4S follows the same rule.
            LabHBomb = " 345 mm"
            LabHmot = " 242 mm"
            ' The pump-plus-motor sum holds in every BF5.5S row, for example 345 + 242 = 587 mm
            ' here and 1920 + 697 = 2617 mm for BF5.5S70.
            LabHgrup = " 587 mm"
            LabPeso = " 4,3 kg"
        End If

        If BombaTipo = "BF5.5S9" Then
            LabHmax = " 52.4 m"
            LabHmin = " 19.2 m"
            labHp = " 1.0 Hp "
            Labkw = " 0.75 Kw "
            LabHBomb = " 395 mm"
            LabHmot = " 271 mm"
            LabHgrup = " 666 mm"
            LabPeso = " 5,1 kg"
        End If
        ' BF5.5S12 and BF5.5S15 share the 1.5 Hp motor and therefore the 299 mm motor length. Only
        ' the pump length, assembly length, heads and weight differ between them.
        If BombaTipo = "BF5.5S12" Then
            LabHmax = " 70.8 m"
            LabHmin = " 25.1 m"
            labHp = " 1.5 Hp "
            Labkw = " 1.1 Kw "
            LabHBomb = " 470 mm"
            LabHmot = " 299 mm"
            LabHgrup = " 769 mm"
            LabPeso = " 6,2 kg"

        End If

        If BombaTipo = "BF5.5S15" Then
            LabHmax = " 85.9 m"
            LabHmin = " 28.3 m"
            labHp = " 1.5 Hp "
            Labkw = " 1.1 Kw "
            LabHBomb = " 545 mm"
            LabHmot = " 299 mm"
            LabHgrup = " 844 mm"
            LabPeso = " 7,2 kg"
        End If

        If BombaTipo = "BF5.5S19" Then
            ' From this row on, head texts of 100 m or more are written without the leading space
            ' and without a space before the unit ("108.8m"), and they are assigned exactly as
            ' typed.
            LabHmax = "108.8m"
            LabHmin = " 36.9 m"
            labHp = " 2.0 Hp "
            Labkw = " 1.5 Kw "
            LabHBomb = " 645 mm"
            LabHmot = " 327 mm"
            LabHgrup = " 972 mm"
            LabPeso = " 8,7 kg"
        End If

        If BombaTipo = "BF5.5S24" Then
            LabHmax = "136.3m"
            LabHmin = " 45.5 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 770 mm"
            LabHmot = " 356 mm"
            LabHgrup = " 1126 mm"
            LabPeso = " 10,5 kg"
        End If

        If BombaTipo = "BF5.5S29" Then
            LabHmax = "164.0m"
            LabHmin = " 54.4 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 895 mm"
            LabHmot = " 356 mm"
            LabHgrup = " 1251 mm"
            LabPeso = " 12,6 kg"
        End If

        If BombaTipo = "BF5.5S35" Then
            LabHmax = "199.2m"
            LabHmin = " 74.4 m"
            labHp = " 4.0 Hp "
            Labkw = " 3.0 Kw "
            LabHBomb = " 1045 mm"
            ' Motor length goes with power in this series: 0.5 Hp 223 mm, 0.75 Hp 242, 1.0 Hp 271,
            ' 1.5 Hp 299, 2.0 Hp 327, 3.0 Hp 356, 4.0 Hp 507, 5.0 Hp 545, 5.5 Hp 583 and 7.5 Hp
            ' 697, and rows that share a power share the length.
            LabHmot = " 507 mm"
            LabHgrup = " 1552 mm"
            LabPeso = " 14,8 kg"
        End If

        If BombaTipo = "BF5.5S43" Then
            LabHmax = "244.7m"
            LabHmin = " 91.4 m"
            labHp = " 5.0 Hp "
            Labkw = " 3.7 Kw "
            LabHBomb = " 1245 mm"
            LabHmot = " 545 mm"
            LabHgrup = " 1790 mm"
            LabPeso = " 17,8 kg"
        End If

        If BombaTipo = "BF5.5S52" Then
            LabHmax = "295.0m"
            LabHmin = "108.1m"
            labHp = " 5.5 Hp "
            Labkw = " 4.0 Kw "
            LabHBomb = " 1470 mm"
            LabHmot = " 583 mm"
            LabHgrup = " 2053 mm"
            LabPeso = " 21,2 kg"
        End If

        If BombaTipo = "BF5.5S62" Then
            LabHmax = "356.6m"
            LabHmin = "129.6m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = " 1720 mm"
            LabHmot = " 697 mm"
            LabHgrup = " 2417 mm"
            LabPeso = " 25,0 kg"
        End If

        If BombaTipo = "BF5.5S70" Then
            LabHmax = "398.4m"
            LabHmin = "141.2m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = " 1920 mm"
            LabHmot = " 697 mm"
            LabHgrup = " 2617 mm"
            LabPeso = " 28,0 kg"
        End If
        ' The motor label is assigned only after TipMotor returns, so it shows the Mot values as
        ' they stand after that call.
        Call TipMotor()

        ' Mid from Length - 1 takes the last two characters. For a two-digit stage count this is
        ' the number itself ("BF5.5S12" gives 12). For a one-digit count it includes the "S"
        ' ("BF5.5S5" gives "S5"), which Val turns into 0, so it lands in the first branch. Mid
        ' throws when BombaTipo is shorter than two characters, because the start position is then
        ' below 1.
        If Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) < 10 Then
            ' BF5.5S5, BF5.5S7 and BF5.5S9, the rows listed at 0.5 to 1.0 Hp, get Mot1. A
            ' three-digit count would be read by its last two digits only: "BF5.5S100" gives "00",
            ' which is 0, so it would also land here.
            lblTipMot.Text = Mot1
            ElseIf Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) > 11 And Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) < 20 Then
            ' Suffixes 10 and 11 fail every test, and 20 to 23 fail both this test and the next,
            ' so those names leave lblTipMot as it stood after TipMotor. BF5.5S12, BF5.5S15 and
            ' BF5.5S19, listed at 1.5 to 2.0 Hp, land here.
            lblTipMot.Text = Mot2
        ElseIf Val(Mid(BombaTipo, BombaTipo.Length - 1, 2)) > 23 Then
            ' Every row from BF5.5S24 to BF5.5S70 lands here, spanning 3.0 to 7.5 Hp. The branch
            ' has no upper bound, so any suffix from 24 to 99 gets Mot3.
            lblTipMot.Text = Mot3
            End If

    End Sub
#End Region

#Region "Bombas BF60S "
    ''' <summary>
    ''' Fills the display fields for the BF60S series. All models here share one motor type, so the
    ''' label is set without looking at the stage count.
    ''' </summary>
    Sub DadosBF60S()
        ' BF60S covers 25 to 60 m³/h with a 146 mm diameter, the same diameter text that
        ' DadosBF80S assigns.
        LabQmin = "25 m³/h "
        LabQmax = "60 m³/h "
        ' Both thread sizes are shown together as one string.
        LabSaida = "Rp3 Rp4"
        LabDiam = " 146 mm"
        stg = (BombaTipo) 'Numero de estágios da bomba'

        ' Stage counts 8, 13, 16, 19, 21 and 26 have no entry. Those names leave the per-model
        ' fields as the previous call left them.
        If BombaTipo = "BF60S2" Then
            LabHmax = " 22.8 m"
            LabHmin = " 5.0 m"
            labHp = " 5.5 Hp "
            Labkw = " 4.0 Kw "
            ' Pump length is 268 + 110 × stages: 268 + 220 = 488 mm here and 268 + 3300 = 3568 mm
            ' for BF60S30.
            LabHBomb = " 488 mm"
            LabHmot = " 582 mm"
            ' Assembly length is pump plus motor in every BF60S row: 488 + 582 = 1070 mm here and
            ' 3568 + 1558 = 5126 mm for BF60S30.
            LabHgrup = " 1070 mm"
            LabPeso = " 9,8 kg"
        End If

        If BombaTipo = "BF60S3" Then
            LabHmax = " 33.7 m"
            LabHmin = " 7.9 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            LabHBomb = " 598 mm"
            LabHmot = " 615 mm"
            LabHgrup = " 1213 mm"
            LabPeso = " 12,1 kg"
        End If

        If BombaTipo = "BF60S4" Then
            LabHmax = " 44.9 m"
            LabHmin = " 12.1 m"
            labHp = " 10 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 708 mm"
            LabHmot = " 647 mm"
            LabHgrup = " 1355 mm"
            LabPeso = " 14,4 kg"
        End If

        If BombaTipo = "BF60S5" Then
            LabHmax = " 54.8 m"
            LabHmin = " 14.0 m"
            labHp = " 10 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 818 mm"
            LabHmot = " 679 mm"
            LabHgrup = " 1497 mm"
            LabPeso = " 16,7 kg"
        End If

        If BombaTipo = "BF60S6" Then
            LabHmax = " 65.7 m"
            LabHmin = " 16.8 m"
            labHp = " 12.5 Hp "
            Labkw = " 9.3 Kw "
            LabHBomb = " 928 mm"
            LabHmot = " 679 mm"
            LabHgrup = " 1607 mm"
            LabPeso = " 19,1 kg"
        End If

        If BombaTipo = "BF60S7" Then
            LabHmax = " 78.1 m"
            LabHmin = " 22.4 m"
            labHp = " 15 Hp "
            Labkw = " 11.0 Kw "
            LabHBomb = " 1038 mm"
            LabHmot = " 712 mm"
            LabHgrup = " 1750 mm"
            LabPeso = " 21,5 kg"
        End If

        If BombaTipo = "BF60S9" Then
            LabHmax = "101.2m"
            LabHmin = " 28.4 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 1258 mm"
            LabHmot = " 777 mm"
            LabHgrup = " 2035 mm"
            LabPeso = " 26,1 kg"
        End If

        If BombaTipo = "BF60S10" Then
            LabHmax = "112.4m"
            LabHmin = " 31.5 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 1368 mm"
            LabHmot = " 777 mm"
            LabHgrup = " 2145 mm"
            LabPeso = " 28,5 kg"
        End If

        If BombaTipo = "BF60S11" Then
            LabHmax = "122.4m"
            LabHmin = " 36.9 m"
            labHp = " 25 Hp "
            Labkw = " 18 Kw "
            LabHBomb = " 1478 mm"
            LabHmot = " 842 mm"
            LabHgrup = " 2320 mm"
            LabPeso = " 30,8 kg"
        End If

        If BombaTipo = "BF60S12" Then
            LabHmax = "133.5m"
            LabHmin = " 40.2 m"
            labHp = " 25 Hp "
            Labkw = " 18.5 Kw "
            LabHBomb = " 1588 mm"
            LabHmot = " 842 mm"
            LabHgrup = " 2430 mm"
            LabPeso = " 33,1 kg"
        End If

        If BombaTipo = "BF60S14" Then
            LabHmax = "153.7m"
            LabHmin = " 41.4 m"
            labHp = " 30 Hp "
            Labkw = " 22 Kw "
            LabHBomb = " 1808 mm"
            LabHmot = " 907 mm"
            LabHgrup = " 2715 mm"
            LabPeso = " 37,7 kg"
        End If

        If BombaTipo = "BF60S15" Then
            LabHmax = "164.6m"
            LabHmin = " 44.3 m"
            labHp = " 30 Hp "
            Labkw = " 22 Kw "
            LabHBomb = " 1918 mm"
            LabHmot = " 907 mm"
            LabHgrup = " 2825 mm"
            LabPeso = " 40,1 kg"
        End If

        If BombaTipo = "BF60S17" Then
            LabHmax = "188.6m"
            LabHmin = " 50.4 m"
            labHp = " 40 Hp "
            Labkw = " 30 Kw "
            LabHBomb = " 2138 mm"
            ' Motor length steps up with power: the 40 Hp rows use 1037 mm, the 50 Hp rows 1405 mm
            ' and the 60 Hp rows 1558 mm. Most of the jump in LabHgrup from BF60S20 (3505) to
            ' BF60S22 (4093) therefore comes from the motor, 368 of the 588 mm.
            LabHmot = " 1037 mm"
            LabHgrup = " 3175 mm"
            LabPeso = " 44,7 kg"
        End If

        If BombaTipo = "BF60S18" Then
            LabHmax = "199.7m"
            LabHmin = " 56.3 m"
            labHp = " 40 Hp "
            Labkw = " 30 Kw "
            LabHBomb = " 2248 mm"
            LabHmot = " 1037 mm"
            LabHgrup = " 3285 mm"
            LabPeso = " 47,1 kg"
        End If

        If BombaTipo = "BF60S20" Then
            LabHmax = "223.8m"
            LabHmin = " 61.2 m"
            labHp = " 40 Hp "
            Labkw = " 30 Kw "
            LabHBomb = " 2468 mm"
            LabHmot = " 1037 mm"
            LabHgrup = " 3505 mm"
            LabPeso = " 51,8 kg"
        End If

        If BombaTipo = "BF60S22" Then
            LabHmax = "240.7m"
            LabHmin = " 66.8 m"
            labHp = " 50 Hp "
            Labkw = " 37 Kw "
            LabHBomb = " 2688 mm"
            LabHmot = " 1405 mm"
            LabHgrup = " 4093 mm"
            LabPeso = " 56,4 kg"
        End If

        If BombaTipo = "BF60S23" Then
            LabHmax = "251.6m"
            LabHmin = " 69.8 m"
            labHp = " 50 Hp "
            Labkw = " 37 Kw "
            LabHBomb = " 2798 mm"
            LabHmot = " 1405 mm"
            LabHgrup = " 4203 mm"
            LabPeso = " 58,8 kg"
        End If

        If BombaTipo = "BF60S24" Then
            LabHmax = "262.2m"
            LabHmin = " 75.0 m"
            labHp = " 50 Hp "
            Labkw = " 37 Kw "
            LabHBomb = " 2908 mm"
            LabHmot = " 1405 mm"
            LabHgrup = " 4313 mm"
            LabPeso = " 61,1 kg"
        End If

        If BombaTipo = "BF60S25" Then
            LabHmax = "273.1m"
            LabHmin = " 78.1 m"
            labHp = " 50 Hp "
            Labkw = " 37 Kw "
            LabHBomb = " 3018 mm"
            LabHmot = " 1405 mm"
            LabHgrup = " 4423 mm"
            LabPeso = " 63,5 kg"
        End If

        If BombaTipo = "BF60S27" Then
            LabHmax = "299.7m"
            LabHmin = " 81.8 m"
            labHp = " 60 Hp "
            Labkw = " 45 Kw "
            LabHBomb = " 3238 mm"
            LabHmot = " 1558 mm"
            LabHgrup = " 4796 mm"
            LabPeso = " 68,1 kg"
        End If

        If BombaTipo = "BF60S28" Then
            LabHmax = "310.8m"
            LabHmin = " 84.8 m"
            labHp = " 60 Hp "
            Labkw = " 45 Kw "
            LabHBomb = " 3348 mm"
            LabHmot = " 1558 mm"
            LabHgrup = " 4906 mm"
            LabPeso = " 70,5 kg"
        End If

        If BombaTipo = "BF60S29" Then
            LabHmax = "323.9m"
            LabHmin = " 89.7 m"
            labHp = " 60 Hp "
            Labkw = " 45 Kw "
            LabHBomb = " 3458 mm"
            LabHmot = " 1558 mm"
            LabHgrup = " 5016 mm"
            LabPeso = " 72,8 kg"
        End If

        If BombaTipo = "BF60S30" Then
            LabHmax = "335.0m"
            LabHmin = " 92.8 m"
            labHp = " 60 Hp "
            Labkw = " 45 Kw "
            LabHBomb = " 3568 mm"
            LabHmot = " 1558 mm"
            LabHgrup = " 5126 mm"
            LabPeso = " 75,1 kg"
        End If

        ' Unlike DadosBF5_5S, the motor choice here reads nothing from BombaTipo, so a name of any
        ' length, even one shorter than two characters, passes through without a Mid call.
        Call TipMotor()
        ' Mot4 is assigned even when BombaTipo matched no model above, so this path always sets
        ' the label.
        lblTipMot.Text = Mot4
    End Sub
#End Region

#Region "Bombas BF80S "
    ''' <summary>
    ''' Fills the display fields for the BF80S series. Like BF60S, it always shows Mot4. Weights
    ''' here use a decimal point, while the other two series use a comma.
    ''' </summary>
    Sub DadosBF80S()
        ' BF80S spans 30 to 80 m³/h with a single Rp 4 outlet, where DadosBF60S shows two thread
        ' sizes in one string.
        LabQmin = "30 m³/h "
        LabQmax = "80 m³/h "
        LabSaida = " Rp 4"
        LabDiam = " 146 mm"

        ' Listed stage counts run from 2 to 21 without gaps. Any other name leaves the per-model
        ' fields unchanged.
        If BombaTipo = "BF80S2" Then
            LabHmax = " 24.6 m"
            LabHmin = " 7.6 m"
            labHp = " 7.5 Hp "
            Labkw = " 5.5 Kw "
            ' Pump length is 276 + 125 × stages: 276 + 250 = 526 mm here and 276 + 2625 = 2901 mm
            ' for BF80S21. LabHgrup adds the motor in every row, here 526 + 615 = 1141 mm.
            LabHBomb = " 526 mm"
            LabHmot = " 615 mm"
            LabHgrup = " 1141 mm"
            LabPeso = " 10.1 kg"
        End If

        If BombaTipo = "BF80S3" Then
            LabHmax = " 37.0 m"
            LabHmin = " 11.3 m"
            labHp = " 10 Hp "
            Labkw = " 7.5 Kw "
            LabHBomb = " 651 mm"
            LabHmot = " 647 mm"
            LabHgrup = " 1298 mm"
            LabPeso = " 12.7 kg"
        End If

        If BombaTipo = "BF80S4" Then
            LabHmax = " 50.4 m"
            LabHmin = " 15.9 m"
            labHp = " 12.5 Hp "
            Labkw = " 9.3 Kw "
            LabHBomb = " 776 mm"
            LabHmot = " 679 mm"
            LabHgrup = " 1455 mm"
            LabPeso = " 15.4 kg"
        End If

        If BombaTipo = "BF80S5" Then
            LabHmax = " 63.5 m"
            LabHmin = " 19.6 m"
            labHp = " 15 Hp "
            Labkw = " 11 Kw "
            LabHBomb = " 901 mm"
            LabHmot = " 712 mm"
            LabHgrup = " 1613 mm"
            LabPeso = " 18.0 kg"
        End If

        If BombaTipo = "BF80S6" Then
            LabHmax = " 75.2 m"
            LabHmin = " 23.3 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 1026 mm"
            ' Motor length follows power across BF80S: 7.5 Hp 615 mm, 10 Hp 647, 12.5 Hp 679, 15
            ' Hp 712, 20 Hp 777, 25 Hp 842, 30 Hp 907, 40 Hp 1037, 50 Hp 1405 and 60 Hp 1558. A
            ' new row at one of these powers can reuse that length.
            LabHmot = " 777 mm"
            LabHgrup = " 1803 mm"
            LabPeso = " 20.6 kg"
        End If

        If BombaTipo = "BF80S7" Then
            LabHmax = " 86.7 m"
            LabHmin = " 27.6 m"
            labHp = " 20 Hp "
            Labkw = " 15 Kw "
            LabHBomb = " 1151 mm"
            LabHmot = " 777 mm"
            LabHgrup = " 1928 mm"
            LabPeso = " 23.2 kg"
        End If

        If BombaTipo = "BF80S8" Then
            ' Heads of 100 m and more are written without the leading space ("101.3m"), the same
            ' style as in DadosBF60S.
            LabHmax = "101.3m"
            LabHmin = " 33.0 m"
            labHp = " 25 Hp "
            Labkw = " 18.5 Kw "
            LabHBomb = " 1276 mm"
            LabHmot = " 842 mm"
            LabHgrup = " 2118 mm"
            LabPeso = " 25.8 kg"
        End If

        If BombaTipo = "BF80S9" Then
            LabHmax = "114.2m"
            LabHmin = " 36.5 m"
            labHp = " 30 Hp "
            Labkw = " 22 Kw "
            LabHBomb = " 1401 mm"
            LabHmot = " 907 mm"
            LabHgrup = " 2308 mm"
            LabPeso = " 28.4 kg"
        End If

        If BombaTipo = "BF80S10" Then
            LabHmax = "126.6m"
            LabHmin = " 39.7 m"
            labHp = " 30 Hp "
            Labkw = " 22 Kw "
            LabHBomb = " 1526 mm"
            LabHmot = " 907 mm"
            LabHgrup = " 2433 mm"
            LabPeso = " 31.1 kg"
        End If

        If BombaTipo = "BF80S11" Then
            LabHmax = "139.8m"
            LabHmin = " 46.0 m"
            labHp = " 40 Hp "
            Labkw = " 30 Kw "
            LabHBomb = " 1651 mm"
            LabHmot = " 1037 mm"
            LabHgrup = " 2688 mm"
            LabPeso = " 33.7 kg"
        End If

        If BombaTipo = "BF80S12" Then
            LabHmax = "151.7m"
            LabHmin = " 51.0 m"
            labHp = " 40 Hp "
            Labkw = " 30 Kw "
            LabHBomb = " 1776 mm"
            LabHmot = " 1037 mm"
            LabHgrup = " 2813 mm"
            LabPeso = " 36.3 kg"
        End If

        If BombaTipo = "BF80S13" Then
            LabHmax = "165.9m"
            LabHmin = " 56.3 m"
            labHp = " 40 Hp "
            Labkw = " 30 Kw "
            LabHBomb = " 1901 mm"
            LabHmot = " 1037 mm"
            LabHgrup = " 2938 mm"
            LabPeso = " 38.9 kg"
        End If

        If BombaTipo = "BF80S14" Then
            LabHmax = "178.7m"
            LabHmin = " 60.4 m"
            labHp = " 40 Hp "
            Labkw = " 30 Kw "
            LabHBomb = " 2026 mm"
            LabHmot = " 1037 mm"
            LabHgrup = " 3063 mm"
            LabPeso = " 41.5 kg"

        End If

        If BombaTipo = "BF80S15" Then
            LabHmax = "189.7m"
            LabHmin = " 63.5 m"
            labHp = " 50 Hp "
            Labkw = " 37 Kw "
            LabHBomb = " 2151 mm"
            LabHmot = " 1405 mm"
            LabHgrup = " 3556 mm"
            LabPeso = " 44.2 kg"
        End If

        If BombaTipo = "BF80S16" Then
            LabHmax = "200.5m"
            LabHmin = " 66.5 m"
            labHp = " 50 Hp "
            Labkw = " 37 Kw "
            LabHBomb = " 2276 mm"
            LabHmot = " 1405 mm"
            LabHgrup = " 3681 mm"
            LabPeso = " 46.8 kg"
        End If

        If BombaTipo = "BF80S17" Then
            LabHmax = "213.1m"
            LabHmin = " 70.0 m"
            labHp = " 50 Hp "
            Labkw = " 37 Kw "
            LabHBomb = " 2401 mm"
            LabHmot = " 1405 mm"
            LabHgrup = " 3806 mm"
            LabPeso = " 49.4 kg"

        End If

        If BombaTipo = "BF80S18" Then
            LabHmax = "225.7m"
            LabHmin = " 73.4 m"
            labHp = " 60 Hp "
            Labkw = " 45 Kw "
            LabHBomb = " 2526 mm"
            LabHmot = " 1558 mm"
            LabHgrup = " 4084 mm"
            LabPeso = " 52.0 kg"
        End If

        If BombaTipo = "BF80S19" Then
            LabHmax = "237.4m"
            LabHmin = " 76.7 m"
            labHp = " 60 Hp "
            Labkw = " 45 Kw "
            LabHBomb = " 2651 mm"
            LabHmot = " 1558 mm"
            LabHgrup = " 4209 mm"
            LabPeso = " 54.6 kg"
        End If

        If BombaTipo = "BF80S20" Then
            LabHmax = "251.1m"
            LabHmin = "82.0 m"
            labHp = " 60 Hp "
            Labkw = " 45 Kw "
            LabHBomb = " 2776 mm"
            LabHmot = " 1558 mm"
            LabHgrup = " 4334 mm"
            LabPeso = " 57.3 kg"
        End If

        If BombaTipo = "BF80S21" Then
            LabHmax = "263.2m"
            LabHmin = "85.8 m"
            labHp = " 60 Hp "
            Labkw = " 45 Kw "
            LabHBomb = " 2901 mm"
            LabHmot = " 1558 mm"
            LabHgrup = " 4459 mm"
            LabPeso = " 59.9 kg"

        End If

        Call TipMotor()
        ' All BF80S rows are listed at 7.5 Hp or more, which is the range DadosBF21S and
        ' DadosBF35S also map to Mot4. Here the value is fixed, so an unlisted name such as
        ' "BF80S25" gets Mot4 as well.
        lblTipMot.Text = Mot4
    End Sub
#End Region

End Class
