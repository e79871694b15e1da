''' <summary>
''' Checks the program at launch: started as a separate process, it exits with code 0 and no
''' exception text on its error output, and in process the main form opens with Portuguese captions.
''' </summary>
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
    Public Sub StartsBehindTheCheckInPortuguese()
        Dim f As frmBombas = Main
        Assert.True(f.Visible)
        Assert.Equal("Sair", f.Label30.Text)
    End Sub

End Class
