' Fills the pump-data label strings for the BF120S series and handles the input side of the pump
' search form: picking a result, moving between fields with the arrow keys, starting a search with
' Enter, and keeping the flow fields in step. Clicking a result box parses its height, stores the
' chosen model in BombaTipo and ShowBomba, and calls ClickLabels with ShowPesquisa raised only for
' that call. The focus flags mh, lmin, lseg and lhor record which flow box the user is in, so that
' only that box's TextChanged handler converts and writes the other units. Enter in the height and
' flow fields goes through txtKeyPress, which chooses between BotãoPesquisar and PesquisaExtra.
Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form

#Region " Código gerado pelo Windows Form Designer "

    ''' <summary>
    ''' Focus flags for the flow boxes: each GotFocus handler here sets its own flag and clears the
    ''' other three. A TextChanged handler converts only when its own flag is set, so the boxes it
    ''' writes to do not convert back in turn.
    ''' </summary>
    Private mh, lmin, lseg, lhor As Boolean

    ''' <summary>
    ''' Display strings for the selected model's data sheet, filled by DadosBF120S; each value is
    ''' stored as text with its unit and spacing already included. labHp is set alongside them but
    ''' is not one of these fields.
    ''' </summary>
    Dim LabHmax, LabHmin, Labkw, LabHmot, LabHBomb, LabHgrup, LabPeso,
        LabQmin, LabQmax, LabSaida, LabDiam As String

