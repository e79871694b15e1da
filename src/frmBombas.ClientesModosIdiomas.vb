Imports System.Data.OleDb
Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnPMais As System.Windows.Forms.Button
    Friend WithEvents txtShowP As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblDescGrupo As System.Windows.Forms.Label
    Friend WithEvents lblDescBomba As System.Windows.Forms.Label
    Friend WithEvents txtQtBombas As System.Windows.Forms.TextBox
    Friend WithEvents btnPMenos As System.Windows.Forms.Button
    Friend WithEvents btnPLimpa As System.Windows.Forms.Button

    ''' <summary>
    ''' Runs on both typing and list selection. The first list item means no customer, so both
    ''' discounts drop to zero. Otherwise the customer ID is looked up by name with LIKE and the raw
    ''' text, so several rows can match and the loop keeps the last ID read. Rows for that ID in
    ''' TabPreçosDescontos then set DescB and DescG, and the last row wins. If AcessaPreçosTxt is
    ''' set, the text source runs afterwards and overrides the database values.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged, ComboBox1.SelectedIndexChanged
        Dim myCmd As OleDbCommand
        Dim myCnx As OleDbConnection
        Dim myReader As OleDbDataReader

        ' Any half-typed percentage is cleared so it is not applied to prices for a different
        ' customer.
        txtPercent.Text = ""

        If ComboBox1.Text = ComboBox1.Items(0) Then
            lblDescBomba.Text = "0%"
            lblDescGrupo.Text = "0%"
            DescB = 0
            DescG = 0
            If Arranque Then CarregaPreços()
            Exit Sub

        End If

        If AcessaDados Then
            myCnx = New OleDbConnection
            myCnx.ConnectionString = StrConexão

            myCmd = myCnx.CreateCommand
            myCmd.CommandText = "SELECT ID,Nome FROM TabClientes WHERE Nome LIKE ?"
            myCmd.Parameters.AddWithValue("Nome", ComboBox1.Text)
            myCnx.Open()
            myReader = myCmd.ExecuteReader

            I = 0
            DescB = 0 : DescG = 0
            lblDescBomba.Text = "0%" : lblDescGrupo.Text = "0%"
            While myReader.Read
                I = myReader("ID")
            End While

            myReader.Close()
            myCnx.Close()

            ' The same connection object is reopened after Close, with the connection string
            ' assigned again before Open.
            myCnx.ConnectionString = StrConexão


            myCmd = myCnx.CreateCommand
            myCmd.CommandText = "SELECT * FROM TabPreçosDescontos WHERE NumClient = " & I & ""
            myCnx.Open()
            myReader = myCmd.ExecuteReader

            While myReader.Read
                lblDescBomba.Text = myReader("Bomba") & "%"
                lblDescGrupo.Text = myReader("Grupo") & "%"
                DescB = myReader("Bomba")
                DescG = myReader("Grupo")
            End While

            myReader.Close()
            myCnx.Close()

        End If

        If AcessaPreçosTxt Then

            ' PreçosTxt is read as the customer name followed by two 5-character fields. Example:
            ' "XAna12.5 7.0  " with text "Ana" gives InStr = 2 and I = 5. Mid(5,5) = "12.5 " gives
            ' 12.5, and Mid(10,5) = "7.0  " gives 7. Val stops at the first non-numeric character.
            ' InStr takes the first occurrence, so a name contained in an earlier one matches
            ' there.
            I = InStr(PreçosTxt, ComboBox1.Text)
            If I > 0 Then
                I += ComboBox1.Text.Length

                DescB = Val(Mid(PreçosTxt, I, 5))
                DescG = Val(Mid(PreçosTxt, I + 5, 5))
            Else
                DescB = 0
                DescG = 0
            End If

            lblDescBomba.Text = DescB & "%"
            lblDescGrupo.Text = DescG & "%"
        End If

        If Arranque Then CarregaPreços()

    End Sub

    ''' <summary>
    ''' Mirrors lblP1's visibility onto the whole discount and percentage group so those controls
    ''' show and hide together.
    ''' </summary>
    Private Sub lblP1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblP1.VisibleChanged
        If lblP1.Visible = True Then
            Label34.Visible = True
            Label35.Visible = True
            Label36.Visible = True
            lblDescBomba.Visible = True
            lblDescGrupo.Visible = True
            txtPercent.Visible = True
            btnPMais.Visible = True
            btnPMenos.Visible = True
            btnPLimpa.Visible = True
            lblPercent.Visible = True

        Else
            Label34.Visible = False
            Label35.Visible = False
            Label36.Visible = False
            lblDescBomba.Visible = False
            lblDescGrupo.Visible = False
            txtPercent.Visible = False
            btnPMais.Visible = False
            btnPMenos.Visible = False
            btnPLimpa.Visible = False
            lblPercent.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' ValInteiroSemZero reports a bad value through Erro, and the last typed character is then
    ''' dropped. Setting Text fires this handler again. Prices scale in proportion: a box showing
    ''' 150.000 € with QtBombas = 2 and a new quantity of 3 becomes 150 / 2 * 3 = 225.000 €.
    ''' </summary>
    Private Sub txtQtBombas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQtBombas.TextChanged
        If ShowPreço = False Then Exit Sub

        If txtQtBombas.Text <> "" Then
            stg = txtQtBombas.Text
            ValInteiroSemZero()
            If Erro = True Then
                If stg.Length > 1 Then
                    txtQtBombas.Text = Mid(stg, 1, stg.Length - 1)
                    If txtQtBombas.Text = "" Then Exit Sub
                Else
                    txtQtBombas.Text = ""
                End If
                MsgBox("Quantidade de Bombas tem que ser um número inteiro, não maior que 1000", vbCritical)
                Exit Sub
            ElseIf txtQtBombas.Text > 1000 Then
                MsgBox("Quantidade de Bombas tem que ser um número inteiro, não maior que 1000", vbCritical)
                txtQtBombas.Text = 1000
                'já muda o preço para 1000 bombas
            End If
            For I = 1 To 8
                If txtPreçoArray(I).Visible = True Then
                    stg = Mid(txtPreçoArray(I).Text, 1, txtPreçoArray(I).Text.Length - 2)
                    TrocaVírgula()
                    D = (D / QtBombas) * txtQtBombas.Text
                    txtPreçoArray(I).Text = Format(D, "0.000") & " €"
                    txtPreçoArray(I).ForeColor = Color.Black
                End If
            Next
            ' QtBombas is updated only after the loop, so the next change scales from the quantity
            ' now shown.
            QtBombas = txtQtBombas.Text

        Else
            ' An empty quantity hides the prices by painting their text in the background colour.
            ' A later valid quantity sets them back to black.
            For I = 1 To 8
                If txtPreçoArray(I).Visible = True Then
                    txtPreçoArray(I).ForeColor = txtPreçoArray(I).BackColor
                End If
            Next
        End If
    End Sub

    Private Sub txtQtBombas_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQtBombas.Validating
        ' An empty box becomes 1 on leaving it, and the resulting TextChanged rescales the prices
        ' from QtBombas to one unit.
        If txtQtBombas.Text = "" Then txtQtBombas.Text = 1

    End Sub

    ''' <summary>
    ''' After ValidaDecimal, the code reads D as the parsed value. On error the last character is
    ''' removed, which fires this handler again.
    ''' </summary>
    Private Sub txtPercent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.TextChanged
        If txtPercent.Text <> "" Then
            stg = txtPercent.Text
            ValidaDecimal()
            If Erro = True Then
                If stg.Length > 1 Then
                    txtPercent.Text = Mid(stg, 1, stg.Length - 1)
                Else
                    txtPercent.Text = ""
                End If
                MsgBox("Percentagem tem que ser um número não maior que 100", vbCritical)
                Exit Sub
            ElseIf D > 100 Then
                MsgBox("Percentagem tem que ser um número não maior que 100", vbCritical)
                txtPercent.Text = 100
            End If
            ' A lone separator gets a leading zero so the text stays a valid number.
            If txtPercent.Text = "." Then txtPercent.Text = "0."
            If txtPercent.Text = "," Then txtPercent.Text = "0,"
            ' Moves the caret to the end, because assigning Text resets it.
            txtPercent.SelectionStart = (txtPercent.Text.Length)
            If txtPercent.Text.Length > 4 Then
                ' With more than four characters, a separator at position Length-3 means three
                ' decimals. Example: "12.345" has length 6 and "." at 3, so it is cut to "12.34".
                ' A five-character value like "0.123" is caught the same way.
                If InStr((txtPercent.Text), ".") = txtPercent.Text.Length - 3 Or InStr((txtPercent.Text), ",") = txtPercent.Text.Length - 3 Then
                    MsgBox("Não é permitido mais do que duas casas décimais.", vbCritical)
                    txtPercent.Text = Mid(txtPercent.Text, 1, txtPercent.Text.Length - 1)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' lblPercent keeps a record of applied adjustments. If it is empty, one entry is written. If
    ''' it holds one entry (no space), a second is appended. If it already holds two, prices are
    ''' reset through VerifPreços with AnulaPercent set and D saved in D1, then a single entry is
    ''' written. With D = 0 no entry is written, but the prices are still multiplied by 1.
    ''' </summary>
    Private Sub CalculaPercentagem()


        If lblPercent.Text = "" Then
            If D < 0 Then lblPercent.Text = "(-" & txtPercent.Text & ")"
            If D > 0 Then lblPercent.Text = "(+" & txtPercent.Text & ")"

        ElseIf lblPercent.Text <> "" And InStr(lblPercent.Text, " ") = 0 Then

            If D < 0 Then lblPercent.Text = lblPercent.Text & " (-" & txtPercent.Text & ")"
            If D > 0 Then lblPercent.Text = lblPercent.Text & " (+" & txtPercent.Text & ")"

        Else
            D1 = D
            AnulaPercent = True
            If D < 0 Then lblPercent.Text = "(-" & txtPercent.Text & ")"
            If D > 0 Then lblPercent.Text = "(+" & txtPercent.Text & ")"
            VerifPreços()
            AnulaPercent = False
            D = D1
        End If

        ' The percentage becomes a multiplier. D = -10 gives 0.9, so 200.000 € becomes 180.000 €.
        ' Adjustments compound: +10 then -10 leaves 0.99 of the original price.
        D1 = (100 + D) / 100

        For I = 1 To 8
            If txtPreçoArray(I).Visible = True Then
                stg = Mid(txtPreçoArray(I).Text, 1, txtPreçoArray(I).Text.Length - 2)
                TrocaVírgula()
                D *= D1
                txtPreçoArray(I).Text = Format(D, "0.000") & " €"
            End If
        Next

        ' Clearing the box also fires txtPercent_TextChanged, which does nothing for empty text.
        txtPercent.Text = ""

    End Sub

    ''' <summary>
    ''' D, read after TrocaVírgula, is used as a positive percentage.
    ''' </summary>
    Private Sub btnPMais_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPMais.Click
        If txtPercent.Text <> "" Then
            stg = txtPercent.Text
            TrocaVírgula()
            CalculaPercentagem()
        End If

    End Sub

    Private Sub btnPMenos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPMenos.Click
        If txtPercent.Text <> "" Then
            stg = txtPercent.Text
            TrocaVírgula()
            ' Negating D makes CalculaPercentagem apply a reduction and label it with "-".
            D = D * -1
            CalculaPercentagem()
        End If

    End Sub

    ''' <summary>
    ''' Reloading the prices discards all percentage adjustments.
    ''' </summary>
    Private Sub btnPLimpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPLimpa.Click
        If Arranque Then CarregaPreços()
    End Sub

    ''' <summary>
    ''' Sets the caption from the panel's visibility at mouse up, after the click has had its
    ''' effect.
    ''' </summary>
    Private Sub btnPreço_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPreço.MouseUp
        If PanelPreços.Visible = True Then
            txtShowP.Text = "Ocultar Preços"
        Else
            txtShowP.Text = "Mostrar Preços"
        End If
    End Sub

    ''' <summary>
    ''' Clears all inputs and results, hides the txtSaida row and packs the rows upward. The group
    ''' is 26 pixels shorter than in ClicaVert. CarregaFamiliasBomba then reloads the families.
    ''' </summary>
    Private Sub ClicaSub()

        Me.Text = S28
        GroupBox1.Height = 159
        txtmh.Text = "" : txtLitHora.Text = "" : txtlmin.Text = "" : txtlseg.Text = ""
        TextBox6.Text = "" : TextBox7.Text = "" : TextBox8.Text = "" : TextBox9.Text = ""
        txtOp1.Text = "" : txtOp2.Text = "" : txtOp3.Text = ""
        txtAlt1.Text = "" : txtAlt2.Text = "" : txtAlt3.Text = ""
        txtSaida.Text = "" : txtAltura.Text = ""
        lblCaud.Visible = False : lblAltura.Visible = False : lblPonto.Visible = False
        lblCaud1.Visible = False : lblAltura1.Visible = False : lblPonto1.Visible = False
        Label10.Text = S02
        Label11.Text = S30
        Label12.Text = S62
        Label17.Text = S04
        Label24.Text = S04
        Label6.Top = 60 : txtmh.Top = 56
        Label14.Top = 85 : txtLitHora.Top = 82
        Label15.Top = 110 : txtlmin.Top = 107
        Label16.Top = 136 : txtlseg.Top = 133
        Label38.Visible = False : txtSaida.Visible = False

        btnPesquisa.Top = 170
        CarregaFamiliasBomba()
        btnVoltar.Visible = False


    End Sub

    ''' <summary>
    ''' The flags are set before the layout so that GraficoTotal and later language clicks see the
    ''' current mode.
    ''' </summary>
    Private Sub lblBSub_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBSub.Click
        Subm = True
        Vert = False
        ClicaSub()
        GraficoTotal()

    End Sub

    ''' <summary>
    ''' Same reset as ClicaSub, but every row, btnPesquisa and the group height move 26 pixels down,
    ''' making room for the visible Label38/txtSaida row.
    ''' </summary>
    Private Sub ClicaVert()


        Me.Text = Module_Idiomas.S29
        GroupBox1.Height = 185
        txtmh.Text = "" : txtLitHora.Text = "" : txtlmin.Text = "" : txtlseg.Text = ""
        TextBox6.Text = "" : TextBox7.Text = "" : TextBox8.Text = "" : TextBox9.Text = ""
        txtOp1.Text = "" : txtOp2.Text = "" : txtOp3.Text = ""
        txtAlt1.Text = "" : txtAlt2.Text = "" : txtAlt3.Text = ""
        txtSaida.Text = "" : txtAltura.Text = ""
        lblCaud.Visible = False : lblAltura.Visible = False : lblPonto.Visible = False
        lblCaud1.Visible = False : lblAltura1.Visible = False : lblPonto1.Visible = False
        Label10.Text = Module_Idiomas.S02
        Label11.Text = Module_Idiomas.S30
        Label12.Text = Module_Idiomas.S31
        Label17.Text = Module_Idiomas.S32
        Label24.Text = Module_Idiomas.S33
        Label38.Text = Module_Idiomas.S33
        Label6.Top = 86 : txtmh.Top = 82
        Label14.Top = 111 : txtLitHora.Top = 108
        Label15.Top = 136 : txtlmin.Top = 133
        Label16.Top = 162 : txtlseg.Top = 159
        Label38.Visible = True : txtSaida.Visible = True
        btnPesquisa.Top = 196
        CarregaFamiliasBomba()
        btnVoltar.Visible = False


    End Sub

    ''' <summary>
    ''' Mirror of lblBSub_Click with the flags swapped.
    ''' </summary>
    Private Sub lblBVert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBVert.Click
        Subm = False
        Vert = True
        ClicaVert()
        GraficoTotal()

    End Sub

    ''' <summary>
    ''' Hovering highlights the label with CorMouse and shows a hand cursor, and MouseLeave restores
    ''' CorInicial.
    ''' </summary>
    Private Sub lblBSub_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBSub.MouseEnter
        lblBSub.BackColor = CorMouse
        Me.Cursor = Cursors.Hand

    End Sub

    Private Sub lblBSub_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBSub.MouseLeave
        lblBSub.BackColor = CorInicial
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lblBVert_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBVert.MouseEnter
        lblBVert.BackColor = CorMouse
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub lblBVert_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBVert.MouseLeave
        lblBVert.BackColor = CorInicial
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only Enter (character 13) triggers txtKeyPress, so other keys just edit the text.
    ''' </summary>
    Private Sub txtSaida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSaida.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then
            txtKeyPress()
        End If


    End Sub

    ''' <summary>
    ''' VerifNumero reports through Verdadeiro. On failure, stg is written back and selected, which
    ''' fires this handler again.
    ''' </summary>
    Private Sub txtSaida_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSaida.TextChanged
        stg = txtSaida.Text
        VerifNumero()

        If Verdadeiro = False Then
            MsgBox(Msg06, MsgBoxStyle.Critical, "Selvedor")
            txtSaida.Text = stg
            txtSaida.SelectAll()
            Exit Sub
        End If
    End Sub

    Private Sub cmbMat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMat.SelectedIndexChanged
        If Arranque Then CarregaPreços()

    End Sub


    ''' <summary>
    ''' Once btnVoltar appears while Arranque is set, both mode labels are hidden. Hiding btnVoltar
    ''' does not show them again here.
    ''' </summary>
    Private Sub btnVoltar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVoltar.VisibleChanged
        If Arranque = False Then Exit Sub
        If btnVoltar.Visible = True Then
            lblBVert.Visible = False
            lblBSub.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The title follows Vert after LoadMe, so it stays correct when the mode was chosen before the
    ''' language.
    ''' </summary>
    Private Sub DefineIdioma()
        LoadMe()
        If Vert = True Then Me.Text = Module_Idiomas.S29 Else Me.Text = S28

    End Sub

    ''' <summary>
    ''' Draws a solid border around the label's display area on each paint.
    ''' </summary>
    Private Sub lblBorda_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblBorda.Paint
        ControlPaint.DrawBorder(e.Graphics, lblBorda.DisplayRectangle, Color.CornflowerBlue, ButtonBorderStyle.Solid)
    End Sub

    ''' <summary>
    ''' The order is: language call, then the mode layout so the labels take the new texts, then
    ''' DefineIdioma. Last, lblBorda moves under this flag, at 758 pixels. The flags sit 29 pixels
    ''' apart: 758, 787, 816 and 845.
    ''' </summary>
    Private Sub picPt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPT.Click
        Pt()
        If Subm = True Then ClicaSub()
        If Vert = True Then ClicaVert()
        DefineIdioma()
        lblBorda.Left = 758

    End Sub

    ''' <summary>
    ''' Hovering places Label40 at the flag's x position and shows the language name in Label41 just
    ''' to its left. MouseLeave hides both.
    ''' </summary>
    Private Sub picPt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPT.MouseEnter
        Label40.Left = 758
        Label40.Visible = True
        Label41.Text = "Português"
        Label41.Left = 747
        Label41.Visible = True

    End Sub

    Private Sub picPt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPT.MouseLeave
        Label40.Visible = False
        Label41.Visible = False

    End Sub

    ''' <summary>
    ''' Same sequence as picPt_Click; the border moves to 787.
    ''' </summary>
    Private Sub picES_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picES.Click
        ES()
        If Subm = True Then ClicaSub()
        If Vert = True Then ClicaVert()
        DefineIdioma()
        lblBorda.Left = 787

    End Sub

    Private Sub picES_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picES.MouseEnter
        Label40.Visible = True
        Label40.Left = 787
        Label41.Text = "Español"
        Label41.Left = 779
        Label41.Visible = True
    End Sub

    Private Sub picES_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picES.MouseLeave
        Label40.Visible = False
        Label41.Visible = False

    End Sub

    ''' <summary>
    ''' Same sequence; the border moves to 816.
    ''' </summary>
    Private Sub picFR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFR.Click
        Fr()
        If Subm = True Then ClicaSub()
        If Vert = True Then ClicaVert()
        DefineIdioma()
        lblBorda.Left = 816

    End Sub

    Private Sub picFR_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFR.MouseEnter
        Label40.Visible = True
        Label40.Left = 816
        Label41.Visible = True
        Label41.Text = "Français"
        Label41.Left = 808

    End Sub

    Private Sub picFR_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFR.MouseLeave
        Label40.Visible = False
        Label41.Visible = False

    End Sub

    ''' <summary>
    ''' Same sequence; the border moves to 845.
    ''' </summary>
    Private Sub picUK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picUK.Click
        Uk()
        If Subm = True Then ClicaSub()
        If Vert = True Then ClicaVert()
        DefineIdioma()
        lblBorda.Left = 845

    End Sub

    Private Sub picUK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picUK.MouseEnter
        Label40.Visible = True
        Label40.Left = 845
        Label41.Text = "English"
        Label41.Left = 839
        Label41.Visible = True


    End Sub

    Private Sub picUK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picUK.MouseLeave
        Label40.Visible = False
        Label41.Visible = False
    End Sub

End Class
