''' <summary>
''' Draws the charts: the overview of all families in Panel2, the family grid with its axis numbers
''' (Panel1.BackgroundImage) and per-stage inset (Pic2.Image), and the curves in Pic1.Image. The
''' point tables (Pontos*) are already in the pixels of each picture (Qpont = x, Hpont = y).
''' </summary>
Module ModuloGraficos

    Private ReadOnly Grelha As String = Application.StartupPath & "\ImgTemp\Grelha.jpg"
    Private ReadOnly Fonte As New Font("Microsoft Sans Serif", 7)

    ''' <summary>
    ''' The rows of dt as points. dt holds strings in the current culture, so CSng, not Val.
    ''' </summary>
    Private Function PontosDt(Optional Desde As Integer = 0) As PointF()
        Dim P(Math.Max(dt.Rows.Count - Desde, 0) - 1) As PointF
        For k As Integer = Desde To dt.Rows.Count - 1
            P(k - Desde) = New PointF(CSng(dt.Rows(k)("Qpont")), Math.Max(CSng(dt.Rows(k)("Hpont")), 0))
        Next
        Return P
    End Function

    ''' <summary>Stage count of a model of BombaFamilia ("BF120S10*" gives 10), 0 for any other name.</summary>
    Private Function Andares(Modelo As String) As Integer
        If BombaFamilia = "" Or Not Modelo.StartsWith(BombaFamilia) Then Return 0
        Return CInt(Val(Mid(Modelo, BombaFamilia.Length + 1).Replace("*", "")))
    End Function

    Private Sub Texto(G As Graphics, T As String, Cor As Brush, X As Single, Y As Single, Optional Alinha As StringAlignment = StringAlignment.Near)
        Dim F As New StringFormat With {.Alignment = Alinha}
        G.DrawString(T, Fonte, Cor, X, Y, F)
    End Sub

    ''' <summary>
    ''' The "select pump" overview of every family of the current mode, 1:1 in Panel2's pixels, where
    ''' BotãoPesquisar places lblCaud/lblAltura/lblPonto.
    ''' </summary>
    Public Sub GraficoTotal()
        Dim Fam As String = BombaFamilia, Tipo As String = BombaTipo
        Dim Familias() As String = {"BF6V", "BF9V", "BF14V"}
        If Subm Then Familias = {"BF1.5S", "BF2.8S", "BF4S", "BF5.5S", "BF10S", "BF13S", "BF20S", "BF21S", "BF35S", "BF60S", "BF80S", "BF120S"}
        Dim Cores() As Color = {Color.SteelBlue, Color.SeaGreen, Color.Goldenrod, Color.IndianRed, Color.MediumPurple, Color.Teal}
        Dim Bmp As New Bitmap(frmBombas.Panel2.Width, frmBombas.Panel2.Height)
        Using G As Graphics = Graphics.FromImage(Bmp)
            G.Clear(frmBombas.Panel2.BackColor)
            Dim Y0 As Single = If(Subm, 500, 498), Passo As Single = If(Subm, 35, 58)
            ' Heads every 50 m: submersible 0.7 px/m from y 500, vertical 1.16 px/m from y 498.
            For k As Integer = 0 To If(Subm, 13, 8)
                G.DrawLine(Pens.LightGray, 70, Y0 - k * Passo, 665, Y0 - k * Passo)
                Texto(G, CStr(50 * k), Brushes.Black, 66, Y0 - k * Passo - 6, StringAlignment.Far)
            Next
            ' Flows: submersible 35 px a tick on a piecewise scale, vertical 0.0425 px per l/h.
            Dim Marcas() As Integer = {0, 1, 2, 3, 5, 10, 15, 20, 25, 30, 35, 40, 50, 60, 70, 80, 100, 120}
            Dim Fim As Integer = If(Subm, 17, 14)
            For k As Integer = 0 To Fim
                Dim X As Single = If(Subm, 70 + 35 * k, 70 + 42.5F * k)
                G.DrawLine(Pens.LightGray, X, Y0, X, Y0 - Passo * If(Subm, 13, 8))
                Texto(G, CStr(If(Subm, Marcas(k), k)), Brushes.Black, X, Y0 + 4, StringAlignment.Center)
            Next
            G.DrawLine(Pens.Black, 70, Y0, 665, Y0)
            G.DrawLine(Pens.Black, 70, Y0, 70, Y0 - Passo * If(Subm, 13, 8))
            Texto(G, S12, Brushes.Black, 367, Y0 + 20, StringAlignment.Center)
            Texto(G, S14, Brushes.Black, 20, Y0 - Passo * If(Subm, 13, 8) - 18)
            ' One closed outline per family, rows in order (the maximum-head curve closes it).
            G.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim Cantos(Familias.Length - 1) As PointF
            For k As Integer = 0 To Familias.Length - 1
                BombaFamilia = Familias(k)
                If Subm Then PontosGrafTotal_Subm() Else PontosGrafTotal_Vert()
                Dim P() As PointF = PontosDt()
                If P.Length < 3 Then Continue For
                Using B As New SolidBrush(Color.FromArgb(110, Cores(k Mod Cores.Length)))
                    G.FillPolygon(B, P)
                End Using
                G.DrawPolygon(Pens.DarkBlue, P)
                Cantos(k) = P(3)
            Next
            ' Each name runs down its family's right edge, just below the end of its curve.
            For k As Integer = 0 To Familias.Length - 1
                G.TranslateTransform(Cantos(k).X - 1, Cantos(k).Y + 3)
                G.RotateTransform(90)
                G.DrawString(Familias(k), Fonte, Brushes.Black, 0, 0)
                G.ResetTransform()
            Next
        End Using
        Dim Antiga As Image = frmBombas.Panel2.BackgroundImage
        frmBombas.Panel2.BackgroundImageLayout = ImageLayout.None
        frmBombas.Panel2.BackgroundImage = Bmp
        If Antiga IsNot Nothing Then Antiga.Dispose()
        BombaFamilia = Fam : BombaTipo = Tipo
    End Sub

    ''' <summary>
    ''' Family level: CarregElemBomba (model labels, Qmax/Hmax and grid steps), the Pic1 grid written to
    ''' ImgTemp\Grelha.jpg, the axis numbers around Pic1 as Panel1.BackgroundImage and the
    ''' per-stage inset as Pic2.Image.
    ''' </summary>
    Public Sub CriaImagem()
        ' The inset's Pontos* and list routines overwrite the shared Z, R and D: they are put back.
        Dim Z0 As Integer = Z, R0 As Integer = R, D0 As Decimal = D
        CarregElemBomba()
        ' Advanced search: the scale fits the pump, whose highest head is the NTurbMax curve at zero
        ' flow (DadosBombasAvançadas has set AltCaudZero), and the requested head, 10 m a grid line.
        If PermitePesqAvanç Then Hmax = Math.Ceiling(Math.Max(AltCaudZero * NTurbMax, Val(frmBombas.txtAltura.Text)) / (EspH * 10)) * EspH * 10
        frmBombas.PictureBox1.Visible = Subm
        frmBombas.picBombVert.Visible = Vert

        ' Grid of Pic1, written beside the program (LoadMe deletes it at start).
        frmBombas.Pic1.Size = New Size(301, 451)
        IO.Directory.CreateDirectory(Application.StartupPath & "\ImgTemp")
        Using Bmp As Bitmap = Grade(), Fs As New IO.FileStream(Grelha, IO.FileMode.Create)
            Bmp.Save(Fs, Imaging.ImageFormat.Jpeg)
        End Using

        ' Axis numbers around Pic1, on Panel1: heads left, m³/h and L/s below.
        Dim Eixos As New Bitmap(frmBombas.Panel1.ClientSize.Width, frmBombas.Panel1.ClientSize.Height)
        Dim X0 As Integer = frmBombas.Pic1.Left, Y0 As Integer = frmBombas.Pic1.Top
        Using G As Graphics = Graphics.FromImage(Eixos)
            G.Clear(frmBombas.Panel1.BackColor)
            For k As Integer = 0 To EspH Step L
                Texto(G, CStr(Math.Round(k * Hmax / EspH, 1)), Brushes.Black, X0 - 3, Y0 + 451 - k * 451 / EspH - 6, StringAlignment.Far)
            Next
            For k As Integer = 0 To EspQ Step Q
                Texto(G, CStr(Math.Round(k * Qmax / EspQ, 2)), Brushes.Black, X0 + k * 300 / EspQ, Y0 + 453, StringAlignment.Center)
            Next
            Texto(G, S05, Brushes.Black, X0 + 150, Y0 + 466, StringAlignment.Center)
            For k As Integer = 0 To CInt(Int(Qmax / 3.6 / V))
                Texto(G, CStr(k * V), Brushes.Black, X0 + CSng(k * V * 3.6 * 300 / Qmax), Y0 + 483, StringAlignment.Center)
            Next
            Texto(G, S06, Brushes.Black, X0 + 150, Y0 + 496, StringAlignment.Center)
            Texto(G, S04, Brushes.Black, 2, 6)
        End Using
        Dim Antiga As Image = frmBombas.Panel1.BackgroundImage
        frmBombas.Panel1.BackgroundImageLayout = ImageLayout.None
        frmBombas.Panel1.BackgroundImage = Eixos
        If Antiga IsNot Nothing Then Antiga.Dispose()

        CriaInset()
        Z = Z0 : R = R0 : D = D0
    End Sub

    ''' <summary>
    ''' "Characteristics per stage" in Pic2. Submersible: one band, zero at y 150, HAndar at 54.
    ''' Vertical: head and power zero at 97 (HAndar at 37), efficiency and NPSH zero at 187, so
    ''' Pic2 is made taller for vertical pumps.
    ''' </summary>
    Private Sub CriaInset()
        frmBombas.Pic2.Size = New Size(252, If(Vert, 205, 172))
        Dim X0 As Single = If(Vert, 15, 20), Larg As Single = If(Vert, 175, 150)
        Dim Zeros() As Single = If(Vert, {97.0F, 187.0F}, {150.0F})
        Dim Banda As Single = If(Vert, 60, 96), Linha As Single = Banda / EspHAndar
        Dim Bmp As New Bitmap(frmBombas.Pic2.Width, frmBombas.Pic2.Height)
        Using G As Graphics = Graphics.FromImage(Bmp), Grade As New Pen(Color.FromArgb(70, 125, 185))
            G.Clear(frmBombas.Pic2.BackColor)
            Texto(G, S07, Brushes.White, Bmp.Width / 2, 6, StringAlignment.Center)
            For Each Y0 As Single In Zeros
                For k As Integer = 0 To EspQAndar
                    G.DrawLine(Grade, X0 + k * Larg / EspQAndar, Y0, X0 + k * Larg / EspQAndar, Y0 - Banda)
                    If k Mod QAndar = 0 Then Texto(G, CStr(Math.Round(k * Qmax / EspQAndar, 2)), Brushes.White, X0 + k * Larg / EspQAndar, Y0 + 1, StringAlignment.Center)
                Next
                For k As Integer = 0 To EspHAndar
                    G.DrawLine(Grade, X0, Y0 - k * Linha, X0 + Larg, Y0 - k * Linha)
                Next
            Next
            Texto(G, S09, Brushes.White, X0 + Larg, Zeros(Zeros.Length - 1) + 10, StringAlignment.Far)
            ' Heads per stage on the left of the (upper) band.
            For k As Integer = 0 To EspHAndar
                Texto(G, CStr(Math.Round(k * HAndar / EspHAndar, 1)), Brushes.White, X0 - 1, Zeros(0) - k * Linha - 6, StringAlignment.Far)
            Next
            Dim Baixo As Single = Zeros(Zeros.Length - 1)
            If Vert Then
                Texto(G, S08, Brushes.White, 2, Zeros(0) - Banda - 14)
                Texto(G, S10, Brushes.White, 2, Baixo - Banda - 14)
                PotHP() : Dim DPot As Single = D, ZPot As Single = Z
                Etiquetas(G, 222, Zeros(0) + ZPot, DPot)
                PotW() : Etiquetas(G, 193, Zeros(0) + ZPot, DPot)
                MetrosNPSH() : Etiquetas(G, 193, Baixo, D * Linha)
                PercentRend1Andar() : Etiquetas(G, 1, Baixo, D * Linha)
            Else
                Texto(G, S11, Brushes.White, 2, Baixo - Banda - 14)
                PercentRend1Andar() : Etiquetas(G, 172, Baixo, D * Linha)
                PotW() : Etiquetas(G, 188, Baixo, Linha)
                PotHP() : Etiquetas(G, 222, Baixo, Linha)
            End If
            ' The curves; after each call (Z, R) sits just above its curve, where its caption goes.
            G.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            PontosAltura1Andar() : Curva(G, Color.Yellow, Split(S04, " ")(0))
            PontosRend1Andar() : Curva(G, Color.LightGreen, Split(S10, "(")(0))
            PontosPot1Andar() : Curva(G, Color.Orange, S13)
            PontosAltura1Andar2() : Curva(G, Color.Yellow, "")
            PontosPot1Andar2() : Curva(G, Color.Orange, "")
            If Vert Then PontosNPSH() : Curva(G, Color.Cyan, "NPSH")
        End Using
        Dim Antiga As Image = frmBombas.Pic2.Image
        frmBombas.Pic2.Image = Bmp
        If Antiga IsNot Nothing Then Antiga.Dispose()
    End Sub

    ''' <summary>MyLista's labels from the zero line upwards, Passo px apart; "0" after the first holds a slot.</summary>
    Private Sub Etiquetas(G As Graphics, X As Single, Y0 As Single, Passo As Single)
        For k As Integer = 0 To MyLista.Count - 1
            If k = 0 Or CStr(MyLista(k)).Trim <> "0" Then Texto(G, CStr(MyLista(k)).Trim, Brushes.White, X, Y0 - k * Passo - 6)
        Next
    End Sub

    Private Sub Curva(G As Graphics, Cor As Color, Nome As String)
        Dim P() As PointF = PontosDt()
        If P.Length < 2 Then Exit Sub
        Using Caneta As New Pen(Cor, 1.5F)
            G.DrawLines(Caneta, P)
        End Using
        If Nome <> "" Then
            Using B As New SolidBrush(Cor)
                G.DrawString(Nome, Fonte, B, Z, R - 11)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The grid: EspQ divisions over 300 px and EspH over 451 px, 1:1 as the mouse readout and the
    ''' point tables read it (Pic1 keeps its designed size, which Mono's font scaling would enlarge).
    ''' </summary>
    Private Function Grade() As Bitmap
        Dim Bmp As New Bitmap(frmBombas.Pic1.Width, frmBombas.Pic1.Height)
        Using G As Graphics = Graphics.FromImage(Bmp)
            G.Clear(frmBombas.Pic1.BackColor)
            For k As Integer = 0 To EspQ
                G.DrawLine(If(k Mod Q = 0, Pens.LightSteelBlue, Pens.Lavender), CSng(k * 300 / EspQ), 0, CSng(k * 300 / EspQ), 451)
            Next
            For k As Integer = 0 To EspH
                G.DrawLine(If(k Mod L = 0, Pens.LightSteelBlue, Pens.Lavender), 0, CSng(451 - k * 451 / EspH), 300, CSng(451 - k * 451 / EspH))
            Next
            G.DrawRectangle(Pens.SteelBlue, 0, 0, 300, 450)
        End Using
        Return Bmp
    End Function

    ''' <summary>
    ''' The grid written by CriaImagem, read through a stream so the file stays free. Should the file
    ''' be gone or unreadable (another copy of the program in the same folder), the grid is drawn again.
    ''' </summary>
    Private Function LerGrelha() As Bitmap
        Try
            Using Fs As New IO.FileStream(Grelha, IO.FileMode.Open, IO.FileAccess.Read), Img As Image = Image.FromStream(Fs)
                Return New Bitmap(Img)
            End Using
        Catch ex As Exception
            Return Grade()
        End Try
    End Function

    Private Sub MostraPic1(Bmp As Bitmap)
        Dim Antiga As Image = frmBombas.Pic1.Image
        frmBombas.Pic1.Image = Bmp
        If Antiga IsNot Nothing Then Antiga.Dispose()
    End Sub

    ''' <summary>
    ''' Model level: on the grid, the operating area (PontosCor), the shown model's curve (the largest
    ''' model's curve scaled by the stage count) and, after a search option, the duty point.
    ''' </summary>
    Public Sub CriaGraficoBomba()
        Dim Bmp As Bitmap = LerGrelha()
        CorBomba = Color.Red : PenLarg = 2
        Using G As Graphics = Graphics.FromImage(Bmp)
            G.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            PontosCor()
            Dim P() As PointF = PontosDt()
            If P.Length > 4 Then
                Using B As New SolidBrush(Color.FromArgb(90, Color.CornflowerBlue))
                    G.FillPolygon(B, P)
                End Using
                Dim Maior As Integer = 0
                For k As Integer = 1 To 25
                    Maior = Math.Max(Maior, Andares(LabelArray(k).Text))
                Next
                Dim n As Integer = Andares(ShowBomba)
                If n > 0 And Maior > 0 Then
                    Dim C() As PointF = PontosDt(4)
                    For k As Integer = 0 To C.Length - 1
                        C(k).Y = 451 - (451 - C(k).Y) * n / Maior
                    Next
                    Using Caneta As New Pen(CorBomba, PenLarg)
                        G.DrawLines(Caneta, C)
                    End Using
                End If
            End If
            If MostraBombaCalculada Then Ponto(G, CSng((Caud / 1000) * 300 / Qmax), CSng(451 - AltEncontrada * 451 / Hmax))
        End Using
        MostraPic1(Bmp)
    End Sub

    Private Sub Ponto(G As Graphics, X As Single, Y As Single)
        Using Traço As New Pen(Color.DarkRed) With {.DashStyle = Drawing2D.DashStyle.Dash}
            G.DrawLine(Traço, 0, Y, X, Y)
            G.DrawLine(Traço, X, Y, X, 451)
        End Using
        G.FillEllipse(Brushes.DarkRed, X - 4, Y - 4, 8, 8)
    End Sub

    ''' <summary>
    ''' Advanced search: the area for NTurbMax stages, then for I = 1 (NTurbMax) and I = 2 (NTurb,
    ''' highlighted) the low-flow and the working curve, and the requested point, on the Hmax that
    ''' CriaImagem fitted to the pump, which the mouse readout reads too.
    ''' </summary>
    Public Sub CriaGraficoBombaAvançada()
        Dim Bmp As Bitmap = LerGrelha()
        CorBomba = Color.Red : PenLarg = 2
        Using G As Graphics = Graphics.FromImage(Bmp)
            G.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            PontosCorAvançados()
            Dim P() As PointF = PontosDt()
            If P.Length > 2 Then
                Using B As New SolidBrush(Color.FromArgb(90, Color.CornflowerBlue))
                    G.FillPolygon(B, P)
                End Using
            End If
            For I = 1 To 2
                Using Caneta As New Pen(If(I = 1, Color.SteelBlue, CorBomba), If(I = 1, 1, PenLarg))
                    PontosCurvasPequenasAvançadas()
                    P = PontosDt()
                    Caneta.DashStyle = Drawing2D.DashStyle.Dash
                    If P.Length > 1 Then G.DrawLines(Caneta, P)
                    PontosCurvasGrandesAvançadas()
                    P = PontosDt()
                    Caneta.DashStyle = Drawing2D.DashStyle.Solid
                    If P.Length > 1 Then G.DrawLines(Caneta, P)
                End Using
            Next
            Ponto(G, CSng((Caud / 1000) * 300 / Qmax), CSng(451 - Val(frmBombas.txtAltura.Text) * 451 / Hmax))
        End Using
        MostraPic1(Bmp)
    End Sub

End Module
