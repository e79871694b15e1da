' Drives a pump-selection screen. It fills a list of up to 25 clickable labels with family names,
' enlarges a label while the mouse is over it, and shows a flow and head readout that follows the
' pointer over the curve picture. It also fills the catalogue figures for one family. Every label
' handler first stores its own number in the shared Z and then calls a common routine, which reads
' Z to pick the label out of LabelArray, so Z must be set before MouseEnterLbl, MouseSaiLbl or
' ClickLabels run. Voltar resets the selection state and reloads the family list chosen by the
' Subm and Vert flags.
Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form


    'Variaveis e constantes que ficam só aqui visiveis para o Visual Ver

    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Pic2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Drives the hover animation. MouseEnterLbl starts it, and it is stopped either inside its own
    ''' Tick handler or by MouseSaiLbl.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnPesqAvanç As System.Windows.Forms.Button
    Friend WithEvents chkManAut As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Subm is tested before Vert, so if both are set the twelve submersible names win. Vert alone
    ''' shows three names, and with neither flag set no label is made visible here. Only lbl1 to
    ''' lbl12 are assigned by this method.
    ''' </summary>
    Private Sub CarregaFamiliasBomba()
        'Carrega Labels para seleccionar bombas e familias.
        Label4.Text = ""
        LimpaLabels()

        If Subm = True Then
            lbl1.Visible = True
            lbl2.Visible = True
            lbl3.Visible = True
            lbl4.Visible = True
            lbl5.Visible = True
            lbl6.Visible = True
            lbl7.Visible = True
            lbl8.Visible = True
            lbl9.Visible = True
            lbl10.Visible = True
            lbl11.Visible = True
            lbl12.Visible = True
            lbl1.Text = "BF1.5S"
            lbl2.Text = "BF2.8S"
            lbl3.Text = "BF4S"
            lbl4.Text = "BF5.5S"
            lbl5.Text = "BF10S"
            lbl6.Text = "BF13S"
            lbl7.Text = "BF20S"
            lbl8.Text = "BF21S"
            lbl9.Text = "BF35S"
            lbl10.Text = "BF60S"
            lbl11.Text = "BF80S"
            lbl12.Text = "BF120S"
        ElseIf Vert = True Then
            lbl1.Visible = True
            lbl2.Visible = True
            lbl3.Visible = True
            lbl1.Text = "BF6V"
            lbl2.Text = "BF9V"
            lbl3.Text = "BF14V"
        End If

    End Sub

    ''' <summary>
    ''' Centres PanelMain once the form is wider than 850 pixels, taking the panel as 860 wide: a
    ''' 1060-pixel form gives Left = 100, and a form of 850 or less pins it at 0. The quotient is a
    ''' Double converted to the Integer Left, so 1061 - 860 = 201 gives 100.5, which VB rounds to
    ''' the even value 100.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'Corrige tamanho do Form
        If Me.Width > 850 Then
            PanelMain.Left = (Me.Width - 860) / 2
        Else
            PanelMain.Left = 0
        End If
        If Me.Width > 850 Then
            ' Same threshold but on an 864-pixel basis, so above 850 frmUtil.Panel1 always sits
            ' two pixels left of PanelMain: a 1060-pixel form gives 98 against 100.
            frmUtil.Panel1.Left = (Me.Width - 864) / 2
        Else
            frmUtil.Panel1.Left = 0
        End If
        ' On every resize Panel3 covers the whole form, and frmUtil is kept 23 pixels narrower and
        ' 43 pixels shorter than this form.
        Panel3.Size = Me.Size
        frmUtil.Width = Me.Width - 23
        frmUtil.Height = Me.Height - 43
        'Corrige tamanho do Form
        Label28.Left = PanelMain.Left - 2
        Label29.Left = PanelMain.Left + 60
        Label30.Left = PanelMain.Left + 126
        lblPrint.Left = PanelMain.Left + 188
    End Sub

    ''' <summary>
    ''' The four readout labels and the two crosshair lines are shown only while the pointer is over
    ''' Pic1; MouseLeave hides the same six.
    ''' </summary>
    Private Sub Pic1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic1.MouseEnter
        'Torna visivel label que mostra valor do Hman, Qman, l/min e l/seg na sombra.
        lblAlt.Visible = True
        lblm3h.Visible = True
        lblLm.Visible = True
        lblLs.Visible = True
        lblVert.Visible = True
        lblHor.Visible = True
    End Sub

    Private Sub Pic1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic1.MouseLeave
        'Torna invisivel label que mostra valor do Hman, Qman, l/min e l/seg na sombra.
        lblAlt.Visible = False
        lblm3h.Visible = False
        lblLm.Visible = False
        lblLs.Visible = False
        lblVert.Visible = False
        lblHor.Visible = False
    End Sub

    ''' <summary>
    ''' Converts pointer pixels to chart units, taking the plot as 300 pixels wide for Qmax and 450
    ''' pixels tall for Hmax, with Y counted down from the top. With Hmax = 45 and e.Y = 150, head
    ''' is 45 / 450 x 300 = 30.0 m. With Qmax = 1.5 and e.X = 150, flow is 0.75 m³/h, which becomes
    ''' 750 / 60 = 12.5 L/min and 750 / 3600, shown as 0.21 L/seg. D is overwritten for each value
    ''' in turn.
    ''' </summary>
    Private Sub Pic1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic1.MouseMove
        'Label que mostra valor do Hman, Qman, l/min e l/seg no grafico, são arrastadas com o ponteiro do rato ao longo da curva da bomba.
        D = (Hmax / 450) * (450 - e.Y)
        lblAlt.Text = " " & Format(D, "0.0") & " m"
        D = (Qmax / 300) * e.X
        lblm3h.Text = " " & Format(D, "0.0") & " m" & "³" & "/h"
        D = ((Qmax / 300) * e.X * 1000) / 60
        lblLm.Text = " " & Format(D, "0.0") & " L" & "/min"
        D = ((Qmax / 300) * e.X * 1000) / 3600
        lblLs.Text = " " & Format(D, "0.00") & " L" & "/seg"
        ' The vertical line starts 8 pixels below the pointer and its height makes its bottom edge
        ' land at 452: e.Y = 100 gives Top 108 and Height 344. The horizontal line runs from the
        ' left edge to 8 pixels short of the pointer.
        lblVert.Left = e.X + 1 - 1
        lblVert.Top = e.Y + 8
        lblVert.Height = 452 - e.Y - 8
        lblHor.Left = 0
        lblHor.Top = e.Y
        lblHor.Width = e.X - 8
    End Sub

    ''' <summary>
    ''' Grows label Z from 18 to 30 pixels and highlights it, then starts Timer1 so that the labels
    ''' after it slide down out of its way. Every caller sets Z to the label's own number first.
    ''' </summary>
    Private Sub MouseEnterLbl()
        'Tratamento das Labels da listagem quando Mouse sobre elas
        LabelArray(Z).Height = 30
        LabelArray(Z).BackColor = CorMouse
        ' Only this exact text gets 11.2-point bold; every other hovered label gets 12-point.
        If LabelArray(Z).Text = "BF120S10*" Then
            LabelArray(Z).Font = New Font("arial", 11.2, FontStyle.Bold)
        Else
            LabelArray(Z).Font = New Font("arial", 12, FontStyle.Bold)
        End If
        LabelArray(Z).ForeColor = Color.White
        ' MouseEnterLbl only arms the timer with a 10 ms interval; Timer1_Tick moves the following
        ' labels.
        Timer1.Interval = 10
        Timer1.Start()
    End Sub

    Private Sub MouseSaiLbl()
        'Nova posição das labels quando mouse sai de cima delas.
        LabelArray(Z).Height = 18
        LabelArray(Z).BackColor = CorInicial
        LabelArray(Z).Font = New Font("Sans Serif", 9, FontStyle.Bold)
        LabelArray(Z).ForeColor = Color.DarkBlue
        Timer1.Stop()
        For I = (Z + 1) To 25
            LabelArray(I).Top = 22 + (I * 20)
        Next I
    End Sub

    ''' <summary>
    ''' Every Click, MouseEnter and MouseLeave handler for lbl1 to lbl25 follows one pattern: store
    ''' the label's fixed number in Z, then call the shared routine. PrintPonto is cleared only
    ''' after ClickLabels returns, so ClickLabels still sees its earlier value.
    ''' </summary>
    Private Sub lbl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl1.Click
        Z = 1
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl1.MouseEnter
        Z = 1
        MouseEnterLbl()
    End Sub

    Private Sub lbl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl2.Click
        Z = 2
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl2.MouseEnter
        Z = 2
        MouseEnterLbl()
    End Sub

    Private Sub lbl3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl3.Click
        Z = 3
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl3.MouseEnter
        Z = 3
        MouseEnterLbl()
    End Sub

    Private Sub lbl4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl4.Click
        Z = 4
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl4.MouseEnter
        Z = 4
        MouseEnterLbl()
    End Sub

    Private Sub lbl5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl5.Click
        Z = 5
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl5.MouseEnter
        Z = 5
        MouseEnterLbl()
    End Sub

    Private Sub lbl6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl6.Click
        Z = 6
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl6.MouseEnter
        Z = 6
        MouseEnterLbl()
    End Sub

    Private Sub lbl7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl7.Click
        Z = 7
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl7.MouseEnter
        Z = 7
        MouseEnterLbl()
    End Sub

    Private Sub lbl8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl8.Click
        Z = 8
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl8.MouseEnter
        Z = 8
        MouseEnterLbl()
    End Sub

    Private Sub lbl9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl9.Click
        Z = 9
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl9.MouseEnter
        Z = 9
        MouseEnterLbl()
    End Sub

    Private Sub lbl10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl10.Click
        Z = 10
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl10.MouseEnter
        Z = 10
        MouseEnterLbl()
    End Sub

    Private Sub lbl11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl11.Click
        Z = 11
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl11.MouseEnter
        Z = 11
        MouseEnterLbl()
    End Sub

    Private Sub lbl12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl12.Click
        Z = 12
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl12_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl12.MouseEnter
        Z = 12
        MouseEnterLbl()
    End Sub

    ''' <summary>
    ''' Labels 13 to 25 get the same handlers as the first twelve, but CarregaFamiliasBomba never
    ''' names or shows them.
    ''' </summary>
    Private Sub lbl13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl13.Click
        Z = 13
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl13.MouseEnter
        Z = 13
        MouseEnterLbl()
    End Sub

    Private Sub lbl14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl14.Click
        Z = 14
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl14.MouseEnter
        Z = 14
        MouseEnterLbl()
    End Sub

    Private Sub lbl15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl15.Click
        Z = 15
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl15_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl15.MouseEnter
        Z = 15
        MouseEnterLbl()
    End Sub

    Private Sub lbl16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl16.Click
        Z = 16
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl16_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl16.MouseEnter
        Z = 16
        MouseEnterLbl()
    End Sub

    Private Sub lbl17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl17.Click
        Z = 17
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl17_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl17.MouseEnter
        Z = 17
        MouseEnterLbl()
    End Sub

    Private Sub lbl18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl18.Click
        Z = 18
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl18.MouseEnter
        Z = 18
        MouseEnterLbl()
    End Sub

    Private Sub lbl19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl19.Click
        Z = 19
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl19_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl19.MouseEnter
        Z = 19
        MouseEnterLbl()
    End Sub

    Private Sub lbl20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl20.Click
        Z = 20
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl20_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl20.MouseEnter
        Z = 20
        MouseEnterLbl()
    End Sub


    Private Sub lbl1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl1.MouseLeave
        Z = 1
        MouseSaiLbl()
    End Sub

    Private Sub lbl2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl2.MouseLeave
        Z = 2
        MouseSaiLbl()
    End Sub

    Private Sub lbl3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl3.MouseLeave
        Z = 3
        MouseSaiLbl()
    End Sub

    Private Sub lbl4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl4.MouseLeave
        Z = 4
        MouseSaiLbl()
    End Sub

    Private Sub lbl5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl5.MouseLeave
        Z = 5
        MouseSaiLbl()
    End Sub

    Private Sub lbl6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl6.MouseLeave
        Z = 6
        MouseSaiLbl()
    End Sub

    Private Sub lbl7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl7.MouseLeave
        Z = 7
        MouseSaiLbl()
    End Sub

    Private Sub lbl8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl8.MouseLeave
        Z = 8
        MouseSaiLbl()
    End Sub

    Private Sub lbl9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl9.MouseLeave
        Z = 9
        MouseSaiLbl()
    End Sub

    Private Sub lbl10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl10.MouseLeave
        Z = 10
        MouseSaiLbl()
    End Sub

    Private Sub lbl11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl11.MouseLeave
        Z = 11
        MouseSaiLbl()
    End Sub

    Private Sub lbl12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl12.MouseLeave
        Z = 12
        MouseSaiLbl()
    End Sub

    Private Sub lbl13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl13.MouseLeave
        Z = 13
        MouseSaiLbl()
    End Sub

    Private Sub lbl14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl14.MouseLeave
        Z = 14
        MouseSaiLbl()
    End Sub

    Private Sub lbl15_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl15.MouseLeave
        Z = 15
        MouseSaiLbl()
    End Sub

    Private Sub lbl16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl16.MouseLeave
        Z = 16
        MouseSaiLbl()
    End Sub

    Private Sub lbl17_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl17.MouseLeave
        Z = 17
        MouseSaiLbl()
    End Sub

    Private Sub lbl18_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl18.MouseLeave
        Z = 18
        MouseSaiLbl()
    End Sub

    Private Sub lbl19_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl19.MouseLeave
        Z = 19
        MouseSaiLbl()
    End Sub

    Private Sub lbl20_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl20.MouseLeave
        Z = 20
        MouseSaiLbl()
    End Sub

    ''' <summary>
    ''' Each pass of the outer loop moves every label after Z down 2 pixels. All six passes (N = 0
    ''' to 5) run inside a single tick, giving 12 pixels in total, which equals the 18 to 30 growth
    ''' in MouseEnterLbl. Calling Stop at N = 4 does not end the loop; it only prevents later ticks,
    ''' so the shift happens in one step.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Move label na listagem quando mouse enter
        For N = 0 To 5
            For I = (Z + 1) To 25
                LabelArray(I).Top = LabelArray(I).Top + 2
            Next

            If N = 4 Then Timer1.Stop()

        Next
    End Sub


    ''' <summary>
    ''' Brings back the opening screen: it shows lblBVert, lblBSub, lblBorda and the picPT, picES,
    ''' picFR and picUK pictures again, moves Pic2 back to Top 4, and lets Voltar reset the
    ''' selection.
    ''' </summary>
    Private Sub btnVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoltar.Click
        lblBVert.Visible = True
        lblBSub.Visible = True
        Voltar()
        Pic2.Top = 4
        picPT.Visible = True
        picES.Visible = True
        picFR.Visible = True
        picUK.Visible = True
        lblBorda.Visible = True
    End Sub

    ''' <summary>
    ''' Clears everything tied to a chosen pump: the family, type and shown-pump strings, the chart,
    ''' the motor text and the advanced-search and price controls. It then reloads the family list
    ''' and re-enables all 25 list labels, whether visible or not.
    ''' </summary>
    Private Sub Voltar()
        'Voltar sempre ao inicio
        lblTipMot.Text = ""
        lblPrint.Visible = False
        Ponto = False

        ' GroupBox1 counts as moved away whenever its Top is not 5. Adding it to Panel2.Controls
        ' reparents it there, since a control has one parent, and puts it back at (227, 5).
        If GroupBox1.Top <> 5 Then
            Panel2.Controls.Add(GroupBox1)
            GroupBox1.Location = New Point(227, 5)
        End If

        btnPesqAvanç.Visible = False
        chkManAut.Visible = False
        lblSelect.Visible = False
        BombaFamilia = ""
        BombaTipo = ""
        ShowBomba = ""
        Pic1.Visible = False
        CarregaFamiliasBomba()
        ' The window title comes from S28 or S29 with the same Subm-before-Vert precedence as
        ' CarregaFamiliasBomba; with neither flag set the title is left as it was.
        If Subm Then
            Text = S28
        ElseIf Vert Then
            Text = S29
        End If

        Panel2.Visible = True
        PermitePesqAvanç = False
        For I = 1 To 25
            LabelArray(I).Enabled = True
        Next

        btnPreço.Visible = False
        Label37.Visible = False

        ' The eight price fields are reset only when the panel was open. The loop uses the shared
        ' Z as its counter, so afterwards Z holds 9 rather than the number of the last hovered
        ' label.
        If PanelPreços.Visible Then
            For Z = 1 To 8
                lblPreçoArray(Z).Visible = True
                txtPreçoArray(Z).Visible = True
                txtPreçoArray(Z).Text = ""
            Next
        End If
        PanelPreços.Visible = False
    End Sub

    ''' <summary>
    ''' Click and hover handlers for labels 21 to 25 sit apart from the others but follow the same
    ''' pattern.
    ''' </summary>
    Private Sub lbl21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl21.Click
        Z = 21
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl22.Click
        Z = 22
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl23.Click
        Z = 23
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl24.Click
        Z = 24
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl25.Click
        Z = 25
        ClickLabels()
        PrintPonto = False
    End Sub

    Private Sub lbl21_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl21.MouseEnter
        Z = 21
        MouseEnterLbl()
    End Sub

    Private Sub lbl22_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl22.MouseEnter
        Z = 22
        MouseEnterLbl()
    End Sub

    Private Sub lbl23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl23.MouseEnter
        Z = 23
        MouseEnterLbl()
    End Sub

    Private Sub lbl24_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl24.MouseEnter
        Z = 24
        MouseEnterLbl()
    End Sub

    Private Sub lbl25_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl25.MouseEnter
        Z = 25
        MouseEnterLbl()
    End Sub

    Private Sub lbl21_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl21.MouseLeave
        Z = 21
        MouseSaiLbl()
    End Sub

    Private Sub lbl22_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl22.MouseLeave
        Z = 22
        MouseSaiLbl()
    End Sub

    Private Sub lbl23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl23.MouseLeave
        Z = 23
        MouseSaiLbl()
    End Sub

    Private Sub lbl24_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl24.MouseLeave
        Z = 24
        MouseSaiLbl()
    End Sub

    Private Sub lbl25_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl25.MouseLeave
        Z = 25
        MouseSaiLbl()
    End Sub

    ''' <summary>
    ''' Fills the display strings for the BF1.5S family. Flow range, outlet and diameter are common
    ''' to the family. Head range, power, heights and weight depend on an exact match of BombaTipo
    ''' against one of the thirteen model codes. If BombaTipo matches none of them, those fields
    ''' keep whatever values they already held.
    ''' </summary>
    Sub DadosBF1_5S()
        LabQmin = "0,2 m³/h"
        LabQmax = "1,5 m³/h"
        LabSaida = " Rp 1" & ChrW(188)
        LabDiam = " 98 mm"
        stg = BombaTipo
        If BombaTipo = "BF1.5S6" Then
            LabHmax = " 32.7 m"
            LabHmin = " 16.8 m"
            labHp = " 0.5 Hp "
            Labkw = " 0.37 Kw "
            LabHBomb = " 285 mm"
            LabHmot = " 223 mm"
            LabHgrup = " 508 mm"
            LabPeso = " 2.7 kg"
        End If
        If BombaTipo = "BF1.5S12" Then
            LabHmax = " 65.2 m"
            LabHmin = " 30.5 m"
            labHp = " 0.5 Hp "
            Labkw = " 0.37Kw "
            LabHBomb = " 405 mm"
            LabHmot = " 242 mm"
            LabHgrup = " 647 mm"
            LabPeso = " 3.8 kg"
        End If
        If BombaTipo = "BF1.5S18" Then
            LabHmax = " 95.4 m"
            LabHmin = " 46.0 m"
            labHp = " 0.75Hp "
            Labkw = " 0.55 Kw "
            LabHBomb = " 525 mm"
            LabHmot = " 271 mm"
            LabHgrup = " 796 mm"
            LabPeso = " 4.8 kg"
        End If
        If BombaTipo = "BF1.5S25" Then
            LabHmax = " 126.7 m"
            LabHmin = " 56.7 m"
            labHp = " 1.0 Hp "
            Labkw = " 0.75 Kw "
            LabHBomb = " 665 mm"
            LabHmot = " 271 mm"
            LabHgrup = " 936 mm"
            LabPeso = " 6.0 kg"
        End If
        If BombaTipo = "BF1.5S31" Then
            LabHmax = " 156.2 m"
            LabHmin = " 71.4 m"
            labHp = " 1.5 Hp "
            Labkw = " 1.1 Kw "
            LabHBomb = " 785 mm"
            LabHmot = " 299 mm"
            LabHgrup = " 1084 mm"
            LabPeso = " 7.1 kg"
        End If
        If BombaTipo = "BF1.5S38" Then
            LabHmax = " 188.2 m"
            LabHmin = " 84.0 m"
            labHp = " 1.5 Hp "
            Labkw = " 1.1 Kw "
            LabHBomb = " 925 mm"
            LabHmot = " 299 mm"
            LabHgrup = " 1224 mm"
            LabPeso = " 8.3 kg"
        End If
        If BombaTipo = "BF1.5S44" Then
            LabHmax = " 217.2 m"
            LabHmin = " 96.0 m"
            labHp = " 2.0 Hp "
            Labkw = " 1.5 Kw "
            LabHBomb = " 1045 mm"
            LabHmot = " 328 mm"
            LabHgrup = " 1373 mm"
            LabPeso = " 9.4 kg"
        End If
        If BombaTipo = "BF1.5S51" Then
            LabHmax = " 249.5 m"
            LabHmin = " 109.0 m"
            labHp = " 2.0 Hp "
            Labkw = " 1.5 Kw "
            LabHBomb = " 1185 mm"
            LabHmot = " 328 mm"
            LabHgrup = " 1513 mm"
            LabPeso = " 10.6 kg"
        End If
        If BombaTipo = "BF1.5S59" Then
            LabHmax = " 289.4 m"
            LabHmin = " 126.7 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 1345 mm"
            LabHmot = " 461 mm"
            LabHgrup = " 1806 mm"
            LabPeso = " 12.0 kg"
        End If
        If BombaTipo = "BF1.5S68" Then
            LabHmax = " 327.5 m"
            LabHmin = " 140.6 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 1525 mm"
            LabHmot = " 461 mm"
            LabHgrup = " 1986 mm"
            LabPeso = " 13.6 kg"
        End If
        If BombaTipo = "BF1.5S76" Then
            LabHmax = " 362.9 m"
            LabHmin = " 152.3 m"
            labHp = " 3.0 Hp "
            Labkw = " 2.2 Kw "
            LabHBomb = " 1685 mm"
            LabHmot = " 461 mm"
            LabHgrup = " 2146 mm"
            LabPeso = " 15.0 kg"
        End If
        If BombaTipo = "BF1.5S85" Then
            LabHmax = " 404.1 m"
            LabHmin = " 187.9 m"
            labHp = " 4.0 Hp "
            Labkw = " 3.0 Kw "
            LabHBomb = " 1865 mm"
            LabHmot = " 507 mm"
            LabHgrup = " 2372 mm"
            LabPeso = " 16.5 kg"
        End If
        If BombaTipo = "BF1.5S93" Then
            LabHmax = " 449.5 m"
            LabHmin = " 216.7 m"
            labHp = " 4.0 Hp "
            Labkw = " 3.0 Kw "
            LabHBomb = " 2025 mm"
            LabHmot = " 507 mm"
            LabHgrup = " 2532 mm"
            LabPeso = " 17.9 kg"
        End If

        TipMotor()

        ' Mid$ from Length - 1 for 2 characters takes the last two characters, and Val reads their
        ' leading digits. So "BF1.5S12" gives 12, while "BF1.5S6" gives "S6", which Val reads as
        ' 0. Codes 6 to 25 get Mot1, 31 to 51 get Mot2 and 59 to 93 get Mot3. A value from 26 to
        ' 30 or from 52 to 58 matches no branch, and lblTipMot then keeps its previous text.
        If Val(Mid$(BombaTipo, BombaTipo.Length - 1, 2)) < 26 Then
            lblTipMot.Text = Mot1
        ElseIf Val(Mid$(BombaTipo, BombaTipo.Length - 1, 2)) > 30 And Val(Mid$(BombaTipo, BombaTipo.Length - 1, 2)) < 52 Then
            lblTipMot.Text = Mot2
        ElseIf Val(Mid$(BombaTipo, BombaTipo.Length - 1, 2)) > 58 Then
            lblTipMot.Text = Mot3
        End If

    End Sub

End Class
