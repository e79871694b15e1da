' Runs a non-standard pump search that continues past the normal selection once a family's turbine
' count exceeds a per-family threshold Z. After CalculaBomba and SelectBomba pick a family and
' NTurb, DadosBombasAvançadas loads that family's data into the module fields. The routine then
' checks a head limit and a motor limit, sizes the motor and the largest turbine count it can
' drive, and draws the image and chart. Finally it fills frmBombas labels from the same fields, so
' they must be loaded before the labels are written.
Partial Module ModuloBombasExtra

    ''' <summary>
    ''' Set True before CalculaBomba and SelectBomba run, and never reset in this routine.
    ''' </summary>
    Public PermitePesqAvanç As Boolean = False
    ''' <summary>
    ''' SelectBomba's error flag; it is cleared here so the next search starts clean.
    ''' </summary>
    Public Erro As Boolean = False

    Private CaudMin, CaudMax As String
    Public NTurb, NTurbMax As Integer 
    Private MotHP, MotKw As Single
    Private PotTurbHP As Single 
    Private PesTurbDif, PesMotSaida, PesMotor As Single
    Private AltMotor As Single 
    Private AltDif As Single
    Private AltMotsaida As Single
    Private DiamConj As Byte
    Public AltCaudMin, AltCaudMax, AltCaudZero As Single
    Public AlturaCorrigida As Boolean
    Private TipoSaida As String
    Private AltMin, AltMax As Integer
    ''' <summary>
    ''' Keep the real turbine counts, because NTurb and NTurbMax are scaled down before the charts
    ''' are drawn.
    ''' </summary>
    Public Te, Tm As Integer
    ''' <summary>
    ''' Set True only when the motor would exceed 200 hp.
    ''' </summary>
    Public AbortaPesqAvanç As Boolean

    Public Sub PesquisaNãoStandart()
        If frmBombas.chkManAut.Checked = True And frmBombas.lblSelect.Text = "" Then
            MsgBox("Tem que informar a que bomba se refera a pesquisa.            ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Selvedor")
            Exit Sub
        End If

        PermitePesqAvanç = True
        CalculaBomba()
        SelectBomba()
        If Erro = True Then Erro = False : Exit Sub

        ' Z is the turbine count at which each family stops being standard; a family not listed
        ' keeps Z's previous value.
        If BombaFamilia = "BF1.5S" Then Z = 93
        If BombaFamilia = "BF2.8S" Then Z = 83
        If BombaFamilia = "BF4S" Then Z = 68
        If BombaFamilia = "BF5.5S" Then Z = 70
        If BombaFamilia = "BF10S" Then Z = 47
        If BombaFamilia = "BF13S" Then Z = 40
        If BombaFamilia = "BF20S" Then Z = 29
        If BombaFamilia = "BF21S" Then Z = 41
        If BombaFamilia = "BF35S" Then Z = 30
        If BombaFamilia = "BF60S" Then Z = 30
        If BombaFamilia = "BF80S" Then Z = 21
        If BombaFamilia = "BF120S" Then Z = 20

        ' At or below the threshold the ordinary search already covers the case, so nothing
        ' further is drawn.
        If Z >= NTurb Then
            MsgBox("Para os dados fornecidos, a pesquisa tem que ser por processo normal.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Selvedor")
            Exit Sub
        End If

        DadosBombasAvançadas()

        ' The head per turbine at maximum flow times the turbine count gives the total head at
        ' maximum flow.
        If AltCaudMax * NTurb > 800 Then
            MsgBox("A bomba selecionada é uma " & BombaFamilia & ". Porque a altura para o caudal máximo é superior a 800m não será mostrada.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Selvedor")
            Exit Sub
        End If


        MotHP = NTurb * PotTurbHP

        'verifica a possibilidade de motor de 200 hp
        If NTurb * PotTurbHP > 200 Then
            MsgBox("O motor selecionado não pode ser superior a 200hp. ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Selvedor")
            AbortaPesqAvanç = True
            Exit Sub
        End If

        CalcMotor()

        ' CInt rounds to the nearest integer, so the ratio can round up past what the motor
        ' supports; when that count also exceeds NTurb it is lowered by one, and if the result
        ' still reaches NTurb the motor is recalculated for it.
        NTurbMax = CInt(MotHP / PotTurbHP)
        If NTurbMax > MotHP / PotTurbHP Then
            If NTurbMax > NTurb Then NTurbMax -= 1

            If NTurbMax >= NTurb Then
                MotHP = NTurbMax * PotTurbHP
                CalcMotor()
            End If
        End If


        Te = NTurb
        Tm = NTurbMax
        ' Shrinks only the excess over Z by 5%, e.g. NTurb 100 with Z 40 gives 60*0.95+40 = 97.
        NTurb = CInt(((NTurb - Z) * 0.95) + Z)
        NTurbMax = CInt(((NTurbMax - Z) * 0.95) + Z)

        CriaImagem()
        CriaGraficoBombaAvançada()

        frmBombas.Pic1.Visible = True
        frmBombas.Panel2.Visible = False
        frmBombas.Panel1.Visible = True

        ' Reloads the family data before filling the labels.
        DadosBombasAvançadas()
        If DiamConj = 0 Then
            frmBombas.lblDiam.Text = "199 mm / 202 mm"
        Else
            frmBombas.lblDiam.Text = DiamConj & " mm"
        End If

        ' Minimum flow is paired with the maximum head and maximum flow with the minimum head.
        frmBombas.lblQminAlt.Text = CaudMin & "  " & AltMax & " m"
        frmBombas.lblQmaxAlt.Text = CaudMax & "  " & AltMin & " m"
        frmBombas.lblSaida.Text = TipoSaida
        frmBombas.lblHpKw.Text = MotHP & " hp  " & MotKw & " kw"
        ' Pump height grows linearly with the real turbine count Te, not the scaled NTurb.
        frmBombas.lblHbomb.Text = (AltMotsaida + (AltDif * Te)) & " mm"
        I = CInt(PesMotSaida + (PesTurbDif * Te)) 'Peso Bomba
        frmBombas.lblHmot.Text = AltMotor & " mm"
        ' Val reads the leading number and stops at " mm", so the group height is pump height plus
        ' motor height.
        frmBombas.lblHGrup.Text = CStr(Val(frmBombas.lblHbomb.Text) + AltMotor) & " mm"
        frmBombas.lblPeso.Text = I & " kg"
        frmBombas.Label4.Text = BombaFamilia & Te


        ' When the entered flow equals a listed family's lower flow value, the found head replaces
        ' the minimum-flow label.
        If (BombaFamilia = "BF1.5S" And frmBombas.txtLitHora.Text = 200) Or _
            (BombaFamilia = "BF2.8S" And frmBombas.txtLitHora.Text = 600) Or _
            (BombaFamilia = "BF4S" And frmBombas.txtLitHora.Text = 1000) Or _
            (BombaFamilia = "BF5.5S" And frmBombas.txtLitHora.Text = 1500) Or _
            (BombaFamilia = "BF10S" And frmBombas.txtLitHora.Text = 2000) Or _
            (BombaFamilia = "BF13S" And frmBombas.txtLitHora.Text = 3000) Or _
            (BombaFamilia = "BF20S" And frmBombas.txtLitHora.Text = 8000) Or _
            (BombaFamilia = "BF21S" And frmBombas.txtLitHora.Text = 10000) Or _
            (BombaFamilia = "BF35S" And frmBombas.txtLitHora.Text = 15000) Or _
            (BombaFamilia = "BF60S" And frmBombas.txtLitHora.Text = 25000) Or _
            (BombaFamilia = "BF80S" And frmBombas.txtLitHora.Text = 30000) Then
            frmBombas.lblQminAlt.Text = AltEncontrada & " m"
        End If

        ' When the entered flow equals a listed family's upper flow value, the found head replaces
        ' the maximum-flow label.
        If (BombaFamilia = "BF1.5S" And frmBombas.txtLitHora.Text = 1500) Or _
             (BombaFamilia = "BF2.8S" And frmBombas.txtLitHora.Text = 2800) Or _
             (BombaFamilia = "BF4S" And frmBombas.txtLitHora.Text = 4000) Or _
             (BombaFamilia = "BF5.5S" And frmBombas.txtLitHora.Text = 5500) Or _
             (BombaFamilia = "BF10S" And frmBombas.txtLitHora.Text = 10000) Or _
             (BombaFamilia = "BF13S" And frmBombas.txtLitHora.Text = 13000) Or _
             (BombaFamilia = "BF20S" And frmBombas.txtLitHora.Text = 20000) Or _
             (BombaFamilia = "BF21S" And frmBombas.txtLitHora.Text = 21000) Or _
             (BombaFamilia = "BF35S" And frmBombas.txtLitHora.Text = 35000) Or _
             (BombaFamilia = "BF60S" And frmBombas.txtLitHora.Text = 60000) Or _
             (BombaFamilia = "BF80S" And frmBombas.txtLitHora.Text = 80000) Then
            frmBombas.lblQmaxAlt.Text = AltEncontrada & " m"
        End If
    End Sub

End Module
