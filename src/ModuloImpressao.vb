''' <summary>
''' Print and save the chart page (lblPrint_Click). CompõePágina draws the page: the title, the chart
''' as on screen, the selected point and the data table. CriaImagemSubm1, CriaImagemVert1 and
''' CriaImagem2 save it to CaminhoFile; the PrintPage handlers of frmBombas draw it on the printer.
''' </summary>
Module ModuloImpressão

    ''' <summary>The file chosen in SaveFileDialog1; ".gif" saves a GIF, any other name a JPEG.</summary>
    Public CaminhoFile As String

    ' The page in pixels of the saved image. The printer draws the same page scaled to its margins.
    Public Const LargPágina As Integer = 800
    Public Const AltPágina As Integer = 1130

    ' Tipo: 1 standard submersible, 2 standard vertical, 3 advanced search.
    Public Sub CriaImagemSubm1()
        GuardaPágina(1)
    End Sub

    Public Sub CriaImagemVert1()
        GuardaPágina(2)
    End Sub

    Public Sub CriaImagem2()
        GuardaPágina(3)
    End Sub

    Private Sub GuardaPágina(ByVal Tipo As Integer)
        Using Imagem As New Bitmap(LargPágina, AltPágina)
            Using g As Graphics = Graphics.FromImage(Imagem)
                g.Clear(Color.White)
                CompõePágina(g, Tipo)
            End Using
            If LCase(System.IO.Path.GetExtension(CaminhoFile)) = ".gif" Then
                Imagem.Save(CaminhoFile, System.Drawing.Imaging.ImageFormat.Gif)
            Else
                Imagem.Save(CaminhoFile, System.Drawing.Imaging.ImageFormat.Jpeg)
            End If
        End Using
    End Sub

    ' Margens is in hundredths of an inch. The page is drawn in points (72 an inch), because Mono
    ' places printed text in points whatever the page unit, and lines and text only agree in points.
    Public Sub ImprimePágina(ByVal g As Graphics, ByVal Margens As Rectangle, ByVal Tipo As Integer)
        g.PageUnit = GraphicsUnit.Point
        Dim Escala As Single = CSng(Math.Min(Margens.Width / LargPágina, Margens.Height / AltPágina) * 0.72)
        g.TranslateTransform(Margens.Left * 0.72F, Margens.Top * 0.72F)
        g.ScaleTransform(Escala, Escala)
        CompõePágina(g, Tipo)
    End Sub

    Private Sub CompõePágina(ByVal g As Graphics, ByVal Tipo As Integer)
        Dim Letra As New Font(FontFamily.GenericSansSerif, 13, FontStyle.Regular, GraphicsUnit.Pixel)
        Dim Negrito As New Font(FontFamily.GenericSansSerif, 13, FontStyle.Bold, GraphicsUnit.Pixel)
        Dim Título As New Font(FontFamily.GenericSansSerif, 24, FontStyle.Bold, GraphicsUnit.Pixel)
        Dim Y As Single

        With frmBombas
            If Tipo = 3 Then
                g.DrawString(S48 & BombaFamilia & Te, Título, Brushes.Black, 40, 30)
            Else : g.DrawString(S48 & BombaFamilia, Título, Brushes.Black, 40, 30)
            End If

            ' The chart as on screen: Panel1 with its axis numbers, Pic1 and the per-stage inset Pic2.
            Dim Gráfico As New Rectangle((LargPágina - .Panel1.Width) \ 2, 80, .Panel1.Width, .Panel1.Height)
            Using Pincel As New SolidBrush(.Panel1.BackColor)
                g.FillRectangle(Pincel, Gráfico)
            End Using
            Dim Estado As System.Drawing.Drawing2D.GraphicsState = g.Save()
            g.SetClip(Gráfico, System.Drawing.Drawing2D.CombineMode.Intersect)
            g.TranslateTransform(Gráfico.Left, Gráfico.Top)
            DesenhaImagem(g, .Panel1.BackgroundImage, New Point(0, 0))
            DesenhaImagem(g, .Pic1.Image, .Pic1.Location)
            DesenhaImagem(g, .Pic2.Image, .Pic2.Location)
            g.Restore(Estado)
            g.DrawRectangle(Pens.Gray, Gráfico)
            Y = Gráfico.Bottom + 20

            If Tipo = 3 Then
                Dim Saída As String = S55 & .lblSaida.Text
                If BombaFamilia = "BF60S" Then Saída = S54
                For Each Linha As String In New String() {S49 & .lblHpKw.Text, S50 & BombaFamilia & Tm, _
                        S51 & .lblHbomb.Text, S52 & .lblHmot.Text, S53 & .lblHGrup.Text, Saída, _
                        S56 & .lblDiam.Text, S57 & .lblPeso.Text}
                    g.DrawString(Linha, Letra, Brushes.Black, 40, Y) : Y += 22
                Next
            Else
                If PrintPonto = True Then
                    g.DrawString(S34, Negrito, Brushes.Black, 40, Y)
                    g.DrawString(S35 & .Label4.Text, Letra, Brushes.Black, 60, Y + 22)
                    g.DrawString(S36 & AltEncontrada & " m", Letra, Brushes.Black, 60, Y + 44)
                    g.DrawString(S37 & .TextBox6.Text & " m³/h", Letra, Brushes.Black, 60, Y + 66)
                    Y += 100
                End If

                ' The data table: the data-sheet labels on screen under their report headers.
                Dim Títulos(), Valores() As String
                If Tipo = 1 Then
                    Títulos = New String() {S39, S40, S41, S42, S43, S44, S45 & vbCrLf & Trim(S47)}
                    Valores = New String() {.Label4.Text, .lblHpKw.Text, .lblHbomb.Text, .lblHGrup.Text, .lblPeso.Text, .lblDiam.Text, .lblSaida.Text}
                Else
                    Títulos = New String() {S39, S40, S41, S59, S60, S64, S61}
                    Valores = New String() {.Label4.Text, .lblHpKw.Text, .lblHbomb.Text, .lblHGrup.Text, .lblPeso.Text, .lblDiam.Text, .lblSaida.Text}
                End If
                Dim Larguras() As Integer = {100, 150, 85, 85, 80, 100, 120}
                Dim X As Integer = 40
                For C As Integer = 0 To 6
                    g.FillRectangle(Brushes.Gainsboro, X, Y, Larguras(C), 36)
                    g.DrawRectangle(Pens.Black, X, Y, Larguras(C), 36)
                    g.DrawRectangle(Pens.Black, X, Y + 36, Larguras(C), 24)
                    g.DrawString(Trim(Títulos(C)), Negrito, Brushes.Black, X + 3, Y + 2)
                    g.DrawString(Trim(Valores(C)), Letra, Brushes.Black, X + 3, Y + 40)
                    X += Larguras(C)
                Next
                Y += 72
                If Tipo = 1 Then g.DrawString(S46 & ":  " & .lblTipMot.Text, Letra, Brushes.Black, 40, Y) : Y += 22
            End If
            g.DrawString(.Label1.Text & ":  " & .lblQmaxAlt.Text, Letra, Brushes.Black, 40, Y)
            g.DrawString(.Label5.Text & ":  " & .lblQminAlt.Text, Letra, Brushes.Black, 40, Y + 22)
        End With
    End Sub

    ' Images are drawn at their pixel size, whatever resolution they carry.
    Private Sub DesenhaImagem(ByVal g As Graphics, ByVal Imagem As Image, ByVal Posição As Point)
        If Imagem IsNot Nothing Then g.DrawImage(Imagem, Posição.X, Posição.Y, Imagem.Width, Imagem.Height)
    End Sub

End Module
