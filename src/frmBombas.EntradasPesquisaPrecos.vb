' Runs three event-driven features of the pump-selection form: live flow-unit conversion between
' linked text boxes, a pump search where a short click runs the standard search and a five-second
' hold runs an extended search, and a price panel with printing or image export of the results.
' The handlers share form-level state. The flags mh and lhor choose which box drives conversion, b
' and Timer2 time the press on btnPesquisa, and PermitePesqAvanç records which search ran so
' printing picks the matching document. Hover handlers on the menu labels widen them and shift
' their neighbours, and the matching leave handlers undo exactly the same offsets.
Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form

    Private Sub txtmh_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmh.TextChanged
        ' Only acts while mh is set. Focus handlers clear it (txtLitHora_GotFocus does so), so
        ' writing the derived boxes below does not make them convert back into this one in a loop.
        If mh Then
            stg = txtmh.Text
            ' VerifNumero checks stg and reports the result through Verdadeiro.
            VerifNumero()
            If Verdadeiro = True Then
                ' Converts by fixed factors and formats to at most two decimals. For example, 3.6
                ' gives 3600 in txtLitHora, 60 in txtlmin and 1 in txtlseg.
                txtLitHora.Text = Format((Val(stg) * 1000), "0.##")
                txtlmin.Text = Format((Val(stg) * (16.66666666)), "0.##")
                txtlseg.Text = Format((Val(stg) / 3.6), "0.##")
            Else
                ' On invalid input, warns, writes stg back into the box and selects it so the user
                ' can retype.
                MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
                txtmh.Text = stg
                txtmh.SelectAll()
            End If
            ' Once the box is emptied, the three derived boxes are blanked as well rather than
            ' keeping stale values.
            If txtmh.Text = "" Then txtLitHora.Text = "" : txtlmin.Text = "" : txtlseg.Text = ""

        End If
    End Sub

    Private Sub txtLitHora_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLitHora.GotFocus
        ' Makes txtLitHora the only active conversion source; the other boxes' TextChanged
        ' handlers ignore the updates it writes.
        mh = False : lmin = False : lseg = False : lhor = True
    End Sub

    Private Sub txtLitHora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLitHora.KeyDown
        ' Up and Down arrows move between the conversion boxes in column order.
        If e.KeyCode = Keys.Down Then txtlmin.Focus()
        If e.KeyCode = Keys.Up Then txtmh.Focus()
    End Sub

    Private Sub txtLitHora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLitHora.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then txtKeyPress()
    End Sub

    ''' <summary>
    ''' Reverse of the txtmh conversion, from the litre-per-hour box. For example, 3600 gives 3.6,
    ''' 60 and 1.
    ''' </summary>
    Private Sub txtLitHora_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLitHora.TextChanged
        If lhor Then
            stg = txtLitHora.Text
            VerifNumero()
            If Verdadeiro = True Then
                txtmh.Text = Format((Val(stg) / 1000), "0.##")
                txtlmin.Text = Format((Val(stg) / 60), "0.##")
                txtlseg.Text = Format((Val(stg) / 3600), "0.##")
            Else
                MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
                txtLitHora.Text = stg
                txtLitHora.SelectAll()
            End If
            If txtLitHora.Text = "" Then txtmh.Text = "" : txtlmin.Text = "" : txtlseg.Text = ""
        End If
    End Sub
    Private Sub txtOp1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOp1.MouseEnter
        ' The hand cursor appears only when the option box holds text, signalling it is clickable.
        If txtOp1.Text = "" Then Exit Sub
        txtOp1.Cursor = Cursors.Hand
    End Sub

    Private Sub txtOp2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOp2.MouseEnter
        If txtOp2.Text = "" Then Exit Sub
        txtOp2.Cursor = Cursors.Hand
    End Sub

    Private Sub txtOp3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOp3.MouseEnter
        If txtOp3.Text = "" Then Exit Sub
        txtOp3.Cursor = Cursors.Hand
    End Sub

    Private Sub txtOp1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOp1.MouseLeave
        txtOp1.Cursor = Cursors.Default
    End Sub

    Private Sub txtOp2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOp2.MouseLeave
        txtOp2.Cursor = Cursors.Default
    End Sub

    Private Sub txtOp3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOp3.MouseLeave
        txtOp3.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns from the frmUtil view to the main panels, the reverse of Label29_MouseClick.
    ''' </summary>
    Private Sub Label28_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label28.MouseClick
        Me.Text = S28
        frmUtil.Visible = False
        PanelMain.Visible = True : Panel3.Visible = True : Panel1.Visible = True
    End Sub

    Private Sub Label28_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label28.MouseDown
        ' MouseDown shrinks the font to 8 and MouseUp restores 12, giving a pressed effect.
        Label28.Font = New Font("Sans Serif", 8, FontStyle.Bold)
    End Sub

    Private Sub Label28_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label28.MouseEnter
        ' Hover widens this label by 40 and pushes lblPrint, Label29 and Label30 right by the same
        ' 40. Label28_MouseLeave subtracts exactly these offsets, so enter and leave must stay
        ' paired.
        lblPrint.Left = lblPrint.Left + 40
        Label28.Width = Label28.Width + 40 : Label29.Left = Label29.Left + 40
        Label30.Left = Label30.Left + 40
        Label28.Font = New Font("Sans Serif", 12, FontStyle.Bold)
        Label28.ForeColor = Color.White : Label28.BackColor = Color.CornflowerBlue
        Label32.Text = S21
        ' The status caption Label32 sits further right when lblPrint is showing, to clear the
        ' extra menu item.
        If lblPrint.Visible = True Then
            Label32.Left = 310
        Else : Label32.Left = 250
        End If
        ' Mirrors the caption onto frmUtil so the hint also shows while that view covers the
        ' panels.
        frmUtil.Label13.Text = Label32.Text
        frmUtil.Label13.Left = Label32.Left
    End Sub

    ''' <summary>
    ''' Shows frmUtil in place of the main panels and retitles the form.
    ''' </summary>
    Private Sub Label29_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label29.MouseClick
        Me.Text = S27
        frmUtil.Show()
        frmUtil.Visible = True
        PanelMain.Visible = False : Panel3.Visible = False : Panel1.Visible = False
    End Sub

    Private Sub Label29_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label29.MouseDown
        Label29.Font = New Font("Sans Serif", 8, FontStyle.Bold)
    End Sub

    Private Sub Label29_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label29.MouseEnter
        lblPrint.Left = lblPrint.Left + 40
        Label29.Width = Label29.Width + 40 : Label30.Left = Label30.Left + 40
        Me.Label29.Font = New Font("Sans Serif", 12, FontStyle.Bold)
        Label29.ForeColor = Color.White : Label29.BackColor = Color.CornflowerBlue
        Label32.Text = S22
        If lblPrint.Visible = True Then
            Label32.Left = 310
        Else : Label32.Left = 250
        End If
        frmUtil.Label13.Text = Label32.Text
        frmUtil.Label13.Left = Label32.Left - 2
    End Sub

    ''' <summary>
    ''' The End statement terminates the process at once, so no form closing events run.
    ''' </summary>
    Private Sub Label30_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label30.MouseClick
        End
    End Sub

    Private Sub Label30_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label30.MouseDown
        Label30.Font = New Font("Sans Serif", 8, FontStyle.Bold)
    End Sub

    Private Sub Label30_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label30.MouseEnter
        Label30.Width = Label30.Width + 40
        lblPrint.Left = lblPrint.Left + 40
        Label30.Font = New Font("Sans Serif", 12, FontStyle.Bold)
        Label30.ForeColor = Color.White : Label30.BackColor = Color.CornflowerBlue
        Label32.Text = S23
        If lblPrint.Visible = True Then
            Label32.Left = 310
        Else : Label32.Left = 250
        End If
        frmUtil.Label13.Text = Label32.Text
        frmUtil.Label13.Left = Label32.Left
    End Sub

    Private Sub Label28_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label28.MouseLeave
        ' Undoes every offset applied in Label28_MouseEnter and restores the idle colours and
        ' 8-point font.
        lblPrint.Left = lblPrint.Left - 40
        Label28.Width = Label28.Width - 40
        Label29.Left = Label29.Left - 40
        Label30.Left = Label30.Left - 40
        Label28.Font = New Font("Sans Serif", 8, FontStyle.Bold)
        Label28.ForeColor = Color.RoyalBlue : Label28.BackColor = Color.FromArgb(247, 185, 21)
        Label32.Text = ""
        frmUtil.Label13.Text = Label32.Text
    End Sub

    Private Sub Label29_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label29.MouseLeave
        lblPrint.Left = lblPrint.Left - 40
        Label29.Width = Label29.Width - 40
        Label30.Left = Label30.Left - 40
        Label29.Font = New Font("Sans Serif", 8, FontStyle.Bold)
        Label29.ForeColor = Color.RoyalBlue : Label29.BackColor = Color.FromArgb(247, 185, 21)
        Label32.Text = ""
        frmUtil.Label13.Text = Label32.Text
    End Sub

    Private Sub Label30_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label30.MouseLeave
        lblPrint.Left = lblPrint.Left - 40
        Label30.Width = Label30.Width - 40
        Label30.Font = New Font("Sans Serif", 8, FontStyle.Bold)
        Label30.ForeColor = Color.RoyalBlue : Label30.BackColor = Color.FromArgb(247, 185, 21)
        Label32.Text = ""
        frmUtil.Label13.Text = Label32.Text
    End Sub

    Private Sub Label28_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label28.MouseUp
        Label28.Font = New Font("Sans Serif", 12, FontStyle.Bold)
    End Sub

    Private Sub Label29_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label29.MouseUp
        Label29.Font = New Font("Sans Serif", 12, FontStyle.Bold)
    End Sub

    Private Sub lbl1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl1.TextChanged
        If lbl1.Text = "" Then Exit Sub
        ' A trailing "S" or "V" in lbl1 hides btnVoltar; any other last character shows it.
        If Mid(lbl1.Text, Len(lbl1.Text), 1) = "S" Or Mid(lbl1.Text, Len(lbl1.Text), 1) = "V" Then
            btnVoltar.Visible = False
        Else : btnVoltar.Visible = True
        End If
    End Sub


#Region "Pesquisas de Bombas"

    ''' <summary>
    ''' Counts Timer2 ticks during a press on btnPesquisa; 10 ticks at 500 ms is the five-second
    ''' hold.
    ''' </summary>
    Dim b As Integer

    Private Sub btnPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click
        PermitePesqAvanç = False
        Timer2.Stop()
        ' When the hold reached 10 ticks, Timer2_Tick has already run the search, so the click
        ' that ends the press does nothing more.
        If b >= 10 Then Exit Sub
        BotãoPesquisar()

    End Sub

    Private Sub btnPesquisa_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPesquisa.MouseDown

        ' Resets the counter on every press. If the guards below stop the timer from starting, b
        ' stays 0 and the click runs the normal search.
        b = 0
        If lblTapaIdiomas.Visible = False Then Exit Sub
        ' The hold timer starts only when both height and flow have values.
        If txtAltura.Text = "" Or txtmh.Text = "" Then Exit Sub 'altura ou caudal
        Timer2.Interval = 500
        Timer2.Start()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Ends hold detection when Vert is set.
        If Vert = True Then Timer2.Stop() : Exit Sub
        b = b + 1
        If b = 10 Then ' 5 secs
            Timer2.Stop()
            PermitePesqAvanç = True
            ' Runs the normal search first with PermitePesqAvanç set. The extended search
            ' continues only if it raised no error, found no first option, and Caudal was already
            ' set. A false Caudal is switched on and the tick stops.
            BotãoPesquisar()
            If Erro = True Then Erro = False : Exit Sub
            If MelhorBombaOpção1 <> "" Then Exit Sub
            If Caudal = False Then Caudal = True : Exit Sub
            lblSelect.Text = ""
            ' Unchecking fires chkManAut_CheckedChanged, which disables the 23 labels and hides
            ' lblSelect before the extended search runs.
            chkManAut.Checked = False
            AlturaCorrigida = False
            PesquisaExtra()
            picPT.Visible = False : picES.Visible = False : picFR.Visible = False : picUK.Visible = False : lblBorda.Visible = False
        End If
    End Sub

    Private Sub btnPesqAvanç_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesqAvanç.Click
        ' A fresh extended search must recompute the height from txtAltura, so the correction flag
        ' is cleared first.
        AlturaCorrigida = False
        PesquisaExtra()
    End Sub


    Private Sub PesquisaExtra()
        lblTipMot.Text = "" : lblSelect.Top = 331
        If chkManAut.Checked = True Then lblSelect.Visible = True
        ' Flow is read from the litre-per-hour box. Val returns 0 for blank or non-numeric text,
        ' and a zero flow or height stops the search.
        Caud = Val(txtLitHora.Text)
        ' On a corrected pass Alt keeps the adjusted value from the previous pass instead of
        ' rereading the box.
        If AlturaCorrigida = False Then Alt = Val(txtAltura.Text)
        If Caud = 0 Or Alt = 0 Then Exit Sub
        AbortaPesqAvanç = False
        PesquisaNãoStandart()
        If AbortaPesqAvanç = True Then lblSelect.Text = "" : Exit Sub
        ' First pass only: if the height asked for exceeds AltEncontrada, the request is raised by
        ' the shortfall and the search repeats once. For example, Alt 50 with AltEncontrada 45
        ' gives 55. The recursive call sees AlturaCorrigida set, so it does not correct again.
        If AlturaCorrigida = False Then
            AlturaCorrigida = True
            If Alt > AltEncontrada Then
                Alt = (Alt + Alt) - AltEncontrada : PesquisaExtra()
            End If
        End If
        ' When AltCaudMax times NTurb exceeds 800 (for example 200 × 5 = 1000), the method returns
        ' before the extended-search controls are shown.
        If AltCaudMax * NTurb > 800 Then Exit Sub
        btnPesqAvanç.Visible = True : chkManAut.Visible = True
        ' Moves GroupBox1 into PanelMain at (100, 360) once; its Top of 360 marks that the move is
        ' done.
        If Not GroupBox1.Top = 360 Then
            PanelMain.Controls.Add(GroupBox1)
            GroupBox1.Location = New Point(100, 360)
        End If
        btnVoltar.Visible = True
        ' In automatic mode the 23 selectable labels stay disabled, and only manual mode lets the
        ' user pick.
        If chkManAut.Checked = False Then
            For I = 1 To 23
                LabelArray(I).Enabled = False
            Next
        End If
        lblPrint.Visible = True
    End Sub

    Private Sub chkManAut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkManAut.CheckedChanged
        ' Manual mode enables all 23 entries of LabelArray and shows lblSelect; automatic mode
        ' reverses both.
        If chkManAut.Checked = True Then
            For I = 1 To 23
                LabelArray(I).Enabled = True
            Next
            lblSelect.Visible = True
        Else
            For I = 1 To 23
                LabelArray(I).Enabled = False
            Next
            lblSelect.Visible = False
        End If
    End Sub
#End Region



#Region "Preços"


    Private Sub Label4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.TextChanged
        Label31.Visible = False
        If Label4.Text = "" Then Exit Sub
        ' InStr gives the 1-based position of the first "S", or 0 if there is none. Val of the
        ' text after it gives the number that follows. For example, "AS12" yields 12.
        I = InStr(Label4.Text, "S")
        I = Val(Mid(Label4.Text, I + 1, Label4.Text.Length - 1))

        ' Z is a per-family limit. Label31 appears when the number read from Label4 exceeds it. Z
        ' is compared here before VerifPreços, which reuses Z as its loop counter.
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
        If Z < I Then Label31.Visible = True
        ' AnulaPercent is held true only for the VerifPreços call, and only when a percentage was
        ' showing. The percentage fields are then cleared for the new pump.
        If Not lblPercent.Text = "" Then AnulaPercent = True
        VerifPreços()
        AnulaPercent = False
        lblPercent.Text = ""
        txtPercent.Text = ""


    End Sub

    Private Sub VerifPreços()
        If Not Label4.Text = "" Then
            If Not Mid(ShowBomba, 1, ShowBomba.Length) = "S" Then
                ' Prices are loaded only while the panel is open (ShowPreço) and Arranque is set.
                ' BombaPreço records which pump they belong to.
                If ShowPreço = True Then
                    BombaPreço = ShowBomba
                    If Arranque = True Then CarregaPreços()
                End If
            End If
        End If
        ' A Label4 value ending in "S" hides all 8 price label and text box pairs.
        If Label4.Text.Length > 0 AndAlso Mid(Label4.Text, Label4.Text.Length, 1) = "S" Then
            For Z = 1 To 8
                lblPreçoArray(Z).Visible = False : txtPreçoArray(Z).Visible = False
            Next
        End If
        btnPreço.Focus()

    End Sub

#End Region

    Private Sub lblPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPrint.Click

        Dim PrintDialog As New PrintDialog
        ' Standard results print through PrintDocument1 and extended results through
        ' PrintDocument2, following PermitePesqAvanç.
        If PermitePesqAvanç = False Then PrintDialog.Document = PrintDocument1 Else PrintDialog.Document = PrintDocument2
        Dim dlgResult As DialogResult = PrintDialog.ShowDialog
        ' Choosing "print to file" saves an image instead of printing. PrintDocument1 serves the
        ' standard search and PrintDocument2 the advanced one. Mono keeps the tick in the document's
        ' printer settings, where only OK writes it.
        If PrintDialog.PrintToFile = True Or (dlgResult = Windows.Forms.DialogResult.OK And PrintDialog.Document.PrinterSettings.PrintToFile) Then
            PrintDialog.Dispose()
            stg = BombaFamilia
            ' Replaces the first "." in the family name with ","; for example "BF1.5S" becomes
            ' "BF1,5S". The Mid$ statement edits the string in place.
            If InStr(stg, ".", CompareMethod.Binary) > 0 Then Mid$(stg, InStr(stg, ".", CompareMethod.Binary), 1) = ","
            SaveFileDialog1.Filter = "Imagem Jpeg  (*.jpg)|*.jpg|Imagem Gif  (*.gif)|*.gif"
            If PermitePesqAvanç = False Then
                ' The extended-search file name also carries Te after the family name.
                SaveFileDialog1.FileName = S48 & stg
            Else : SaveFileDialog1.FileName = S48 & stg & Te
            End If
            Dim result As DialogResult = SaveFileDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.Cancel Then Exit Sub
            CaminhoFile = SaveFileDialog1.FileName
            SaveFileDialog1.Dispose()

            ' Standard results are drawn by the submersible or vertical routine depending on Subm
            ' and Vert; extended results use CriaImagem2. CaminhoFile holds the chosen path.
            If PermitePesqAvanç = False Then

                If Subm = True Then
                    CriaImagemSubm1()
                ElseIf Vert = True Then
                    CriaImagemVert1()
                End If

            Else
                CriaImagem2()
            End If
            SaveFileDialog1.Dispose()
        ElseIf dlgResult = Windows.Forms.DialogResult.OK Then
            If PermitePesqAvanç = False Then
                PrintDocument1.Print()
            Else : PrintDocument2.Print()
            End If
        End If
    End Sub

    Private Sub lblPrint_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPrint.MouseDown
        lblPrint.Font = New Font("Sans Serif", 8, FontStyle.Bold)
    End Sub

    Private Sub lblPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPrint.MouseEnter
        lblPrint.Font = New Font("Sans Serif", 12, FontStyle.Bold)
        lblPrint.ForeColor = Color.White : lblPrint.BackColor = Color.CornflowerBlue
        lblPrint.Width = lblPrint.Width + 40
        Label32.Left = 310
        ' The hint names the family. For the extended search it also includes NTurb, and for the
        ' standard search the ending depends on Ponto.
        If PermitePesqAvanç = False Then
            If Ponto = True Then
                Label32.Text = S24 & BombaFamilia & S25
            Else : Label32.Text = S24 & BombaFamilia & S26
            End If
        Else
            Label32.Text = S24 & BombaFamilia & NTurb & S26
        End If
    End Sub

    Private Sub lblPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPrint.MouseLeave
        lblPrint.ForeColor = Color.RoyalBlue : lblPrint.BackColor = Color.FromArgb(247, 185, 21)
        lblPrint.Width = lblPrint.Width - 40
        lblPrint.Font = New Font("Sans Serif", 8, FontStyle.Bold)
        Label32.Text = ""
    End Sub

    Private Sub btnVoltar_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVoltar.MouseEnter
        ' Shows the back-button hint, shifted right when lblPrint is visible.
        Label32.Text = S01
        If lblPrint.Visible = True Then
            Label32.Left = 270
        Else : Label32.Left = 210
        End If
    End Sub

    Private Sub btnVoltar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVoltar.MouseLeave
        Label32.Text = ""
    End Sub


    Private Sub PanelPreços_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelPreços.VisibleChanged

        ' Label39 and cmbMat are shown and hidden together with the price panel. Focus goes to
        ' btnPMais when it opens.
        If PanelPreços.Visible = True Then
            btnPMais.Focus() : Label39.Visible = True : cmbMat.Visible = True
        Else
            Label39.Visible = False : cmbMat.Visible = False
        End If
    End Sub

    Private Sub txtP1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtP1.MouseDown
        ' Clicking a price box hands focus to btnPMais, so the box never keeps the caret.
        btnPMais.Focus()
    End Sub

    Private Sub txtP2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtP2.MouseDown
        btnPMais.Focus()
    End Sub

    Private Sub txtP3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtP3.MouseDown
        btnPMais.Focus()
    End Sub

    Private Sub txtP4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtP4.MouseDown
        btnPMais.Focus()
    End Sub

    Private Sub txtP5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtP5.MouseDown
        btnPMais.Focus()
    End Sub

    Private Sub txtP6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtP6.MouseDown
        btnPMais.Focus()
    End Sub


    Private Sub btnPreço_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreço.Click
        ' Toggles the panel. ShowPreço mirrors its visibility, and prices are checked only when it
        ' opens.
        If PanelPreços.Visible = True Then
            PanelPreços.Visible = False : ShowPreço = False : Exit Sub

        Else
            If PanelPreços.Visible = False Then
                PanelPreços.Visible = True : ShowPreço = True
            End If
            VerifPreços()
        End If

    End Sub

    Private Sub btnPreço_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPreço.MouseDown
        ' A right press opens the price-editing password window, but only when AcessaDados is set
        ' and the user confirms.
        If AcessaDados = False Then Exit Sub
        If MouseButtons = MouseButtons.Right Then
            Dim I As Integer = MsgBox("Obter permissão para alterar preços de bombas.", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, MsgBoxStyle))
            If I = MsgBoxResult.Cancel Then Exit Sub
            ' Configures frmPreços as a fixed 400×150 window with only the password controls
            ' showing and no toolbar, detached from any MDI parent.
            frmPreços.Text = "Password" : frmPreços.MaximumSize = New Point(400, 150)
            frmPreços.MinimumSize = New Point(400, 150) : frmPreços.MinimizeBox = False : frmPreços.MaximizeBox = False
            frmPreços.Show() : frmPreços.Visible = True : frmPreços.Label1.Visible = True : frmPreços.txtPass.Visible = True
            frmPreços.btnNova.Visible = True : frmPreços.btnCancela.Visible = True : frmPreços.btnAceita.Visible = True
            frmPreços.ToolStrip1.Visible = False
            frmPreços.FormBorderStyle = FormBorderStyle.Sizable
            frmPreços.ToolStrip1.Visible = False : frmPreços.MdiParent = Nothing
        End If
    End Sub

    Private Sub btnPreço_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreço.MouseEnter
        ' Shows a hover hint naming the action a click will take, based on the panel's current
        ' state.
        txtShowP.Visible = True
        If PanelPreços.Visible = True Then
            txtShowP.Text = "Ocultar Preços"
        Else : txtShowP.Text = "Mostrar Preços"
        End If
    End Sub

    Private Sub btnPreço_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreço.MouseLeave
        txtShowP.Visible = False
    End Sub

End Class