#End Region

    ''' <summary>
    ''' Looks up BombaTipo by exact string comparison against each model name. Names ending in * and
    ''' plain names are distinct models: BF120S6* and BF120S6 both have 40 Hp, but they differ in
    ''' heights, lengths and weight, and in a 172mm / 174mm versus 199mm / 202mm diameter.
    ''' </summary>
    Sub DadosBF120S()

        ' Flow range and outlet are the same for every model and are set before the lookup, so
        ' they change even when BombaTipo matches no branch; in that case the other fields keep
        ' whatever the previous call left in them.
        LabQmin = "40 m³/h "
        LabQmax = "120 m³/h "
        LabSaida = " Rp 5"

        ' Each branch sets the same nine fields, so adding a model means copying a full branch.
        ' Because every test compares the whole string, the order of the branches does not affect
        ' which one is chosen.
        If BombaTipo = "BF120S2*" Then
            LabHmax = " 31.4 m" : LabHmin = "10.7 m"
            labHp = " 12.5 Hp " : Labkw = " 9.3 Kw "
            LabHBomb = " 584 mm" : LabHmot = " 679 mm"
            LabHgrup = " 1263 mm" : LabPeso = " 16.7 kg"
            LabDiam = "172mm / 174mm"
        ElseIf BombaTipo = "BF120S3*" Then
            LabHmax = " 47.7 m" : LabHmin = "19.1 m"
            labHp = " 20 Hp " : Labkw = " 15 Kw "
            LabHBomb = " 719 mm" : LabHmot = " 776 mm"
            LabHgrup = " 1495 mm" : LabPeso = " 20.2 kg"
            LabDiam = "172mm / 174mm"
        ElseIf BombaTipo = "BF120S4*" Then
            LabHmax = " 62.6 m" : LabHmin = "26.1 m"
            labHp = " 25 Hp " : Labkw = " 18.5 Kw "
            LabHBomb = " 854 mm" : LabHmot = " 842 mm"
            LabHgrup = " 1696 mm" : LabPeso = " 23.7 kg"
            LabDiam = "172mm / 174mm"
        ElseIf BombaTipo = "BF120S5*" Then
            LabHmax = " 77.9 m" : LabHmin = "29.8 m"
            labHp = " 30 Hp " : Labkw = " 22 Kw "
            LabHBomb = " 989 mm" : LabHmot = " 907 mm"
            LabHgrup = " 1896 mm" : LabPeso = " 27.2 kg"
            LabDiam = "172mm / 174mm"
        ElseIf BombaTipo = "BF120S6*" Then
            LabHmax = " 94.2 m" : LabHmin = "39.2 m"
            labHp = " 40 Hp " : Labkw = " 30 Kw "
            LabHBomb = " 1124 mm" : LabHmot = " 1037 mm"
            LabHgrup = " 2161 mm" : LabPeso = " 30.7 kg"
            LabDiam = "172mm / 174mm"
        ElseIf BombaTipo = "BF120S6" Then
            LabHmax = " 98.5 m" : LabHmin = "46.4 m"
            labHp = " 40 Hp " : Labkw = " 30 Kw "
            LabHBomb = " 1159 mm" : LabHmot = " 1140 mm"
            LabHgrup = " 2299 mm" : LabPeso = " 32.7 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S7*" Then
            LabHmax = " 114.2 m" : LabHmin = "53.5 m"
            labHp = " 50 Hp " : Labkw = " 37 Kw "
            LabHBomb = " 1259 mm" : LabHmot = " 1421 mm"
            LabHgrup = " 2680 mm" : LabPeso = " 34.2 kg"
            LabDiam = "172mm / 174mm"
        ElseIf BombaTipo = "BF120S7" Then
            LabHmax = " 117.6 m" : LabHmin = "61.2 m"
            labHp = " 50 Hp " : Labkw = " 37 Kw "
            LabHBomb = " 1294 mm" : LabHmot = " 1140 mm"
            LabHgrup = " 2434 mm" : LabPeso = " 36.2 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S8*" Then
            LabHmax = " 127.9 m" : LabHmin = "58.4 m"
            labHp = " 50 Hp " : Labkw = " 37 Kw "
            LabHBomb = " 1394 mm" : LabHmot = " 1421 mm"
            LabHgrup = " 2815 mm" : LabPeso = " 37.7 kg"
            LabDiam = "172mm / 174mm"
        ElseIf BombaTipo = "BF120S8" Then
            LabHmax = " 134.1 m" : LabHmin = "69.7 m"
            labHp = " 50 Hp " : Labkw = " 37 Kw "
            LabHBomb = " 1429 mm" : LabHmot = " 1140 mm"
            LabHgrup = " 2569 mm" : LabPeso = " 39.7 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S9*" Then
            LabHmax = " 142.2 m" : LabHmin = "63.8 m"
            labHp = " 60 Hp " : Labkw = " 45 Kw "
            LabHBomb = " 1529 mm" : LabHmot = " 1574 mm"
            LabHgrup = " 3103 mm" : LabPeso = " 41.2 kg"
            LabDiam = "172mm / 174mm"
        ElseIf BombaTipo = "BF120S9" Then
            LabHmax = " 151.4 m" : LabHmin = "78.3 m"
            labHp = " 60 Hp " : Labkw = " 45 Kw "
            LabHBomb = " 1564 mm" : LabHmot = " 1230 mm"
            LabHgrup = " 2794 mm" : LabPeso = " 43.2 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S10*" Then
            LabHmax = " 156.7 m" : LabHmin = "67.1 m"
            labHp = " 60 Hp " : Labkw = " 45 Kw "
            LabHBomb = " 1664 mm" : LabHmot = " 1574 mm"
            LabHgrup = " 3238 mm" : LabPeso = " 44.7 kg"
            LabDiam = "172mm / 174mm"
        ElseIf BombaTipo = "BF120S10" Then
            LabHmax = " 167.9 m" : LabHmin = "87.4 m"
            labHp = " 60 Hp " : Labkw = " 45 Kw "
            LabHBomb = " 1699 mm" : LabHmot = " 1230 mm"
            LabHgrup = " 2929 mm" : LabPeso = " 46.7 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S11" Then
            LabHmax = " 182.3 m" : LabHmin = "93.2 m"
            labHp = " 70 Hp " : Labkw = " 52 Kw "
            LabHBomb = " 1834 mm" : LabHmot = " 1340 mm"
            LabHgrup = " 3174 mm" : LabPeso = " 50.2 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S12" Then
            LabHmax = " 198.2 m" : LabHmin = "101.7 m"
            labHp = " 75 Hp " : Labkw = " 55 Kw "
            LabHBomb = " 1969 mm" : LabHmot = " 1340 mm"
            LabHgrup = " 3309 mm" : LabPeso = " 53.7 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S13" Then
            LabHmax = " 216.5 m" : LabHmin = "111.3 m"
            labHp = " 80 Hp " : Labkw = " 60 Kw "
            LabHBomb = " 2104 mm" : LabHmot = " 1470 mm"
            LabHgrup = " 3574 mm" : LabPeso = " 57.2 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S14" Then
            LabHmax = " 233.1 m" : LabHmin = "120.4 m"
            labHp = " 90 Hp " : Labkw = " 67 Kw "
            LabHBomb = " 2239 mm" : LabHmot = " 1470 mm"
            LabHgrup = " 3709 mm" : LabPeso = " 60.7 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S15" Then
            LabHmax = " 248.7 m" : LabHmin = "129.6 m"
            labHp = " 90 Hp " : Labkw = " 67 Kw "
            LabHBomb = " 2374 mm" : LabHmot = " 1470 mm"
            LabHgrup = " 3844 mm" : LabPeso = " 66 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S16" Then
            LabHmax = " 269.1 m" : LabHmin = "142.6 m"
            labHp = " 100 Hp " : Labkw = " 75 Kw "
            LabHBomb = " 2509 mm" : LabHmot = " 1560 mm"
            LabHgrup = " 4069 mm" : LabPeso = " 69.6 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S17" Then
            LabHmax = " 285.1 m" : LabHmin = "151.9 m"
            labHp = " 111 Hp " : Labkw = " 83 Kw "
            LabHBomb = " 2644 mm" : LabHmot = " 1560 mm"
            LabHgrup = " 4204 mm" : LabPeso = " 73.2 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S18" Then
            LabHmax = " 302.1 m" : LabHmin = "161.7 m"
            labHp = " 111 Hp " : Labkw = " 83 Kw "
            LabHBomb = " 2779 mm" : LabHmot = " 1560 mm"
            LabHgrup = " 4339 mm" : LabPeso = " 76.8 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S19" Then
            LabHmax = " 315.3 m" : LabHmin = "164.9 m"
            labHp = " 125 Hp " : Labkw = " 93 Kw "
            LabHBomb = " 2914 mm" : LabHmot = " 1740 mm"
            LabHgrup = " 4654 mm" : LabPeso = " 80.4 kg"
            LabDiam = "199mm / 202mm"
        ElseIf BombaTipo = "BF120S20" Then
            LabHmax = " 332.2 m" : LabHmin = "174.5 m"
            labHp = " 125 Hp " : Labkw = " 93 Kw "
            LabHBomb = " 3049 mm" : LabHmot = " 1740 mm"
            LabHgrup = " 4789 mm" : LabPeso = " 84 kg"
            LabDiam = "199mm / 202mm"
        End If

        ' TipMotor runs before lblTipMot is set, so the text chosen on the next line is what the
        ' label holds afterwards.
        TipMotor()

        ' InStr returns the 1-based position of "*", or 0 if it is absent, so a star anywhere in
        ' the name selects Mot4. For example, BF120S6* gives Mot4 and BF120S6 gives Mot5; an
        ' unmatched name without a star also gets Mot5.
        If InStr(BombaTipo, "*") > 0 Then lblTipMot.Text = Mot4 Else lblTipMot.Text = Mot5

    End Sub
    ''' <summary>
    ''' Handles a click on the first result box, and does nothing if the box is empty. The height in
    ''' txtAlt1 becomes AltEncontrada before the model is stored and ClickLabels runs. Ponto and
    ''' PrintPonto are raised only after ClickLabels returns.
    ''' </summary>
    Private Sub txtOp1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOp1.MouseClick

        If txtOp1.Text <> "" Then

            MostraBombaCalculada = True

            ' Copies txtAlt1 up to its first space, turning each comma into a dot because Val
            ' reads only a dot as the decimal separator: "45,3 m" becomes "45.3", and Val gives
            ' 45.3. Text with no space is copied whole, and an empty box leaves stg empty, so Val
            ' gives 0.
            stg = ""
            For I = 1 To Len(txtAlt1.Text)
                If Mid(txtAlt1.Text, I, 1) = " " Then Exit For
                If Mid(txtAlt1.Text, I, 1) <> "," Then
                    stg = stg & Mid(txtAlt1.Text, I, 1)
                Else : stg = stg & "."
                End If
            Next I
            ' When Subm is False, the txtAltura value times 10 is subtracted: with 45.3 from the
            ' box and "2" in txtAltura, AltEncontrada is 45.3 - 20 = 25.3. Val on txtAltura stops
            ' at a comma, so "2,5" counts as 2.
            If Subm = True Then
                AltEncontrada = Val(stg)
            Else : AltEncontrada = Val(stg) - Val(txtAltura.Text) * 10
            End If

            ' ShowPesquisa is True only while ClickLabels runs and is cleared straight after, so
            ' it reads as set only during this call.
            ShowPesquisa = True

            ' Both ShowBomba and BombaTipo take the clicked text; BombaTipo is the value
            ' DadosBF120S compares against.
            ShowBomba = txtOp1.Text
            BombaTipo = txtOp1.Text

            ClickLabels()

            ShowPesquisa = False

            Ponto = True
            PrintPonto = True

        End If
    End Sub
    ''' <summary>
    ''' Moving focus to btnPesquisa on mouse-down keeps the result box from taking focus or showing
    ''' a caret. MouseDown is raised before MouseClick, so the click handler still runs afterwards.
    ''' </summary>
    Private Sub txtOp1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOp1.MouseDown
        btnPesquisa.Focus()
    End Sub
    ''' <summary>
    ''' Same steps as the txtOp1 click handler, reading the height from txtAlt2 instead; a change to
    ''' one of the three click handlers has to be repeated in the others.
    ''' </summary>
    Private Sub txtOp2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOp2.MouseClick

        If txtOp2.Text <> "" Then

            MostraBombaCalculada = True

            stg = ""
            For I = 1 To Len(txtAlt2.Text)
                If Mid(txtAlt2.Text, I, 1) = " " Then Exit For
                If Mid(txtAlt2.Text, I, 1) <> "," Then
                    stg = stg & Mid(txtAlt2.Text, I, 1)
                Else : stg = stg & "."
                End If
            Next I
            If Subm = True Then
                AltEncontrada = Val(stg)
            Else : AltEncontrada = Val(stg) - Val(txtAltura.Text) * 10
            End If

            ShowPesquisa = True

            ShowBomba = txtOp2.Text
            BombaTipo = txtOp2.Text

            ClickLabels()

            ShowPesquisa = False

            Ponto = True
            PrintPonto = True

        End If
    End Sub
    Private Sub txtOp2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOp2.MouseDown
        btnPesquisa.Focus()
    End Sub
    ''' <summary>
    ''' Same steps again for the third result box, with the height taken from txtAlt3.
    ''' </summary>
    Private Sub txtOp3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOp3.MouseClick
        If txtOp3.Text <> "" Then

            MostraBombaCalculada = True

            stg = ""
            For I = 1 To Len(txtAlt3.Text)
                If Mid(txtAlt3.Text, I, 1) = " " Then Exit For
                If Mid(txtAlt3.Text, I, 1) <> "," Then
                    stg = stg & Mid(txtAlt3.Text, I, 1)
                Else : stg = stg & "."
                End If
            Next I
            If Subm = True Then
                AltEncontrada = Val(stg)
            Else : AltEncontrada = Val(stg) - Val(txtAltura.Text) * 10
            End If

            ShowPesquisa = True

            ShowBomba = txtOp3.Text
            BombaTipo = txtOp3.Text

            ClickLabels()

            ShowPesquisa = False

            Ponto = True
            PrintPonto = True

        End If
    End Sub
    Private Sub txtOp3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOp3.MouseDown
        btnPesquisa.Focus()
    End Sub
    ''' <summary>
    ''' The height boxes and TextBox6 to TextBox9 hand focus to btnPesquisa in the same way, so none
    ''' of them keeps the cursor.
    ''' </summary>
    Private Sub txtAlt1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAlt1.MouseDown
        btnPesquisa.Focus()
    End Sub
    Private Sub txtAlt2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAlt2.MouseDown
        btnPesquisa.Focus()
    End Sub
    Private Sub txtAlt3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAlt3.MouseDown
        btnPesquisa.Focus()
    End Sub
    Private Sub TextBox6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox6.MouseDown
        btnPesquisa.Focus()
    End Sub
    Private Sub TextBox7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox7.MouseDown
        btnPesquisa.Focus()
    End Sub
    Private Sub TextBox8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox8.MouseDown
        btnPesquisa.Focus()
    End Sub
    Private Sub TextBox9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox9.MouseDown
        btnPesquisa.Focus()
    End Sub
    ''' <summary>
    ''' Down arrow skips txtSaida when it is hidden. The order down the form is txtAltura, txtSaida,
    ''' txtmh, txtLitHora, txtlmin, txtlseg, which matches the Up handlers below.
    ''' </summary>
    Private Sub txtAltura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAltura.KeyDown
        If e.KeyCode = Keys.Down Then
            If txtSaida.Visible = True Then txtSaida.Focus() Else txtmh.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Starts a search once the fields needed for the current mode are filled: txtAltura and txtmh
    ''' when Subm is True, otherwise txtmh and txtSaida. Nothing happens while either one is empty.
    ''' </summary>
    Private Sub txtKeyPress()

        If Subm = True Then

            ' GroupBox1 sitting exactly at (100, 360) selects PesquisaExtra instead of
            ' BotãoPesquisar; any other position, even a small shift, falls back to
            ' BotãoPesquisar.
            If GroupBox1.Location <> New System.Drawing.Point(100, 360) Then

                If txtAltura.Text <> "" And txtmh.Text <> "" Then
                    BotãoPesquisar()
                End If
            Else
                If txtAltura.Text <> "" And txtmh.Text <> "" Then
                    PesquisaExtra()
                End If
            End If
        Else
            If GroupBox1.Location <> New System.Drawing.Point(100, 360) Then

                If txtmh.Text <> "" And txtSaida.Text <> "" Then
                    BotãoPesquisar()
                End If
            Else
                If txtmh.Text <> "" And txtSaida.Text <> "" Then
                    PesquisaExtra()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Character 13 is the carriage return sent by the Enter key.
    ''' </summary>
    Private Sub txtAltura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAltura.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then txtKeyPress()
    End Sub
    ''' <summary>
    ''' Checks every change through VerifNumero, which works on stg and reports through Verdadeiro.
    ''' On rejection the box is given back stg as VerifNumero left it, with the text selected so the
    ''' next keystroke replaces it. Writing Text here raises TextChanged again whenever the text
    ''' differs, so VerifNumero then runs on the restored value.
    ''' </summary>
    Private Sub txtAltura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAltura.TextChanged

        stg = txtAltura.Text
        VerifNumero()

        If Verdadeiro = False Then
            MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
            txtAltura.Text = stg
            txtAltura.SelectAll()
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Entering txtlmin makes it the only box among the four flagged ones whose TextChanged handler
    ''' converts.
    ''' </summary>
    Private Sub txtlmin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlmin.GotFocus
        mh = False
        lmin = True
        lseg = False
        lhor = False
    End Sub

    ''' <summary>
    ''' Up goes to txtLitHora and Down to txtlseg; txtlseg is last in the order, so its own handler
    ''' has only an Up case.
    ''' </summary>
    Private Sub txtlmin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtlmin.KeyDown
        If e.KeyCode = Keys.Down Then txtlseg.Focus()
        If e.KeyCode = Keys.Up Then txtLitHora.Focus()
    End Sub
    Private Sub txtlmin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtlmin.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then txtKeyPress()
    End Sub
    ''' <summary>
    ''' Converts litres per minute only while txtlmin has the flag, so the TextChanged events raised
    ''' in the boxes it writes to do nothing. m³/h = L/min × 0.06, L/h = L/min × 60 and L/s = L/min
    ''' ÷ 60; for 100 L/min that gives 6, 6000 and 1.67, each with at most two decimals under
    ''' "0.##".
    ''' </summary>
    Private Sub txtlmin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlmin.TextChanged

        If lmin = True Then

            stg = txtlmin.Text
            VerifNumero()

            If Verdadeiro = True Then

                txtmh.Text = Format(Val(stg) * 0.06, "0.##")
                txtLitHora.Text = Format(Val(stg) * 60, "0.##")
                txtlseg.Text = Format(Val(stg) / 60, "0.##")

            Else
                ' On invalid text the box gets back stg as VerifNumero left it, and the other
                ' boxes keep their last values.
                MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
                txtlmin.Text = stg
                txtlmin.SelectAll()
            End If

            ' This runs after the conversion so that an emptied box clears the others. If the
            ' conversion ran on empty text, Val gives 0 and Format writes "0", and this step
            ' replaces that with empty text.
            If txtlmin.Text = "" Then
                txtLitHora.Text = ""
                txtmh.Text = ""
                txtlseg.Text = ""
            End If

        End If

    End Sub

    Private Sub txtlseg_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlseg.GotFocus
        mh = False
        lmin = False
        lseg = True
        lhor = False
    End Sub

    Private Sub txtlseg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtlseg.KeyDown
        If e.KeyCode = Keys.Up Then txtlmin.Focus()
    End Sub
    Private Sub txtlseg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtlseg.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then txtKeyPress()
    End Sub
    ''' <summary>
    ''' Same scheme for litres per second: m³/h = L/s × 3.6, L/h = L/s × 3600 and L/min = L/s × 60.
    ''' For 2 L/s the boxes show 7.2, 7200 and 120.
    ''' </summary>
    Private Sub txtlseg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlseg.TextChanged


        If lseg = True Then

            stg = txtlseg.Text
            VerifNumero()

            If Verdadeiro = True Then

                txtmh.Text = Format(Val(stg) * 3.6, "0.##")
                txtLitHora.Text = Format(Val(stg) * 3600, "0.##")
                txtlmin.Text = Format(Val(stg) * 60, "0.##")

            Else
                MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
                txtlseg.Text = stg
                txtlseg.SelectAll()
            End If

            ' An emptied txtlseg clears the other three flow boxes, overwriting anything the
            ' conversion above wrote.
            If txtlseg.Text = "" Then
                txtLitHora.Text = ""
                txtmh.Text = ""
                txtlmin.Text = ""
            End If

        End If


    End Sub

    ''' <summary>
    ''' Entering txtmh clears lmin and lseg, so their TextChanged handlers ignore any text written
    ''' to those boxes while txtmh is active.
    ''' </summary>
    Private Sub txtmh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmh.GotFocus
        mh = True
        lmin = False
        lseg = False
        lhor = False
    End Sub

    ''' <summary>
    ''' Up from txtmh goes to txtSaida only when it is visible, mirroring the Down handler of
    ''' txtAltura.
    ''' </summary>
    Private Sub txtmh_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtmh.KeyDown
        If e.KeyCode = Keys.Down Then txtLitHora.Focus()
        If e.KeyCode = Keys.Up Then
            If txtSaida.Visible = True Then txtSaida.Focus() Else txtAltura.Focus()
        End If
    End Sub

    ''' <summary>
    ''' txtSaida sits between txtAltura and txtmh in the arrow-key order.
    ''' </summary>
    Private Sub txtSaida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSaida.KeyDown
        If e.KeyCode = Keys.Down Then txtmh.Focus()
        If e.KeyCode = Keys.Up Then txtAltura.Focus()
    End Sub

    ''' <summary>
    ''' Enter in txtmh starts the same search as in txtAltura, txtlmin and txtlseg.
    ''' </summary>
    Private Sub txtmh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmh.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then txtKeyPress()
    End Sub

End Class
