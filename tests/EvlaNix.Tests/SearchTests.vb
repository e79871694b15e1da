Imports System.Reflection

''' <summary>
''' The search, Back, the languages and Exit, driven through the form's own
''' controls and handlers, and the rules the search rests on: Calcular's fit, the ordering into Opção 1-3
''' and the family range checks.
''' </summary>
Public Class SearchTests

    ''' <summary>Back to the start page in the given mode, as a user would leave any earlier page.</summary>
    Private Shared Function Start(Optional vertical As Boolean = False) As frmBombas
        Dim f As frmBombas = Main
        Run(f, "Voltar")
        If vertical Then Run(f, "lblBVert_Click", f.lblBVert, EventArgs.Empty) Else Run(f, "lblBSub_Click", f.lblBSub, EventArgs.Empty)
        Return f
    End Function

    ''' <summary>Types into a box as a user does: it gets the focus, then the text.</summary>
    Private Shared Sub Enter(box As TextBox, text As String)
        box.Focus()
        Application.DoEvents()
        box.Text = text
    End Sub

    Private Shared Function Search(f As frmBombas, head As String, flow As String, Optional outlet As String = "") As String
        f.txtAltura.Text = head
        f.txtSaida.Text = outlet
        Enter(f.txtmh, flow)
        Return Answer(AddressOf f.btnPesquisa.PerformClick)
    End Function

    <Fact>
    Public Sub SearchGivesThreeOptionsWithHeadsAndTheFlowInFourUnits()
        Dim f As frmBombas = Start()
        Assert.Null(Search(f, "40", "3"))
        For Each box In {f.txtOp1, f.txtOp2, f.txtOp3}
            Assert.StartsWith("BF", box.Text)
        Next
        For Each box In {f.txtAlt1, f.txtAlt2, f.txtAlt3}
            Assert.InRange(CDbl(box.Text.Replace(" m ", "")), 40 * 0.97, 60)
        Next
        Assert.Equal({"3", "3000", "50", "0,83"}, {f.TextBox6.Text, f.TextBox7.Text, f.TextBox8.Text, f.TextBox9.Text})
        Assert.True(f.lblPonto.Visible)
    End Sub

    <Theory>
    <InlineData("25", "100", True)>
    <InlineData("35", "60", True)>
    <InlineData("36", "60", False)>
    Public Sub TheBF35SFamilyIsSearchedUpToItsRangeEnd(flow As String, head As String, expected As Boolean)
        Dim f As frmBombas = Start()
        Assert.Null(Search(f, head, flow))
        Dim options As String() = {f.txtOp1.Text, f.txtOp2.Text, f.txtOp3.Text}
        Assert.Equal(expected, options.Any(Function(o) o.StartsWith("BF35S")))
    End Sub

    <Fact>
    Public Sub VerticalSearchTakesSuctionAndOutletPressure()
        Dim f As frmBombas = Start(vertical:=True)
        Assert.Null(Search(f, "2", "3", "60"))
        Assert.Matches("^BF(6|9|14)V\d+$", f.txtOp1.Text)
        ' The target head is 60 - 2 * 10 = 40 m; the option shows it with the 20 m of suction added.
        Assert.InRange(CDbl(f.txtAlt1.Text.Replace(" m ", "")), 20 + 40 * 0.97, 80)
        Assert.Equal("3000", f.TextBox7.Text)
        Assert.True(f.lblPonto1.Visible)
    End Sub

    <Fact>
    Public Sub EmptyHeadGivesMsg16AndNoSearch()
        Dim f As frmBombas = Start()
        Assert.Null(Search(f, "40", "3"))
        Dim before As String = f.txtOp1.Text
        Assert.Equal(Msg16, Search(f, "", "5"))
        Assert.Equal(before, f.txtOp1.Text)
        Assert.Equal("3000", CStr(Caud))
    End Sub

    ''' <summary>The range checks of BotãoPesquisar, BotãoPesquisarSubm and BotãoPesquisarVert.</summary>
    <Theory>
    <InlineData(False, "40", "130", "", "Msg04")>
    <InlineData(False, "1000", "3", "", "Msg03")>
    <InlineData(True, "0", "15", "60", "Msg04")>
    <InlineData(True, "0", "3", "300", "Msg01")>
    <InlineData(True, "7", "3", "60", "Msg05")>
    Public Sub FlowOrHeadPastTheRangeGivesItsAnswer(vertical As Boolean, head As String, flow As String, outlet As String, expected As String)
        Dim f As frmBombas = Start(vertical)
        Dim text As String = Search(f, head, flow, outlet)
        Assert.StartsWith(CStr(GetType(frmBombas).Assembly.GetType("EvlaNix.Module_Idiomas").GetField(expected).GetValue(Nothing)), text)
        Assert.Equal("", f.txtOp1.Text)
    End Sub

    <Theory>
    <InlineData("txtmh", "3,6")>
    <InlineData("txtLitHora", "3600")>
    <InlineData("txtlmin", "60")>
    <InlineData("txtlseg", "1")>
    Public Sub FlowInAnyUnitFillsTheOtherThree(box As String, text As String)
        Dim f As frmBombas = Start()
        Enter(DirectCast(Field(f, "_" & box), TextBox), text)
        Assert.Equal({"3,6", "3600", "60", "1"}, {f.txtmh.Text, f.txtLitHora.Text, f.txtlmin.Text, f.txtlseg.Text})
    End Sub

    <Fact>
    Public Sub LetterInAFlowBoxGivesMsg06AndIsCut()
        Dim f As frmBombas = Start()
        Enter(f.txtlmin, "6")
        Assert.Equal(Msg06, Answer(Sub() f.txtlmin.Text = "6x"))
        Assert.Equal("6", f.txtlmin.Text)
        Assert.Equal("360", f.txtLitHora.Text)
    End Sub

    ''' <summary>
    ''' Holding btnPesquisa arms Timer2 only behind lblTapaIdiomas (the build's gate); its tenth tick runs the
    ''' standard search and, when that finds nothing, the advanced one.
    ''' </summary>
    Private Shared Function AdvancedSearch(head As String, flow As String) As frmBombas
        Dim f As frmBombas = Start()
        f.txtAltura.Text = head
        Enter(f.txtmh, flow)
        Dim b As FieldInfo = GetType(frmBombas).GetField("b", BindingFlags.Instance Or BindingFlags.NonPublic)
        b.SetValue(f, 9)
        Assert.Null(Answer(Sub() Run(f, "Timer2_Tick", f.Timer2, EventArgs.Empty)))
        b.SetValue(f, 0) ' as the next press's MouseDown does; btnPesquisa_Click ignores clicks while it stays 10
        Return f
    End Function

    <Fact>
    Public Sub AdvancedSearchShowsAPumpWithItsStageCountAndData()
        Dim f As frmBombas = AdvancedSearch("500", "20")
        Assert.Equal("", f.txtOp1.Text)
        Assert.Matches("^BF(20|21|35)S\d+$", f.Label4.Text)
        Assert.True(Te > 41, f.Label4.Text & " " & f.lblHpKw.Text & " " & f.lblQminAlt.Text & " " & f.lblHGrup.Text)
        Assert.Matches("^\d+(,\d+)? hp  \d+(,\d+)? kw$", f.lblHpKw.Text)
        Assert.EndsWith(" m", f.lblQminAlt.Text)
        Assert.EndsWith(" mm", f.lblHGrup.Text)
        Assert.True(f.Pic1.Visible)
        Assert.True(f.btnPesqAvanç.Visible)
    End Sub

    <Fact>
    Public Sub BackReturnsToTheFamilyList()
        Dim f As frmBombas = AdvancedSearch("500", "20")
        f.btnVoltar.PerformClick()
        Application.DoEvents()
        Assert.False(f.Pic1.Visible)
        Assert.False(f.btnPesqAvanç.Visible)
        Assert.True(f.Panel2.Visible)
        Assert.Same(f.Panel2, f.GroupBox1.Parent)
        Assert.Equal("BF35S", f.lbl9.Text)
        Assert.Equal(S28, f.Text)
        Assert.True(f.picUK.Visible)
    End Sub

    <Theory>
    <InlineData("picES", "Selvedor <Bombas Submersibles>", "Altura de grupo (H)")>
    <InlineData("picFR", "Selvedor <Pompes Immergées>", "Hauteur du groupe")>
    <InlineData("picUK", "Selvedor <Submersible Pumps>", "Group height (H)")>
    <InlineData("picPT", "Selvedor <Bombas Submersíveis>", "Altura do grupo (H)")>
    Public Sub EachFlagChangesTheCaptions(flag As String, title As String, head As String)
        Dim f As frmBombas = Start()
        Try
            Run(f, If(flag = "picPT", "picPt_Click", flag & "_Click"), Field(f, "_" & flag), EventArgs.Empty)
            Assert.Equal(title, f.Text)
            Assert.Equal(head, f.Label10.Text)
        Finally
            Run(f, "picPt_Click", f.picPT, EventArgs.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Label30 runs End, which ends the whole process, so it runs in a child: this test assembly is built as an
    ''' exe whose entry point (ExitChild.Main) starts the form behind the check and clicks Label30.
    ''' </summary>
    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EvlaNix.Tests.exe")
        Dim info As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        info.EnvironmentVariables("LANG") = "pt_PT.UTF-8"
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim p As Process = Process.Start(info)
        Dim output As String = p.StandardOutput.ReadToEnd()
        Dim errors As String = p.StandardError.ReadToEnd()
        Assert.True(p.WaitForExit(60000))
        Assert.True(output = "Sair" & Environment.NewLine, output & errors)
        Assert.Equal(0, p.ExitCode)
    End Sub

    ' ---- the rules the search rests on ----

    ''' <summary>Calcular on the segment (100 l/h, 50 m) - (200 l/h, 40 m).</summary>
    <Theory>
    <InlineData(150, 45, True, 45)>
    <InlineData(150, 46, True, 45)>
    <InlineData(150, 47, False, 45)>
    <InlineData(200, 40, True, 40)>
    <InlineData(100, 45, False, 0)>
    <InlineData(150, 39, False, 0)>
    Public Sub CalcularTakesAPumpUpTo3PercentShortWithinTheSegment(flow As Integer, head As Integer, expected As Boolean, found As Integer)
        MelhorBombaOpção1 = "" : MelhorBombaOpção2 = "" : MelhorBombaOpção3 = ""
        AltEncontrada = 0 : EncBomb = False
        Caud = flow : Alt = head : BombaTipo = "BF4S10"
        X1 = 100 : Y1 = 50 : X = 200 : Y = 40
        Calcular()
        Assert.Equal(expected, EncBomb)
        Assert.Equal(If(expected, "BF4S10", ""), MelhorBombaOpção1)
        Assert.Equal(CDec(found), AltEncontrada)
        Assert.Equal(200D, X1)
    End Sub

    <Fact>
    Public Sub CalcularFillsThreeSlotsInTurnAndDropsAFourth()
        MelhorBombaOpção1 = "" : MelhorBombaOpção2 = "" : MelhorBombaOpção3 = ""
        Caud = 150 : Alt = 45
        For Each pump In {"A", "B", "C", "D"}
            BombaTipo = pump : X1 = 100 : Y1 = 50 : X = 200 : Y = 40
            Calcular()
        Next
        Assert.Equal({"A", "B", "C"}, {MelhorBombaOpção1, MelhorBombaOpção2, MelhorBombaOpção3})
    End Sub

    ''' <summary>
    ''' At 3000 l/h BF4S, BF5.5S and BF10S are all on their curves and go by efficiency; at 1200 l/h only BF4S
    ''' is (BF5.5S starts at 1500, BF10S at 2000), so it comes first whatever the efficiencies. Two models of
    ''' one family have the same efficiency, and keep their order.
    ''' </summary>
    <Theory>
    <InlineData(3000, "BF10S6", "BF5.5S8", "BF4S10", "BF5.5S8", "BF4S10", "BF10S6")>
    <InlineData(1200, "BF4S10", "BF10S6", "BF5.5S8", "BF4S10", "BF5.5S8", "BF10S6")>
    <InlineData(1200, "BF10S6", "BF5.5S8", "BF4S10", "BF4S10", "BF5.5S8", "BF10S6")>
    <InlineData(1200, "BF5.5S8", "BF4S10", "", "BF4S10", "BF5.5S8", "")>
    <InlineData(3000, "BF4S12", "BF4S10", "BF10S6", "BF4S12", "BF4S10", "BF10S6")>
    Public Sub OptionsAreOrderedInCurveFirstThenByEfficiency(flow As Integer, found1 As String, found2 As String, found3 As String, first As String, second As String, third As String)
        Dim f As frmBombas = Start()
        Dim heads As New Dictionary(Of String, Decimal) From {{"BF4S10", 41}, {"BF5.5S8", 42}, {"BF10S6", 43}, {"BF4S12", 44}, {"", 0}}
        Caud = flow
        MelhorBombaOpção1 = found1 : MelhorBombaOpção2 = found2 : MelhorBombaOpção3 = found3
        MelhorAlturaOpção1 = heads(found1) : MelhorAlturaOpção2 = heads(found2) : MelhorAlturaOpção3 = heads(found3)
        f.AtribuirOrdem()
        Assert.Equal({first, second, third}, {MelhorBombaOpçãoReal1, MelhorBombaOpçãoReal2, MelhorBombaOpçãoReal3})
        Assert.Equal({heads(first), heads(second), heads(third)}, {MelhorAlturaOpçãoReal1, MelhorAlturaOpçãoReal2, MelhorAlturaOpçãoReal3})
    End Sub

    ''' <summary>
    ''' A family's walk takes the first model whose curve, on the segment that ends at the flow, passes just under
    ''' the head: one point of each curve that its neighbours, its sister models and the data sheets place.
    ''' </summary>
    <Theory>
    <InlineData("BF21SCaudAlt", 1000, "45.8", "BF21S5")>
    <InlineData("BF60SCaudAlt", 15000, "217", "BF60S18")>
    <InlineData("BF80SCaudAlt", 27500, "220.5", "BF80S17")>
    <InlineData("BF120SCaudAlt", 85000, "80.1", "BF120S6")>
    <InlineData("BF14VCaudAlt", 8000, "32", "BF14V4")>
    <InlineData("BF9VCaudAlt", 500, "96.5", "BF9V10")>
    <InlineData("BF5_5SCaudAlt", 3500, "22.9", "BF5.5S5")>
    <InlineData("BF20SCaudAlt", 12000, "63.5", "BF20S14")>
    <InlineData("BF120SCaudAlt", 35000, "203.6", "BF120S12")>
    <InlineData("BF120SCaudAlt", 40000, "198.3", "BF120S12")>
    <InlineData("BF120SCaudAlt", 112500, "130.7", "BF120S13")>
    <InlineData("BF120SCaudAlt", 115000, "124.3", "BF120S13")>
    <InlineData("BF120SCaudAlt", 117500, "117.9", "BF120S13")>
    <InlineData("BF120SCaudAlt", 120000, "111.4", "BF120S13")>
    <InlineData("BF120SCaudAlt", 5000, "317", "BF120S16")>
    <InlineData("BF120SCaudAlt", 102500, "128.4", "BF120S11")>
    <InlineData("BF120SCaudAlt", 90000, "70.6", "BF120S6*")>
    <InlineData("BF120SCaudAlt", 110000, "52.5", "BF120S6*")>
    Public Sub EachWalkTakesTheModelWhoseCurvePassesThePoint(walk As String, flow As Integer, head As String, model As String)
        MelhorBombaOpção1 = "" : MelhorBombaOpção2 = "" : MelhorBombaOpção3 = ""
        EncBomb = False : Caud = flow : Alt = CDec(Val(head))
        GetType(ModuloBombas).GetMethod(walk, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)
        Assert.Equal(model, MelhorBombaOpção1)
    End Sub

    ''' <summary>At 2000 l/h each option gets its family's efficiency there: BF10S 33.2, BF5.5S 37.8, BF4S 42.9 %.</summary>
    <Fact>
    Public Sub EachOptionGetsItsFamilysEfficiencyAtTheFlow()
        Dim f As frmBombas = Start()
        Caud = 2000
        MelhorBombaOpção1 = "BF10S6" : MelhorBombaOpção2 = "BF5.5S8" : MelhorBombaOpção3 = "BF4S10"
        f.AtribuirOrdem()
        Assert.Equal({33.2D, 37.8D, 42.9D}, {Ef1, Ef2, Ef3})
    End Sub

End Class

''' <summary>Entry point of the test assembly for ExitEndsTheProgram: prints Label30's caption, then clicks it.</summary>
Public Class ExitChild
    Public Shared Function Main() As Integer
        Dim f As frmBombas = App.Main
        Console.WriteLine(f.Label30.Text)
        Run(f, "Label30_MouseClick", f.Label30, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Return 1
    End Function
End Class
