Imports System.Reflection

''' <summary>
''' The utilities form, reached from the main window's Label29: cable section and pipe friction loss.
''' </summary>
Public Class UtilTests
    Implements IDisposable

    ''' <summary>Each test goes back to the main window (Label28), so that the next one starts there.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' All tests share one main form and one utilities form, so each ends by returning to the
        ' main window before the next starts.
        Click(Main.Label28)
    End Sub

    Private ReadOnly Property Util As frmUtil
        Get
            ' My.Forms gives the default instance, so every helper and test works on the one
            ' utilities form and sees what earlier steps left in it.
            Return Global.EvlaNix.My.MyProject.Forms.frmUtil
        End Get
    End Property

    ''' <summary>A user's click: MouseDown, Click and MouseClick, raised through the control's own routines.</summary>
    Private Shared Sub Click(c As Control)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)
        ' These routines are protected, so reflection reaches them; raising all three runs
        ' handlers tied to MouseDown or MouseClick, which PerformClick alone would not.
        For Each name As String In {"OnMouseDown", "OnClick", "OnMouseClick"}
            GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {If(name = "OnClick", EventArgs.Empty, e)})
        Next
        ' Lets pending window messages run, such as the form showing or panels hiding, before
        ' anything is read.
        Application.DoEvents()
    End Sub

    ''' <summary>Opens the utilities and sets start type, cable size and motor.</summary>
    Private Function Cable(start As CheckBox, size As RadioButton, motor As String) As frmUtil
        Click(Main.Label29)
        Dim u As frmUtil = Util
        ' The start type goes first because it decides which cable sizes are enabled: for example,
        ' chkT400 disables opt4 and chk220 disables opt6.
        Click(start)
        ' A disabled size is skipped and the form keeps its current size.
        If size.Enabled Then size.PerformClick()
        ' The string must match a list item exactly, spacing included; Nothing leaves no motor
        ' chosen.
        u.cmbMotor.SelectedItem = motor
        Return u
    End Function

    Private Sub ByLength(u As frmUtil, metres As String)
        Click(u.chkMet)
        u.txtMet.Text = metres
        u.btnCalcCab.PerformClick()
    End Sub

    Private Sub BySection(u As frmUtil, section As String)
        Click(u.chkSec)
        u.cmbSecção.SelectedItem = section
        u.btnCalcCab.PerformClick()
    End Sub

    ''' <summary>Opens the utilities, picks material, listed diameter, flow in m³/h and length, and calculates.</summary>
    Private Function Pipe(material As Integer, flow As String, Optional length As String = "100", Optional diameter As Integer = 5) As frmUtil
        Click(Main.Label29)
        Dim u As frmUtil = Util
        ' Typed-diameter mode is switched back to the list so that the diameter index below
        ' applies.
        If u.chkDigit.Checked Then Click(u.chkSelect)
        u.cmbMatTub.SelectedIndex = material
        u.cmbDiam.SelectedIndex = diameter
        ' The box gets the focus before the text, as it would from a user's typing.
        u.txtQmh.Focus()
        Application.DoEvents()
        u.txtQmh.Text = flow
        u.txtComp.Text = length
        u.btnCalcTub.PerformClick()
        Return u
    End Function

    <Fact>
    Public Sub CableSectionForALengthAndRunsForASection()
        Dim u As frmUtil = Cable(Util.chkD400, Util.opt6, "10.0hp    7.5kw")
        Assert.True(u.Visible)
        Assert.Same(Main, u.MdiParent)
        Assert.False(Main.PanelMain.Visible)

        ' By hand, 4 % of 400 V: 1600 / (16 A × 173 × (0,86 × 0,02 / 4 + 0,51 × 0,000078)) = 133,2 m.
        ByLength(u, "100")
        ' The hand figure of 133,2 m shows as 133 m; Label14 gives the motor's current and power
        ' factor.
        Assert.Equal({"  4 mm²", "  133 m", "  0 m", "16 A      Cos φ 0,86"}, {u.lblSecção.Text, u.lblExtMax.Text, u.lblExtMin.Text, u.Label14.Text})
        BySection(u, "10")
        Assert.Equal({"  10 mm²", "  328 m", "  199 m"}, {u.lblSecção.Text, u.lblExtMax.Text, u.lblExtMin.Text})

        ' Label28 hides the utilities and shows the main panel again.
        Click(Main.Label28)
        Assert.False(u.Visible)
        Assert.True(Main.PanelMain.Visible)
    End Sub

    <Fact>
    Public Sub PipeLossIsTheSameInPortugueseAndEnglish()
        ' By hand (Colebrook, with the head loss per metre in its viscosity term), galvanised 53 mm at 10 m³/h:
        ' V = 1,26 m/s, 5,79 m per 100 m.
        Dim expected As String() = {"5,79", "20,29", "9,18", "35,43"}
        ' The Finally restores Portuguese so that later tests find the captions they expect.
        Try
            For Each flag As PictureBox In {Main.picPT, Main.picUK}
                Click(flag)
                Dim results As New List(Of String)
                For Each material As Integer In {1, 2}
                    For Each flow As String In {"10", "20"}
                        results.Add(Pipe(material, flow).lblResult.Text)
                    Next
                Next
                ' The order is material 1 at 10 and 20 m³/h, then material 2; the numbers match in
                ' both languages and only the S63 unit text changes.
                Assert.Equal(expected.Select(Function(n) " " & n & " " & S63), results)
                ' Read after the last run at 20 m³/h: 20 / 3600 = 0,005556 m³/s over π × 0,053² /
                ' 4 = 0,002206 m² gives 2,518 m/s, the same 53 mm bore as the 1,26 m/s at 10 m³/h.
                Assert.Equal(" 2,518 m/seg", Util.lblVelc.Text)
            Next
        Finally
            Click(Main.picPT)
        End Try
    End Sub

    <Fact>
    Public Sub CableMissingChoiceGivesItsAnswer()
        Dim u As frmUtil = Cable(Util.chkD400, Util.opt6, "10.0hp    7.5kw")
        ' A missing length gives its message and leaves no section shown.
        Assert.Equal(Msg09, Answer(Sub() ByLength(u, "")))
        Assert.Equal("", u.lblSecção.Text)
        Assert.Equal(Msg10, Answer(Sub() BySection(u, Nothing)))
        u = Cable(Util.chkD400, Util.opt6, Nothing)
        ' The length is given, so the missing motor is what raises Msg08.
        Assert.Equal(Msg08, Answer(Sub() ByLength(u, "100")))
    End Sub

    <Fact>
    Public Sub CableSectionAndRunLimitsGiveTheirMessages()
        Dim u As frmUtil = Cable(Util.chkD400, Util.opt8, "200hp    150kw")
        Assert.Equal(Msg11, Answer(Sub() ByLength(u, "500")))
        ' The computed section still shows even though the limit message is raised, and no run is
        ' given.
        Assert.StartsWith("  618,18", u.lblSecção.Text)
        Assert.Equal("", u.lblExtMax.Text)

        u = Cable(Util.chkD400, Util.opt6, "10.0hp    7.5kw")
        Assert.Equal(Msg12, Answer(Sub() BySection(u, "70")))
        ' Section 70 for a 10 hp motor raises Msg12, yet both runs are still filled in.
        Assert.Equal({"  2000 m", "  1507 m"}, {u.lblExtMax.Text, u.lblExtMin.Text})
    End Sub

    <Fact>
    Public Sub StartTypeAndCableSizeChooseMotorsSectionsAndRuns()
        Dim u As frmUtil = Cable(Util.chkT400, Util.opt6, "10.0hp    7.5kw")
        Assert.False(u.opt4.Enabled)
        ByLength(u, "100")
        Assert.Equal({"  4 mm²", "  230 m"}, {u.lblSecção.Text, u.lblExtMax.Text})

        u = Cable(Util.chk220, Util.opt4, "1.0hp    0.75kw")
        Assert.True(u.opt4.Checked)
        Assert.False(u.opt6.Enabled)
        ByLength(u, "50")
        Assert.Equal({"  1,5 mm²", "  61 m", "  0 m", "5,7 A      Cos φ 0,98"}, {u.lblSecção.Text, u.lblExtMax.Text, u.lblExtMin.Text, u.Label14.Text})

        u = Cable(Util.chkD400, Util.opt8, "150hp    110kw")
        ' With opt8, the motor and section lists begin at 40 hp and 35 mm².
        Assert.Equal("40.0hp  30.0kw", u.cmbMotor.Items(0))
        Assert.Equal("35", u.cmbSecção.Items(0))
        ByLength(u, "100")
        Assert.Equal({"  50 mm²", "  110 m", "  80 m"}, {u.lblSecção.Text, u.lblExtMax.Text, u.lblExtMin.Text})
    End Sub

    <Fact>
    Public Sub FlowBoxesFillEachOtherAndRejectLetters()
        Click(Main.Label29)
        Dim u As frmUtil = Util
        u.txtQlm.Focus()
        Application.DoEvents()
        u.txtQlm.Text = "600"
        ' 600 l/min is 36 m³/h and 10 l/s.
        Assert.Equal({"36,0", "10,000"}, {u.txtQmh.Text, u.txtQls.Text})
        u.txtQls.Focus()
        Application.DoEvents()
        u.txtQls.Text = "2,5"
        ' 2,5 l/s is 9 m³/h and 150 l/min.
        Assert.Equal({"9,000", "150,000"}, {u.txtQmh.Text, u.txtQlm.Text})
        u.txtQmh.Focus()
        Application.DoEvents()
        Assert.Equal(Msg06, Answer(Sub() u.txtQmh.Text = "36x"))
        ' The letter is cut back to "36", and the other boxes keep the values derived from 36
        ' m³/h.
        Assert.Equal({"36", "600,000", "10,000"}, {u.txtQmh.Text, u.txtQlm.Text, u.txtQls.Text})
    End Sub

    <Fact>
    Public Sub PipeDiameterTypedGivesTheListedLoss()
        Dim u As frmUtil = Pipe(1, "10")
        Click(u.chkDigit)
        Assert.False(u.cmbDiam.Visible)
        u.txtDiam.Text = "53.0"
        u.btnCalcTub.PerformClick()
        ' The typed 53 mm gives the same loss as list index 5 of material 1, so that index is the
        ' 53 mm bore.
        Assert.Equal(" 5,79 mca", u.lblResult.Text)
        Click(u.chkSelect)
    End Sub

    <Fact>
    Public Sub PipeMissingOrExcessiveGivesItsAnswer()
        Click(Main.Label29)
        Dim u As frmUtil = Util
        u.cmbMatTub.SelectedIndex = -1
        ' With no material chosen, opening the diameter list asks for one.
        Assert.Equal(Msg07, Answer(Sub() Run(u, "cmbDiam_Click", u.cmbDiam, EventArgs.Empty)))
        Assert.Equal(Msg13, Answer(Sub() Pipe(1, "10", "")))
        ' A diameter typed, then the list chosen and no diameter picked in it.
        Pipe(1, "10")
        Click(u.chkDigit)
        u.txtDiam.Text = "53.0"
        Click(u.chkSelect)
        u.cmbDiam.SelectedIndex = -1
        ' After switching back from typed mode, an empty list choice counts as no diameter and
        ' raises the same message as a missing length.
        Assert.Equal(Msg13, Answer(Sub() u.btnCalcTub.PerformClick()))
        Assert.Equal(Msg14, Answer(Sub() Pipe(0, "5", "100", 0)))
        ' The rejected case leaves both the loss and the velocity blank.
        Assert.Equal({"", ""}, {u.lblResult.Text, u.lblVelc.Text})
    End Sub

End Class
