Public Class StartTests

    <Fact>
    Public Sub ProgramEndsOnTheExpiryDateWithoutAnError()
        Dim p As Process = RunProgram()
        Dim errors As String = p.StandardError.ReadToEnd()
        Assert.True(p.HasExited)
        Assert.Equal(0, p.ExitCode)
        Assert.DoesNotContain("Exception", errors)
    End Sub

    <Fact>
    Public Sub StartsBehindTheCheckWithTheSubmersibleFamilies()
        Dim f As frmBombas = Main
        Assert.True(f.Visible)
        Assert.Equal("BF1.5S", f.lbl1.Text)
    End Sub

End Class
