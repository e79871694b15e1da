Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's own main window, the frmBombas default instance, behind the expiry check:
''' Form1_Load is taken off Load, and what it does after VerifData runs here instead.
''' </summary>
Public Module App

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Public ReadOnly Property Main As frmBombas
        Get
            Dim f As frmBombas = Global.EvlaNix.My.MyProject.Forms.frmBombas
            If Not Started Then
                Dim load As MethodInfo = GetType(frmBombas).GetMethod("Form1_Load", Flags)
                RemoveHandler f.Load, DirectCast([Delegate].CreateDelegate(GetType(EventHandler), f, load), EventHandler)
                f.lblTapaIdiomas.Visible = False
                f.lblTapaIdiomas.Left = 741
                f.lblTapaIdiomas.Text = ""
                f.lblBorda.Text = ""
                f.lblBorda.Left = 758
                Pt()
                Run(f, "LoadMe")
                GetType(frmBombas).GetField("FinalArranque", Flags).SetValue(f, True)
                f.Show()
                Started = True
            End If
            Application.DoEvents()
            Return f
        End Get
    End Property

    Private Started As Boolean

    ''' <summary>Calls a private member of a form, such as a handler or LoadMe.</summary>
    Public Function Run(target As Object, name As String, ParamArray args() As Object) As Object
        Dim result As Object = target.GetType().GetMethod(name, Flags).Invoke(target, args)
        Application.DoEvents()
        Return result
    End Function

    ''' <summary>Reads a private field of a form.</summary>
    Public Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, Flags).GetValue(target)
    End Function

    ''' <summary>
    ''' Runs a step that may show MsgBoxes, answers each with the given button and returns the first
    ''' one's text (Nothing when none showed). Mono's MsgBox is a MessageBoxForm among the open forms.
    ''' </summary>
    Public Function Answer(stepToRun As Action, Optional button As DialogResult = DialogResult.OK) As String
        Dim text As String = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms
                                   If box.GetType().Name = "MessageBoxForm" Then
                                       If text Is Nothing Then text = CStr(box.GetType().GetField("msgbox_text", Flags).GetValue(box))
                                       box.DialogResult = button
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        stepToRun()
        t.Dispose()
        Return text
    End Function

    ''' <summary>Starts the program's exe under Mono, as the README does, and waits for it to end.</summary>
    Public Function RunProgram(Optional arguments As String = "") As Process
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EvlaNix.exe")
        Dim info As New ProcessStartInfo("mono", """" & exe & """ " & arguments)
        info.UseShellExecute = False
        info.RedirectStandardError = True
        info.RedirectStandardOutput = True
        info.EnvironmentVariables("LANG") = "pt_PT.UTF-8"
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim p As Process = Process.Start(info)
        p.WaitForExit(60000)
        Return p
    End Function

End Module
