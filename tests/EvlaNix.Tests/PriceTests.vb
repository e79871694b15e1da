Imports System.Reflection

''' <summary>Helpers shared by PriceTests and DatabaseTests.</summary>
Public Module PriceHelpers

    ''' <summary>Preços.bf as the build copies it beside the program.</summary>
    Public ReadOnly Property PreçosBfEnviado As String
        Get
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Preços.bf")
        End Get
    End Property

    Public ReadOnly Property GesProdSql As String
        Get
            Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../src/Dados/GesProd.sql"))
        End Get
    End Property

    ''' <summary>
    ''' Puts the shipped Preços.bf where the program looks for it (Application.StartupPath, which
    ''' under the test host is the host's folder) and reloads the sources as LoadMe does.
    ''' </summary>
    Public Sub UsePreçosBf()
        Dim bf As String = Path.Combine(Application.StartupPath, "Preços.bf")
        If File.Exists(bf) Then File.SetAttributes(bf, FileAttributes.Normal)
        File.Copy(PreçosBfEnviado, bf, True)
        CarregaBD()
        CarregaClientes()
    End Sub

    ''' <summary>
    ''' Takes the file away again once it is read, so that nothing stays in the test host's folder;
    ''' the program keeps the prices it read (Preços.bf mode) for the tests that follow.
    ''' </summary>
    Public Sub RemovePreçosBf()
        Dim bf As String = Path.Combine(Application.StartupPath, "Preços.bf")
        If File.Exists(bf) Then File.SetAttributes(bf, FileAttributes.Normal) : File.Delete(bf)
    End Sub

    ''' <summary>Runs Debian's sqlite3 on a database file with the given dot-commands and SQL.</summary>
    Public Function Sqlite3(db As String, ParamArray comandos() As String) As String
        Dim info As New ProcessStartInfo("sqlite3", """" & db & """ " & String.Join(" ", comandos.Select(Function(c) """" & c & """")))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim p As Process = Process.Start(info)
        Dim saída As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
        Return saída
    End Function

    ''' <summary>Clicks the family, then the model, as a user does; the price panel starts hidden.</summary>
    Public Sub ShowModel(família As String, modelo As String)
        Dim f As frmBombas = Main
        Subm = família.EndsWith("S") : Vert = Not Subm
        Run(f, "btnVoltar_Click", f, EventArgs.Empty)
        ClickLabel(família)
        ClickLabel(modelo)
    End Sub

    Private Sub ClickLabel(texto As String)
        For k As Integer = 1 To 25
            If LabelArray(k).Text = texto Then
                Run(Main, "lbl" & k & "_Click", LabelArray(k), EventArgs.Empty)
                Exit Sub
            End If
        Next
        Throw New ArgumentException(texto & ": " & String.Join(",", LabelArray.Skip(1).Select(Function(l) If(l Is Nothing, "-", l.Text))) & " " & Subm & Vert)
    End Sub

    ''' <summary>Shows a model and opens its price panel for one pump, material 304, no customer.</summary>
    Public Sub OpenPrices(família As String, modelo As String)
        Dim f As frmBombas = Main
        ShowModel(família, modelo)
        f.txtQtBombas.Text = "1" : QtBombas = 1
        f.cmbMat.SelectedIndex = 0
        f.ComboBox1.Text = f.ComboBox1.Items(0)
        ' The panel comes back by itself when it was open before: a click hides it.
        If f.PanelPreços.Visible Then f.btnPreço.PerformClick()
        f.btnPreço.PerformClick()
        Application.DoEvents()
    End Sub

    Public Function Preços() As String()
        Return Enumerable.Range(1, 8).Where(Function(k) txtPreçoArray(k).Visible).Select(Function(k) txtPreçoArray(k).Text).ToArray()
    End Function

End Module

Public Class PriceTests
    Implements IDisposable

    Public Sub New()
        UsePreçosBf()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemovePreçosBf()
    End Sub

    <Fact>
    Public Sub PriceButtonShowsTheModelsPricesFor304And316()
        Dim f As frmBombas = Main
        OpenPrices("BF4S", "BF4S25")
        Assert.True(AcessaPreçosTxt)
        Assert.True(f.PanelPreços.Visible)
        Assert.Equal({"656,000 €", "1080,000 €", "1130,500 €"}, Preços())
        Assert.Equal("Grupo com motor 4"" Monof", f.lblP3.Text)
        f.cmbMat.SelectedIndex = 1
        Assert.Equal({"839,680 €", "1263,680 €", "1314,180 €"}, Preços())
    End Sub

    <Fact>
    Public Sub QuantityThreeTriplesThePricesAndAnEmptyQuantityHidesThem()
        Dim f As frmBombas = Main
        OpenPrices("BF6V", "BF6V12")
        Assert.Equal({"466,800 €", "781,330 €", "829,940 €"}, Preços())
        f.txtQtBombas.Text = "3"
        Assert.Equal({"1400,400 €", "2343,990 €", "2489,820 €"}, Preços())
        f.txtQtBombas.Text = ""
        Assert.Equal(f.txtP1.BackColor, f.txtP1.ForeColor)
        f.txtQtBombas.Text = "1"
    End Sub

    <Fact>
    Public Sub PlusAndMinusFivePercentCompoundAndClearRestores()
        Dim f As frmBombas = Main
        OpenPrices("BF4S", "BF4S25")
        f.txtPercent.Text = "5" : f.btnPMais.PerformClick()
        f.txtPercent.Text = "5" : f.btnPMenos.PerformClick()
        Assert.Equal("(+5) (-5)", f.lblPercent.Text)
        Assert.Equal("654,360 €", f.txtP1.Text)
        f.btnPLimpa.PerformClick()
        Assert.Equal("", f.lblPercent.Text)
        Assert.Equal("656,000 €", f.txtP1.Text)
    End Sub

    <Fact>
    Public Sub ACustomerShowsItsDiscountsAndDiscountedPrices()
        Dim f As frmBombas = Main
        OpenPrices("BF4S", "BF4S25")
        ' Only customers with both discounts are in the file, with their names whole.
        Assert.Equal({"Preços tabela", "Hidrocampo Lda", "Furos do Sul SA", "Rega Minho Lda", "Bombagem Lusa"}, f.ComboBox1.Items.Cast(Of String)().ToArray())
        f.ComboBox1.Text = f.ComboBox1.Items(1)
        Assert.Equal("10%", f.lblDescBomba.Text)
        Assert.Equal("7,5%", f.lblDescGrupo.Text)
        Assert.Equal({"590,400 €", "999,000 €", "1045,713 €"}, Preços())
        f.ComboBox1.Text = f.ComboBox1.Items(0)
    End Sub

    <Fact>
    Public Sub ALetterInThePercentageIsRefused()
        Dim f As frmBombas = Main
        OpenPrices("BF4S", "BF4S25")
        f.txtPercent.Text = "5"
        Assert.Equal("Percentagem tem que ser um número não maior que 100", Answer(Sub() f.txtPercent.Text = "5a"))
        Assert.Equal("5", f.txtPercent.Text)
        f.txtPercent.Text = ""
    End Sub

    ''' <summary>
    ''' The lookup in Preços.bf searches the name from its third character and steps to the next
    ''' match until the material follows it: every model of every family must be found, with its
    ''' own row (BF20S before BF120S, BF1.5S6 before BF1.5S68), and BF120S shows 6" prices for the
    ''' "*" models and 8" ones for the others.
    ''' </summary>
    <Fact>
    Public Sub EveryModelOfEveryFamilyReadsItsOwnPricesFromTheFile()
        Dim f As frmBombas = Main
        Dim colunas() As String = {"B4P", "B6PAD", "B6PET", "B8PAD", "B8PET", "G4PT", "G4PM", "G6PAD", "G6PET", "G8PAD", "G8PET"}
        Dim linhas As New Dictionary(Of String, Double())
        For Each l As String In Sqlite3(":memory:", ".read '" & GesProdSql & "'", "SELECT Bomba,Mater," & String.Join(",", colunas) & " FROM TabPreçosBombas").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim c() As String = l.Split("|"c)
            linhas(c(0) & "/" & c(1)) = c.Skip(2).Select(Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture)).ToArray()
        Next
        OpenPrices("BF4S", "BF4S25")
        Dim vistos As Integer = 0
        For Each família As String In {"BF1.5S", "BF2.8S", "BF4S", "BF5.5S", "BF10S", "BF13S", "BF20S", "BF21S", "BF35S", "BF60S", "BF80S", "BF120S", "BF6V", "BF9V", "BF14V"}
            Subm = família.EndsWith("S") : Vert = Not Subm : BombaFamilia = família
            CarregElemBomba()
            For Each modelo As String In LabelArray.Skip(1).Where(Function(l) l.Visible AndAlso l.Text.StartsWith(família)).Select(Function(l) l.Text)
                For Each mat As Integer In {0, 1}
                    f.cmbMat.SelectedIndex = mat
                    Dim nome As String = modelo.TrimEnd("*"c)
                    ' A missing row would make the lookup loop for ever.
                    Assert.Contains(Mid(nome, 3) & "00000" & f.cmbMat.Text, PreçosTxt)
                    ' As ClickLabels does: the shown model, then Label4 (whose change loads the prices).
                    ShowBomba = modelo : f.Label4.Text = "" : f.Label4.Text = modelo
                    Dim valores() As Double = linhas(nome & "/" & f.cmbMat.Text)
                    Dim esperados = Enumerable.Range(0, 11).Where(Function(k) valores(k) <> 0 AndAlso
                        (família <> "BF120S" OrElse colunas(k).Contains(If(modelo.EndsWith("*"), "6", "8")))).Select(Function(k) valores(k).ToString("0.000") & " €")
                    Assert.Equal(esperados.ToArray(), Preços())
                    vistos += 1
                Next
            Next
        Next
        Assert.Equal(2 * 219, vistos)
        Subm = True : Vert = False
        Run(f, "btnVoltar_Click", f, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub AMaterialMissingFromTheFileShowsNoPrices()
        Dim f As frmBombas = Main
        OpenPrices("BF4S", "BF4S25")
        Dim lido As String = PreçosTxt
        PreçosTxt = PreçosTxt.Replace("4S2500000316", "4S2500000999")
        Try
            f.cmbMat.SelectedIndex = 1
            Assert.Empty(Preços())
        Finally
            PreçosTxt = lido
            f.cmbMat.SelectedIndex = 0
        End Try
    End Sub

    <Fact>
    Public Sub ThePriceButtonStillOpensThePanelAfterALanguageChange()
        Dim f As frmBombas = Main
        OpenPrices("BF4S", "BF4S25")
        f.btnPreço.PerformClick()
        Run(f, "picPt_Click", f.picPT, EventArgs.Empty)
        Assert.Equal("", f.Label4.Text)
        Assert.True(f.btnPreço.Visible)
        f.btnPreço.PerformClick()
        Assert.True(f.PanelPreços.Visible)
    End Sub

    <Fact>
    Public Sub ReadingTheFileLeavesPreçosBfInPlaceAndNoTextBehind()
        Assert.True(AcessaPreçosTxt)
        Assert.StartsWith("0001.5S600000304", PreçosTxt)
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Preços.bf")))
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "Preços.gz")))
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "Preços.txt")))
    End Sub

End Class
