Imports System.Reflection

''' <summary>
''' lblPrint's page saved as a picture (CriaImagemSubm1 / CriaImagemVert1 / CriaImagem2 at
''' CaminhoFile) and printed (PrintDocument1 / PrintDocument2) on the virtual PDF printer, whose pages
''' land in $HOME/PDF. Each goes through lblPrint_Click, its two dialogs answered as a user would.
''' </summary>
Public Class PrintTests

    Private Shared ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "EvlaNixPrintTests")

    ' A search for 3 m3/h at 40 m with Opção 1 opened: a model's data sheet and the selected point.
    Private Function Submersível() As frmBombas
        Dim f As frmBombas = Main
        PermitePesqAvanç = False
        Run(f, "lblBSub_Click", f.lblBSub, EventArgs.Empty)
        f.txtmh.Text = "3" : f.txtLitHora.Text = "3000" : f.txtAltura.Text = "40"
        f.BotãoPesquisar()
        Run(f, "txtOp1_MouseClick", f.txtOp1, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Return f
    End Function

    ' The advanced search for 30 m3/h at 400 m, as btnPesqAvanç runs it: a BF60S with its stage count.
    Private Function Avançada() As frmBombas
        Dim f As frmBombas = Main
        Run(f, "lblBSub_Click", f.lblBSub, EventArgs.Empty)
        PermitePesqAvanç = True
        f.txtmh.Text = "30" : f.txtLitHora.Text = "30000" : f.txtAltura.Text = "400"
        Run(f, "btnPesqAvanç_Click", f.btnPesqAvanç, EventArgs.Empty)
        Return f
    End Function

    ''' <summary>
    ''' lblPrint_Click with its dialogs answered: "Print to file" ticked or not, OK, then SaveFileDialog1
    ''' given the file (Nothing: Cancel). True when SaveFileDialog1 opened.
    ''' </summary>
    Private Function Imprimir(f As frmBombas, paraFicheiro As Boolean, ficheiro As String) As Boolean
        Dim guardar As Boolean = False
        Dim Gravar As Button = CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f.SaveFileDialog1), Button)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each w As Form In Application.OpenForms
                                   If w.Visible And w.Text = "Print" Then ' Mono's PrintDialog: the box is in its first group
                                       w.Controls(0).Controls.OfType(Of CheckBox)().First().Checked = paraFicheiro
                                       CType(w.AcceptButton, Button).PerformClick()
                                   ElseIf w.Visible And w.Modal Then ' SaveFileDialog1, or any other dialog: Cancel
                                       guardar = w.Text = f.SaveFileDialog1.Title
                                       If Not guardar Or ficheiro Is Nothing Then w.DialogResult = DialogResult.Cancel : Exit For
                                       Gravar.Parent.Controls.OfType(Of ComboBox)().First(Function(c) c.Text.StartsWith(S48)).Text = ficheiro
                                       Gravar.PerformClick()
                                   Else
                                       Continue For
                                   End If
                                   Exit For
                               Next
                           End Sub
        t.Start()
        Run(f, "lblPrint_Click", f.lblPrint, EventArgs.Empty)
        t.Dispose()
        Return guardar
    End Function

    Private Function Guarda(f As frmBombas, nome As String) As Bitmap
        Dim ficheiro As String = Path.Combine(Pasta, nome)
        Directory.CreateDirectory(Pasta)
        File.Delete(ficheiro)
        Assert.True(Imprimir(f, True, ficheiro))
        Using s As New MemoryStream(File.ReadAllBytes(ficheiro))
            Return New Bitmap(s)
        End Using
    End Function

    Private Function TemTexto(b As Bitmap, r As Rectangle) As Boolean
        For x = r.Left To r.Right - 1
            For y = r.Top To r.Bottom - 1
                Dim c As Color = b.GetPixel(x, y)
                If c.R < 80 And c.G < 80 And c.B < 80 Then Return True
            Next
        Next
        Return False
    End Function

    ' Prints the page without the tick and returns the text of the PDF page that cups-pdf writes for it.
    Private Function Imprime(f As frmBombas, título As String) As String
        Dim saída As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(saída)
        Dim antes As New HashSet(Of String)(Directory.GetFiles(saída, "*.pdf"))
        Assert.False(Imprimir(f, False, Nothing))
        For t = 1 To 60
            Threading.Thread.Sleep(500)
            For Each pdf In Directory.GetFiles(saída, "*.pdf")
                If antes.Contains(pdf) Then Continue For
                Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {
                    .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
                    .StandardOutputEncoding = Text.Encoding.UTF8})
                Dim texto As String = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If texto.Contains(título) Then Return Junta(texto)
            Next
        Next
        Throw New Exception("No PDF page with """ & título & """ came out in " & saída)
    End Function

    ' pdftotext writes runs of spaces as one.
    Private Function Junta(texto As String) As String
        Return Text.RegularExpressions.Regex.Replace(Trim(texto), " +", " ")
    End Function

    <Fact>
    Public Sub SavesThePageAsJpegOrGifByTheExtension()
        Try
            Dim f As frmBombas = Submersível()
            Dim jpg As Bitmap = Guarda(f, "subm.jpg")
            Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, jpg.RawFormat.Guid)
            Assert.Equal(New Size(LargPágina, AltPágina), jpg.Size)
            Assert.True(TemTexto(jpg, New Rectangle(40, 30, 300, 30)), "title")
            Assert.True(TemTexto(jpg, New Rectangle(40, 750, 700, 100)), "selected point and table")

            Run(f, "lblBVert_Click", f.lblBVert, EventArgs.Empty)
            f.txtmh.Text = "5" : f.txtLitHora.Text = "5000" : f.txtSaida.Text = "60" : f.txtAltura.Text = "1"
            f.BotãoPesquisar()
            Run(f, "txtOp1_MouseClick", f.txtOp1, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Dim gif As Bitmap = Guarda(f, "vert.GIF")
            Assert.Equal(Imaging.ImageFormat.Gif.Guid, gif.RawFormat.Guid)
            Assert.True(TemTexto(gif, New Rectangle(40, 750, 700, 100)), "selected point and table")

            f = Avançada()
            Dim avanç As Bitmap = Guarda(f, "avançada.jpg")
            Assert.True(TemTexto(avanç, New Rectangle(40, 30, 300, 30)), "title")
            Assert.True(TemTexto(avanç, New Rectangle(40, 650, 400, 180)), "motor block")
        Finally
            PermitePesqAvanç = False
        End Try
    End Sub

    <Fact>
    Public Sub PrintsThePageWithItsTextsToThePdfPrinter()
        Try
            Dim f As frmBombas = Submersível()
            Assert.True(Imprimir(f, True, Nothing)) ' to a file, then Cancel: the program goes on
            Assert.True(f.Visible)
            Dim texto As String = Imprime(f, f.Label4.Text) ' and the tick does not stay
            Assert.Contains(BombaFamilia, texto)
            Assert.Contains(S34, texto)
            Assert.Contains(S39, texto)
            Assert.Contains(Junta(f.lblHbomb.Text), texto)
            Assert.Contains(Junta(f.lblPeso.Text), texto)

            f = Avançada()
            texto = Imprime(f, BombaFamilia & Te)
            Assert.Contains(Junta(S50 & BombaFamilia & Tm), texto)
            Assert.Contains(Junta(S54), texto)
            Assert.Contains(Junta(f.lblHGrup.Text), texto)
        Finally
            PermitePesqAvanç = False
        End Try
    End Sub

    ' The chart block is Panel1's axis-number bitmap, Pic1 and Pic2 at their places in Panel1; an
    ' image that is Nothing leaves Panel1's colour.
    <Fact>
    Public Sub DrawsTheChartImagesWhereTheyStandInPanel1()
        Dim f As frmBombas = Submersível()
        f.Panel1.BackgroundImage = Cheia(f.Panel1.ClientSize, Color.Yellow)
        f.Pic1.Image = Cheia(f.Pic1.Size, Color.Red)
        f.Pic2.Image = Nothing
        Dim b As Bitmap = Guarda(f, "grafico.jpg")
        Dim origem As New Point((LargPágina - f.Panel1.Width) \ 2, 80)
        Dim Cor = Function(x As Integer, y As Integer) b.GetPixel(origem.X + x, origem.Y + y)
        Assert.True(Cor(f.Pic1.Left + 150, f.Pic1.Top + 300).R > 200 And Cor(f.Pic1.Left + 150, f.Pic1.Top + 300).G < 60, "Pic1")
        Assert.True(Cor(10, f.Panel1.Height - 10).G > 200 And Cor(10, f.Panel1.Height - 10).B < 60, "Panel1 background")
        Assert.True(Cor(f.Pic2.Left + 126, 10).G > 200, "no Pic2 over the background")

        f.Pic2.Image = Cheia(f.Pic2.Size, Color.Blue)
        b = Guarda(f, "grafico.jpg")
        Assert.True(Cor(f.Pic2.Left + 126, f.Pic2.Top + 86).B > 200 And Cor(f.Pic2.Left + 126, f.Pic2.Top + 86).R < 60, "Pic2")
    End Sub

    Private Function Cheia(tamanho As Size, cor As Color) As Bitmap
        Dim b As New Bitmap(tamanho.Width, tamanho.Height)
        Using g As Graphics = Graphics.FromImage(b)
            g.Clear(cor)
        End Using
        Return b
    End Function

End Class
