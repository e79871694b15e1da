Imports System.Reflection

''' <summary>
''' Each test runs in a folder holding the database made from the shipped SQL, under the name that
''' CarregaBD checks (a file literally named so in the current folder); afterwards the database is
''' gone and the prices of the shipped Preços.bf are back in use.
''' </summary>
Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' On a system whose path separator is '/', this whole string, drive letter and backslashes
    ''' included, is one relative file name, so the database is created in the current folder.
    ''' </summary>
    Private Const BaseDados As String = "Z:\GesProd\Bdados\GesProdDados.mdb"

    ''' <summary>
    ''' Any database left from an earlier run is deleted first, so that .read builds the tables from
    ''' the SQL alone and does not add to the old ones.
    ''' </summary>
    Public Sub New()
        Dim f As frmBombas = Main
        If File.Exists(BaseDados) Then File.Delete(BaseDados)
        ' Sqlite3 asserts a zero exit code, so an SQL file that fails to load stops the test here.
        Sqlite3(BaseDados, ".read '" & GesProdSql & "'")
        ' The sources are reloaded in the same order UsePreçosBf uses, and the program now finds
        ' the database.
        CarregaBD()
        CarregaClientes()
    End Sub

    ''' <summary>
    ''' The form is closed by the button its state offers: tsbtnVoltar when the administration
    ''' toolbar shows, btnCancela while it still asks for the password.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Adm.Visible Then
            If Adm.ToolStrip1.Visible Then Adm.tsbtnVoltar.PerformClick() Else Adm.btnCancela.PerformClick()
        End If
        ' Under Mono, making an MDI child a top-level form again breaks the main window, so the
        ' next test gets a new password form.
        If Adm.MdiParent IsNot Nothing Then Adm.Dispose()
        ' Removing the database and reloading the shipped Preços.bf leaves the program in file
        ' mode for the tests that follow; RemovePreçosBf then deletes the copy, and the prices
        ' already read stay loaded.
        If File.Exists(BaseDados) Then File.Delete(BaseDados)
        UsePreçosBf()
        RemovePreçosBf()
    End Sub

    ''' <summary>
    ''' This is the My.Forms default instance, so a new form is created on the first access after
    ''' Dispose has disposed the old one.
    ''' </summary>
    Private ReadOnly Property Adm As frmPreços
        Get
            Return Global.EvlaNix.My.MyProject.Forms.frmPreços
        End Get
    End Property

    ''' <summary>A right-click on btnPreço (Control.MouseButtons reads Mono's X11 mouse state).</summary>
    Private Function RightClickPreço() As String
        ' Control.MouseButtons reads this static field, so the right button is set as held for the
        ' handler and reset in Finally, which keeps later tests from seeing a pressed button.
        Dim estado As FieldInfo = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("MouseState", BindingFlags.Static Or BindingFlags.NonPublic)
        estado.SetValue(Nothing, MouseButtons.Right)
        Try
            ' Answer returns the text of the message the action raises, and Nothing when none
            ' appears, as the Assert.Null calls on Aceita rely on.
            Return Answer(Sub() Run(Main, "btnPreço_MouseDown", Main.btnPreço, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
        Finally
            estado.SetValue(Nothing, MouseButtons.None)
        End Try
    End Function

    Private Function Aceita(password As String) As String
        Adm.txtPass.Text = password
        Return Answer(Sub() Adm.btnAceita.PerformClick())
    End Function

    Private Sub OpenAdministration()
        OpenPrices("BF4S", "BF4S25")
        RightClickPreço()
        ' In the freshly built database the password is "bombas".
        Assert.Null(Aceita("bombas"))
        Assert.True(Adm.ToolStrip1.Visible)
    End Sub

    <Fact>
    Public Sub PricesCustomersAndDiscountsComeFromTheDatabase()
        Dim f As frmBombas = Main
        OpenPrices("BF4S", "BF4S25")
        Assert.True(AcessaDados)
        Assert.Equal({"656,000 €", "1080,000 €", "1130,500 €"}, Preços())
        ' The database lists all five customers by name; this includes Agro Ribatejo, whose group
        ' discount is 0.
        Assert.Equal({"Preços tabela", "Agro Ribatejo", "Bombagem Lusa", "Furos do Sul SA", "Hidrocampo Lda", "Rega Minho Lda"}, f.ComboBox1.Items.Cast(Of String)().ToArray())
        f.ComboBox1.Text = f.ComboBox1.Items(1)
        Assert.Equal("5%", f.lblDescBomba.Text)
        Assert.Equal("0%", f.lblDescGrupo.Text)
        ' Worked: 656 × (1 − 0.05) = 623.2 for the pump; the group prices keep 0% and do not
        ' change.
        Assert.Equal({"623,200 €", "1080,000 €", "1130,500 €"}, Preços())
        ' The main form is shared between tests, so the table prices are restored.
        f.ComboBox1.Text = f.ComboBox1.Items(0)
    End Sub

    <Fact>
    Public Sub RightClickAsksThenAWrongPasswordIsRefusedAndTheRightOneOpens()
        OpenPrices("BF4S", "BF4S25")
        Assert.Equal("Obter permissão para alterar preços de bombas.", RightClickPreço())
        Assert.True(Adm.Visible)
        Assert.Equal("Password", Adm.Text)
        Assert.StartsWith("Password incorrecta.", Aceita("errada"))
        Assert.False(Adm.ToolStrip1.Visible)
        Assert.Null(Aceita("bombas"))
        Assert.True(Adm.ToolStrip1.Visible)
        ' After acceptance the form becomes an MDI child of Main, and Dispose handles that case.
        Assert.Same(Main, Adm.MdiParent)
    End Sub

    <Fact>
    Public Sub ANewPasswordIsStoredAndThenWorks()
        OpenPrices("BF4S", "BF4S25")
        RightClickPreço()
        ' After btnNova, the current password comes first, then the new one, then a repeat that
        ' must match it.
        Adm.btnNova.PerformClick()
        Assert.Null(Aceita("bombas"))
        Assert.Null(Aceita("nova1"))
        ' A repeat that differs, the old password included, is refused and asked for again.
        Assert.StartsWith("Password incorrecta.", Aceita("bombas"))
        Assert.False(Adm.ToolStrip1.Visible)
        Assert.StartsWith("Password modificada com sucesso.", Aceita("nova1"))
        Assert.False(Adm.Visible)
        RightClickPreço()
        Assert.StartsWith("Password incorrecta.", Aceita("bombas"))
        Assert.Null(Aceita("nova1"))
        Assert.True(Adm.ToolStrip1.Visible)
    End Sub

    <Fact>
    Public Sub AChangedPriceIsSavedAndSeenAfterReopening()
        OpenAdministration()
        Adm.tsbtnPreç.PerformClick()
        Adm.tscmbBombas.SelectedIndex = Adm.tscmbBombas.Items.IndexOf("BF4S")
        Dim g As DataGridView = Adm.dgvPreç
        Assert.Equal("BF4S25", g.Rows(4).Cells(0).Value)
        g.CurrentCell = g.Rows(4).Cells(1)
        ' BeginEdit followed by setting the editing control's text acts like typing; tsbtnGuard
        ' commits the value.
        g.BeginEdit(True)
        g.EditingControl.Text = "700,5"
        Assert.StartsWith("Confirma que quer guardar?", Answer(Sub() Adm.tsbtnGuard.PerformClick()))
        ' Moving to another family and back reloads the grid from the database, which shows that
        ' the save stored the value.
        Adm.tscmbBombas.SelectedIndex = Adm.tscmbBombas.Items.IndexOf("BF10S")
        Adm.tscmbBombas.SelectedIndex = Adm.tscmbBombas.Items.IndexOf("BF4S")
        Assert.Equal(700.5D, g.Rows(4).Cells(1).Value)
        Adm.tsbtnVoltar.PerformClick()
        OpenPrices("BF4S", "BF4S25")
        Assert.Equal("700,500 €", Main.txtP1.Text)
    End Sub

    <Fact>
    Public Sub TheDiscountGridListsTheCustomers()
        OpenAdministration()
        Adm.tsbtnDescont.PerformClick()
        ' Cell values are joined with spaces, and decimals appear in the current culture's form
        ' (7,5).
        Dim linhas = Adm.dgvDescont.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value & " " & r.Cells(2).Value).ToArray()
        Assert.Equal({"Agro Ribatejo 5 0", "Bombagem Lusa 8 6", "Furos do Sul SA 15 12", "Hidrocampo Lda 10 7,5", "Rega Minho Lda 12,5 10"}, linhas)
    End Sub

    <Fact>
    Public Sub AnEditedDiscountIsSavedAndGivesTheCustomersDiscount()
        OpenAdministration()
        Adm.tsbtnDescont.PerformClick()
        Dim g As DataGridView = Adm.dgvDescont
        Assert.Equal("Agro Ribatejo", g.Rows(0).Cells(0).Value)
        g.CurrentCell = g.Rows(0).Cells(1)
        g.BeginEdit(True)
        g.EditingControl.Text = "7,5"
        Assert.StartsWith("Confirma que quer guardar?", Answer(Sub() Adm.tsbtnGuard.PerformClick()))
        Adm.tsbtnVoltar.PerformClick()
        ' Changing the combo text loads that customer's discounts from the database.
        Main.ComboBox1.Text = "Agro Ribatejo"
        Assert.Equal("7,5%", Main.lblDescBomba.Text)
        Main.ComboBox1.Text = Main.ComboBox1.Items(0)
    End Sub

    <Fact>
    Public Sub CompileWritesAPreçosBfThatThePanelReadsBackWithTheSamePrices()
        ' The price is changed straight in the database, so the file written next must carry
        ' 701.25.
        Sqlite3(BaseDados, ".parameter set @preco 701.25", ".parameter set @bomba 'BF4S25'", ".parameter set @mater '304'",
                "UPDATE TabPreçosBombas SET B4P = @preco WHERE Bomba = @bomba AND Mater = @mater")
        OpenAdministration()
        ' Compiling writes Preços.bf from the database's current prices.
        Assert.StartsWith("O ficheiro 'Preços.bf' será criado", Answer(Sub() Adm.tsbtnCompil.PerformClick()))
        Adm.tsbtnVoltar.PerformClick()
        ' Without the database, the reload falls back to the Preços.bf just written, so the price
        ' shown below comes from the file.
        File.Delete(BaseDados)
        CarregaBD()
        CarregaClientes()
        Assert.True(AcessaPreçosTxt)
        OpenPrices("BF4S", "BF4S25")
        Assert.Equal({"701,250 €", "1080,000 €", "1130,500 €"}, Preços())
    End Sub

End Class
