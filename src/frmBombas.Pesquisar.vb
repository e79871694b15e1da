' Runs the pump search for the form and shows the result both as text and as a point on a
' flow–height chart. BotãoPesquisar checks the inputs for the current mode (Subm or Vert), hands
' off to that mode's own search, orders the options with AtribuirOrdem, then writes up to three
' pump options with their heights. Options flagged ForaCurva are shown in Firebrick and the others
' in MidnightBlue. Finally the chart labels are sized and moved so their corner marks Caud and the
' first option's height, using a piecewise scale in Subm mode and a linear one in Vert mode.
Imports System.Drawing


Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form

#Region "Pesquisar"
    ''' <summary>
    ''' Every chart label is hidden first, so a search that stops early leaves no marker from a
    ''' previous result on the chart.
    ''' </summary>
    Sub BotãoPesquisar()
        lblCaud1.Visible = False
        lblAltura1.Visible = False
        lblPonto1.Visible = False
        lblCaud.Visible = False
        lblAltura.Visible = False
        lblPonto.Visible = False

        If Subm = True Then
            ' Both inputs must be filled before the search runs; otherwise Msg16 is shown and
            ' nothing else changes.
            If txtAltura.Text = "" Or txtmh.Text = "" Then MsgBox(Msg16, MsgBoxStyle.Critical) : Exit Sub
            BotãoPesquisarSubm()
        ElseIf Vert = True Then
            If txtSaida.Text = "" Or txtmh.Text = "" Then MsgBox(Msg16, MsgBoxStyle.Critical) : Exit Sub
            If Val(txtSaida.Text) > 280 Then  'LIMITE DE UNIDADES REF SE DEPOSITO FOR ALTERADO
                MsgBox(Msg01, MsgBoxStyle.Critical)

                ' Clears the flow boxes and the three option boxes so no earlier result stays
                ' beside the error message.
                TextBox6.Text = ""
                TextBox7.Text = ""
                TextBox8.Text = ""
                TextBox9.Text = ""

                'Caudal da Opção
                txtOp1.Text = ""
                txtOp2.Text = ""
                txtOp3.Text = ""

                'Altura da Opção
                txtAlt1.Text = ""
                txtAlt2.Text = ""
                txtAlt3.Text = ""

                Exit Sub
            End If
            BotãoPesquisarVert()
            ' When Caudal is not True after the vertical search, the method stops before ordering
            ' and display.
            If Caudal <> True Then Exit Sub
        End If

        AtribuirOrdem()
        '###############################################
        If Subm = True Then
            ' Subm shows the found heights as they are, rounded to one decimal.
            A1 = Format(MelhorAlturaOpçãoReal1, "0.0")
            A2 = Format(MelhorAlturaOpçãoReal2, "0.0")
            A3 = Format(MelhorAlturaOpçãoReal3, "0.0")
        Else
            ' Other modes add ten times the txtAltura value to each height. For example, 35.0 with
            ' txtAltura 2 gives 55.0. The search is rejected when the first total exceeds 280.
            A1 = Format(MelhorAlturaOpçãoReal1 + (Val(txtAltura.Text) * 10), "0.0")
            A2 = Format(MelhorAlturaOpçãoReal2 + (Val(txtAltura.Text) * 10), "0.0")
            A3 = Format(MelhorAlturaOpçãoReal3 + (Val(txtAltura.Text) * 10), "0.0")

            'Disponibilizar a possibilidade de entrar com caudais elevados em instalações Submersíveis
            If A1 > 280 Then 'LIMITE DE UNIDADES REF SE DEPOSITO FOR ALTERADO
                MsgBox(Msg02, MsgBoxStyle.Critical)

                TextBox6.Text = ""
                TextBox7.Text = ""
                TextBox8.Text = ""
                TextBox9.Text = ""

                'Caudal da Opção
                txtOp1.Text = ""
                txtOp2.Text = ""
                txtOp3.Text = ""

                'Altura da Opção
                txtAlt1.Text = ""
                txtAlt2.Text = ""
                txtAlt3.Text = ""

                Exit Sub
            End If
        End If
        '###############################################
        If Caud <> 0 Then
            ' Options are written only when Caud is non-zero. An empty pump name leaves that
            ' option's boxes as they were.
            If MelhorBombaOpçãoReal1 <> "" Then
                MelhorAlturaOpçãoReal1 = Format(MelhorAlturaOpçãoReal1, "0.0")
                If ForaCurva1 = True Then
                    txtOp1.ForeColor = System.Drawing.Color.Firebrick
                Else
                    txtOp1.ForeColor = System.Drawing.Color.MidnightBlue
                End If
                txtOp1.Text = MelhorBombaOpçãoReal1
                txtAlt1.Text = A1 & " m "
            End If

            If MelhorBombaOpçãoReal2 <> "" Then
                MelhorAlturaOpçãoReal2 = Format(MelhorAlturaOpçãoReal2, "0.0")
                If ForaCurva2 = True Then
                    txtOp2.ForeColor = System.Drawing.Color.Firebrick
                Else
                    txtOp2.ForeColor = System.Drawing.Color.MidnightBlue
                End If
                txtOp2.Text = MelhorBombaOpçãoReal2
                txtAlt2.Text = A2 & " m "
            End If

            If MelhorBombaOpçãoReal3 <> "" Then
                MelhorAlturaOpçãoReal3 = Format(MelhorAlturaOpçãoReal3, "0.0")
                If ForaCurva3 = True Then
                    txtOp3.ForeColor = System.Drawing.Color.Firebrick
                Else
                    txtOp3.ForeColor = System.Drawing.Color.MidnightBlue
                End If
                txtOp3.Text = MelhorBombaOpçãoReal3
                txtAlt3.Text = A3 & " m "
                ' Only the third pump name is reset here; the first two stay set after display.
                MelhorBombaOpçãoReal3 = ""
            End If
        End If

        ' Without a first option, the flow boxes are cleared and the chart stays hidden. Msg03 is
        ' shown unless PermitePesqAvanç is set.
        If MelhorBombaOpçãoReal1 <> "" Then
            lblAltura.Visible = True
            lblCaud.Visible = True
            lblPonto.Visible = True

            TextBox6.Text = txtmh.Text

            TextBox7.Text = txtLitHora.Text

            TextBox8.Text = txtlmin.Text

            TextBox9.Text = txtlseg.Text
        Else
            lblAltura.Visible = False
            lblCaud.Visible = False
            lblPonto.Visible = False

            TextBox6.Text = ""
            TextBox7.Text = ""
            TextBox8.Text = ""
            TextBox9.Text = ""

            If PermitePesqAvanç = False Then
                MsgBox(Msg03, MsgBoxStyle.Critical, "Selvedor")
            End If

            Exit Sub
        End If

        If Subm = True Then
            'Atrubuição Coordenadas
            lblCaud.Left = 71

            If MelhorAlturaOpçãoReal1 > 0 Then
                ' The Subm height scale is 35 pixels per 50 units above a baseline at 500. For
                ' example, height 100 gives Top 430 and Height 70, so the bar ends on the
                ' baseline.
                lblPonto.Top = 497 - ((MelhorAlturaOpçãoReal1 / 50) * 35)
                lblAltura.Top = 500 - ((MelhorAlturaOpçãoReal1 / 50) * 35)
                lblAltura.Height = (MelhorAlturaOpçãoReal1 / 50) * 35
            End If
            lblCaud.Top = 500 - ((MelhorAlturaOpçãoReal1 / 50) * 35)

            ' Flow uses bands that join end to end: 35 pixels per 1000 up to 3000, per 2000 up to
            ' 5000, per 5000 up to 40000, per 10000 up to 80000 and per 20000 up to 120000. For
            ' example, Caud 4000 gives width 122.5 and lblAltura.Left 192.5. A Caud outside (0,
            ' 120000] matches no band, so the width and left keep their previous values.
            If Caud > 0 And Caud < 3000 Or Caud = 3000 Then
                lblCaud.Width = (Caud / 1000) * 35
                lblAltura.Left = ((Caud / 1000) * 35) + 70
            ElseIf Caud > 3000 And Caud < 5000 Or Caud = 5000 Then
                lblCaud.Width = ((Caud - 3000) / 2000) * 35 + 105
                lblAltura.Left = (((Caud - 3000) / 2000) * 35 + 70) + 105
            ElseIf Caud > 5000 And Caud < 40000 Or Caud = 40000 Then
                lblCaud.Width = ((Caud - 5000) / 5000) * 35 + 140
                lblAltura.Left = (((Caud - 5000) / 5000) * 35 + 70) + 140
            ElseIf Caud > 40000 And Caud < 80000 Or Caud = 80000 Then
                lblCaud.Width = ((Caud - 40000) / 10000) * 35 + 385
                lblAltura.Left = (((Caud - 40000) / 10000) * 35 + 70) + 385
            ElseIf Caud > 80000 And Caud < 120000 Or Caud = 120000 Then
                lblCaud.Width = ((Caud - 80000) / 20000) * 35 + 525
                lblAltura.Left = (((Caud - 80000) / 20000) * 35 + 70) + 525
            End If

        ElseIf Vert = True Then
            If MelhorAlturaOpçãoReal1 > 0 Then
                ' Vert uses a linear scale: 1.16 pixels per height unit from a baseline at 498,
                ' and 0.0425 pixels per flow unit from x 70. For example, Caud 2000 with height 50
                ' gives Left 155 and Top 440.
                lblAltura.Top = 498 - (1.16 * MelhorAlturaOpçãoReal1)
                lblAltura.Height = (1.16 * MelhorAlturaOpçãoReal1)
                lblAltura.Left = 70 + (0.0425 * Caud)

                lblCaud.Top = 498 - (1.16 * MelhorAlturaOpçãoReal1)
                lblCaud.Width = 0.0425 * Caud
                lblCaud.Left = 71  'Coordenadas padrão do eixo (Caud X)

                'Alteração para alturas distintas com visualização gráfica
                lblAltura1.Top = 498 - (1.16 * A1)
                ' The second marker sits at the total height A1. Its bar covers only the part
                ' above the pump's own height, so it stacks on top of lblAltura.
                lblAltura1.Height = (1.16 * (A1 - MelhorAlturaOpçãoReal1))
                lblAltura1.Left = 70 + (0.0425 * Caud)

                lblCaud1.Top = 498 - (1.16 * A1)
                lblCaud1.Width = 0.0425 * Caud
                lblCaud1.Left = 71  'Coordenadas padrão do eixo Caudal X

                ' Each point is placed 3 pixels up and left of the top corner of its bar.
                lblPonto1.Top = lblAltura1.Top - 3
                lblPonto1.Left = lblAltura1.Left - 3

                lblAltura1.Visible = True
                lblCaud1.Visible = True
                lblPonto1.Visible = True
            End If
        End If
        'Posição dos pontos (usar "top" e "left" vai mover os pontos consoante o movimento do Form
        lblPonto.Top = lblAltura.Top - 3
        lblPonto.Left = lblAltura.Left - 3
    End Sub
#End Region

End Class
