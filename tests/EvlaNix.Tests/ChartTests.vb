Imports System.Reflection

''' <summary>
''' The charts, read back as pixels: the overview in Panel2, the family grid and curves in Pic1, the
''' per-stage inset in Pic2.
''' </summary>
Public Class ChartTests
    Implements IDisposable

    ''' <summary>Each test leaves the shared window on the submersible start page, as it begins.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Inicio(False)
    End Sub

    ''' <summary>True when a pixel within 1 px across and 3 px up or down is close to the colour.</summary>
    Private Shared Function Perto(Img As Image, X As Double, Y As Double, Cor As Color) As Boolean
        Dim B As Bitmap = CType(Img, Bitmap)
        For dx As Integer = -1 To 1
            For dy As Integer = -3 To 3
                Dim P As Color = B.GetPixel(CInt(X) + dx, CInt(Y) + dy)
                If Math.Abs(CInt(P.R) - Cor.R) + Math.Abs(CInt(P.G) - Cor.G) + Math.Abs(CInt(P.B) - Cor.B) < 90 Then Return True
            Next
        Next
        Return False
    End Function

    Private Shared Function Inicio(Vertical As Boolean) As frmBombas
        Dim f As frmBombas = Main
        Run(f, "btnVoltar_Click", f, EventArgs.Empty)
        Run(f, If(Vertical, "lblBVert_Click", "lblBSub_Click"), f, EventArgs.Empty)
        Return f
    End Function

    Private Shared Sub Pesquisa(f As frmBombas, M3h As String, Altura As String)
        Contador(f, 0) ' a click after a 5 s hold is ignored until the next press
        f.txtmh.Focus() : f.txtmh.Text = M3h : f.txtAltura.Text = Altura
        f.btnPesquisa.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Sets btnPesquisa's hold counter (b), as a press does.</summary>
    Private Shared Sub Contador(f As frmBombas, Valor As Integer)
        GetType(frmBombas).GetField("b", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, Valor)
    End Sub

    <Fact>
    Public Sub OverviewShowsTheFamiliesOfEachMode()
        Dim f As frmBombas = Inicio(False)
        Dim Fundo As Integer = f.Panel2.BackColor.ToArgb
        Assert.NotEqual(Fundo, CType(f.Panel2.BackgroundImage, Bitmap).GetPixel(80, 400).ToArgb) ' BF1.5S, 0.3 m³/h at 140 m
        Assert.Equal(Fundo, CType(f.Panel2.BackgroundImage, Bitmap).GetPixel(80, 100).ToArgb)    ' 571 m: no family
        f = Inicio(True)
        Assert.NotEqual(Fundo, CType(f.Panel2.BackgroundImage, Bitmap).GetPixel(600, 480).ToArgb) ' BF14V, 12.5 m³/h at 16 m
        Assert.Equal(Fundo, CType(f.Panel2.BackgroundImage, Bitmap).GetPixel(600, 300).ToArgb)
        Assert.Equal(Color.LightGray.ToArgb, CType(f.Panel2.BackgroundImage, Bitmap).GetPixel(155, 60).ToArgb) ' 2000 l/h: 70 + 0.0425 * 2000
    End Sub

    <Fact>
    Public Sub SearchMarkerStandsOnTheOverviewFlowAxis()
        Dim f As frmBombas = Inicio(False)
        Pesquisa(f, "3", "40")
        Assert.Equal("BF5.5S9", f.txtOp1.Text)
        Assert.Equal(175, f.lblAltura.Left) ' 3 m³/h on BotãoPesquisar's scale
        Assert.Equal(Color.LightGray.ToArgb, CType(f.Panel2.BackgroundImage, Bitmap).GetPixel(f.lblAltura.Left, 60).ToArgb)
    End Sub

    <Fact>
    Public Sub FamilyShowsItsGridInsetAndModels()
        Dim f As frmBombas = Inicio(False)
        Run(f, "lbl3_Click", f, EventArgs.Empty)
        Assert.True(f.Pic1.Visible)
        Assert.Equal("BF4S6", f.lbl1.Text)
        Assert.Equal("BF4S68", f.lbl10.Text)
        Assert.True(f.PictureBox1.Visible)
        Assert.False(f.picBombVert.Visible)
        Assert.Equal(f.Panel1.ClientSize, f.Panel1.BackgroundImage.Size)
        Assert.True(CType(f.Pic1.Image, Bitmap).GetPixel(200, 420).R < 215) ' operating area, 2.7 m³/h at 29 m
        Assert.True(CType(f.Pic1.Image, Bitmap).GetPixel(20, 420).R > 225)  ' left of it
        Assert.True(Perto(f.Pic2.Image, 57.5, 73.6, Color.Yellow))          ' head per stage (PontosAltura1Andar)
    End Sub

    <Fact>
    Public Sub VerticalInsetHoldsItsLowerBand()
        Dim f As frmBombas = Inicio(True)
        Run(f, "lbl2_Click", f, EventArgs.Empty)
        Assert.Equal("BF9V4", f.lbl1.Text)
        Assert.True(f.picBombVert.Visible)
        Assert.False(f.PictureBox1.Visible)
        Assert.True(Perto(f.Pic2.Image, 92.8, 175.9, Color.Cyan)) ' NPSH, below Pic2's designed 172 px
    End Sub

    <Fact>
    Public Sub ModelCurvePassesThroughItsOwnData()
        Dim f As frmBombas = Inicio(False)
        Run(f, "lbl3_Click", f, EventArgs.Empty)
        Run(f, "lbl3_Click", f, EventArgs.Empty)
        Assert.Equal("BF4S12", f.Label4.Text)
        Assert.NotEqual("", f.lblQmaxAlt.Text)
        ' BF4S12 gives 58.23 m at 2000 l/h (BF4SCaudAlt); Qmax 4, Hmax 420.
        Assert.True(Perto(f.Pic1.Image, 2 * 300 / 4, 451 - 58.23 * 451 / 420, Color.Red))
        Assert.False(Perto(f.Pic1.Image, 2 * 300 / 4, 451 - 80 * 451 / 420, Color.Red))
    End Sub

    ''' <summary>A data sheet gives its model's heads at the family's end flows (BF1.5S: 200 and 1500 l/h; BF21S: 10000 and 21000 l/h).</summary>
    <Theory>
    <InlineData("lbl1_Click", "lbl10_Click", "BF1.5S68", " 327.5 m", " 140.6 m")>
    <InlineData("lbl8_Click", "lbl4_Click", "BF21S6", " 48.1 m", " 18.6 m")>
    <InlineData("lbl8_Click", "lbl12_Click", "BF21S22", " 183.4 m", " 73.1 m")>
    Public Sub DataSheetGivesTheModelsHeadsAtTheFamilysEndFlows(Familia As String, Modelo As String, Nome As String, Hmax As String, Hmin As String)
        Dim f As frmBombas = Inicio(False)
        Run(f, Familia, f, EventArgs.Empty)
        Run(f, Modelo, f, EventArgs.Empty)
        Assert.Equal(Nome, f.Label4.Text)
        Assert.EndsWith(Hmax, f.lblQminAlt.Text)
        Assert.EndsWith(Hmin, f.lblQmaxAlt.Text)
    End Sub

    <Fact>
    Public Sub SearchOptionShowsTheDutyPoint()
        Dim f As frmBombas = Inicio(False)
        Pesquisa(f, "3", "40")
        Run(f, "txtOp1_MouseClick", f, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("BF5.5S9", f.Label4.Text)
        Assert.Equal(45D, AltEncontrada)
        ' BF5.5S: Qmax 5.5, Hmax 480.
        Assert.True(Perto(f.Pic1.Image, 3 * 300 / 5.5, 451 - 45 * 451 / 480, Color.DarkRed))
    End Sub

    <Fact>
    Public Sub HoveringReadsTheChartScale()
        Dim f As frmBombas = Inicio(False)
        Run(f, "lbl3_Click", f, EventArgs.Empty)
        Run(f, "Pic1_MouseMove", f.Pic1, New MouseEventArgs(MouseButtons.None, 0, 150, 225, 0))
        Assert.Equal(" 210,0 m", f.lblAlt.Text)
        Assert.Equal(" 2,0 m³/h", f.lblm3h.Text)
        Assert.Equal(" 33,3 L/min", f.lblLm.Text)
        Assert.Equal(" 0,56 L/seg", f.lblLs.Text)
        Assert.True(CType(f.Pic1.Image, Bitmap).GetPixel(150, 10).R < 215) ' the 2 m³/h grid line
    End Sub

    <Fact>
    Public Sub AdvancedSearchDrawsBothCurvesOnAScaleThatFitsThem()
        Dim f As frmBombas = Inicio(False)
        f.txtmh.Focus() : f.txtmh.Text = "2,5" : f.txtAltura.Text = "480"
        ' What Timer2_Tick does after 5 s of holding btnPesquisa (the hold gate stays closed here).
        Caudal = True
        Contador(f, 9)
        Run(f, "Timer2_Tick", f, EventArgs.Empty)
        Assert.Equal("BF4S164", f.Label4.Text)
        Assert.Equal(0D, Hmax Mod (EspH * 10)) ' round axis numbers
        Dim Y As Double = 451 - 480 * 451 / Hmax ' the requested point
        Assert.InRange(Y, 0, 451)
        Assert.True(Perto(f.Pic1.Image, 2.5 * 300 / Qmax, Y, Color.DarkRed))
        I = 1 : PontosCurvasPequenasAvançadas() ' NTurbMax at zero flow: the highest head drawn
        Assert.InRange(CDbl(dt.Rows(0)("Hpont")), 0, 451)
        For Each Curva In {(1, Color.SteelBlue), (2, Color.Red)} ' NTurbMax, NTurb
            I = Curva.Item1
            PontosCurvasGrandesAvançadas()
            Assert.InRange(CDbl(dt.Rows(0)("Hpont")), 0, 451)
            Dim P As DataRow = dt.Rows(dt.Rows.Count - 2)
            Assert.True(Perto(f.Pic1.Image, CDbl(P("Qpont")), CDbl(P("Hpont")), Curva.Item2))
        Next
        ' The mouse readout over the red curve gives that curve's head.
        Dim R As DataRow = dt.Rows(1)
        Run(f, "Pic1_MouseMove", f.Pic1, New MouseEventArgs(MouseButtons.None, 0, CInt(R("Qpont")), CInt(R("Hpont")), 0))
        Dim Altura As Double = (451 - CDbl(R("Hpont"))) * Hmax / 451
        Assert.InRange(Val(f.lblAlt.Text.Replace(",", ".")), Altura - 5, Altura + 5)
    End Sub

End Class
