' Sets up frmBombas when it first loads. Form1_Load runs a date check that can end the process,
' then Pt, then LoadMe, and only afterwards raises FinalArranque. LoadMe places and sizes
' controls, makes frmUtil an MDI child sized from this form, deletes a leftover grid image,
' parents the readout labels onto Pic1, fills LabelArray and the price arrays, and colours the
' search labels. It then calls the chart, family, database and client loaders in a fixed order and
' leaves BombaTipo and BombaFamilia empty. DadosBombas picks the data routine for the family named
' in BombaFamilia.
Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form
#Region "Declarações"
    Dim CorInicial, CorMouse As Color
    ''' <summary>
    ''' FinalArranque stays False until Form1_Load has finished LoadMe, so LoadMe can tell its first
    ''' run apart from later calls.
    ''' </summary>
    Dim FinalArranque As Boolean
#End Region
#Region "Load"
    ''' <summary>
    ''' Hides lblTapaIdiomas and parks it at x=741. If the current date fails any of the three year
    ''' and month checks, End stops the whole process; otherwise control returns normally to
    ''' Form1_Load.
    ''' </summary>
    Private Sub VerifData()
        lblTapaIdiomas.Visible = False
        lblTapaIdiomas.Left = 741
        lblTapaIdiomas.Text = ""
        'Verificação de Data
        If Now.Year < 2019 Then End
        If Now.Year = 2020 And Now.Month > 10 Then End
        If Now.Year > 2021 Then End
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Arranque de Idiomas
        lblBorda.Text = ""
        lblBorda.Left = 758
        ' VerifData runs before anything is loaded, so an End there stops the application before
        ' any file or database work.
        VerifData()
        Pt()
        LoadMe()
        ' Set only after LoadMe returns, so the one-time block inside LoadMe sees False during
        ' this first call.
        FinalArranque = True
    End Sub
    Private Sub LoadMe()
        Label37.Text = S03
        Label37.Location = New Point(605, 575)
        picBombVert.Location = New Point(370, 220)
        picBombVert.Size = New Point(110, 240)

        ' The form size must be set before frmUtil is sized from it below.
        Me.Size = New Point(900, 680)

        PanelPreços.Location = New Point(102, 302)
        Label31.Visible = False
        Label32.Text = ""

        frmUtil.Label13.Text = ""
        lblTipMot.Text = ""
        'Dimensões do Form Util
        frmUtil.MdiParent = Me
        ' With the 900 x 680 size set above, frmUtil becomes 877 x 637.
        frmUtil.Width = Me.Width - 23
        frmUtil.Height = Me.Height - 43
        'Declaração das Labels do Gráfico
        lblBSub.Location = New Point(0, 0)
        lblBVert.Location = New Point(100, 0)
        lblAltura.Width = 1
        lblCaud.Height = 1
        lblAltura1.Width = 1
        lblCaud1.Height = 1
        'Eliminar possível Grelha
        Try
            ' Any exception while checking for or deleting the leftover image ends the application
            ' through End in the Catch block.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ImgTemp\Grelha.jpg") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\ImgTemp\Grelha.jpg")
            End If
        Catch ex As Exception
            End
        End Try
        '____________________
        'Adicionar Labels à Foto
        'Espaçamento entre Labels 18
        Pic1.Controls.Add(lblAlt)
        ' Once these labels are added to Pic1's Controls, their positions are relative to Pic1, so
        ' the coordinates below fall inside the picture.
        Pic1.Controls.Add(lblm3h)
        Pic1.Controls.Add(lblLm)
        Pic1.Controls.Add(lblLs)
        Pic1.Controls.Add(lblVert)
        Pic1.Controls.Add(lblHor)
        lblAlt.Location = New Point(130, 0)
        lblm3h.Location = New Point(130, 18)
        lblLm.Location = New Point(130, 36)
        lblLs.Location = New Point(130, 54)
        ' lblVert and lblHor are cut to one pixel across, which makes them thin lines.
        lblVert.Width = 1
        lblHor.Height = 1
        '______________________
        'Array das labels de pontos da tabela
        dt.Columns.Clear()
        dt.Columns.Add("Qpont")
        dt.Columns.Add("Hpont")
        ' The arrays are filled from index 1, so index 0 stays unset and loops over them must
        ' start at 1, as the colour loop below does for the 25 point labels.
        LabelArray(1) = lbl1
        LabelArray(2) = lbl2
        LabelArray(3) = lbl3
        LabelArray(4) = lbl4
        LabelArray(5) = lbl5
        LabelArray(6) = lbl6
        LabelArray(7) = lbl7
        LabelArray(8) = lbl8
        LabelArray(9) = lbl9
        LabelArray(10) = lbl10
        LabelArray(11) = lbl11
        LabelArray(12) = lbl12
        LabelArray(13) = lbl13
        LabelArray(14) = lbl14
        LabelArray(15) = lbl15
        LabelArray(16) = lbl16
        LabelArray(17) = lbl17
        LabelArray(18) = lbl18
        LabelArray(19) = lbl19
        LabelArray(20) = lbl20
        LabelArray(21) = lbl21
        LabelArray(22) = lbl22
        LabelArray(23) = lbl23
        LabelArray(24) = lbl24
        LabelArray(25) = lbl25
        '______________________
        'Array das labels de preços das bombas
        lblPreçoArray(1) = lblP1
        lblPreçoArray(2) = lblP2
        lblPreçoArray(3) = lblP3
        lblPreçoArray(4) = lblP4
        lblPreçoArray(5) = lblP5
        lblPreçoArray(6) = lblP6
        lblPreçoArray(7) = lblP7
        lblPreçoArray(8) = lblP8

        ' lblPreçoArray and txtPreçoArray share indices 1 to 8, so entry n of one pairs with entry
        ' n of the other.
        txtPreçoArray(1) = txtP1
        txtPreçoArray(2) = txtP2
        txtPreçoArray(3) = txtP3
        txtPreçoArray(4) = txtP4
        txtPreçoArray(5) = txtP5
        txtPreçoArray(6) = txtP6
        txtPreçoArray(7) = txtP7
        txtPreçoArray(8) = txtP8
        '______________________
        lblPercent.Text = ""
        'Inicializar Labels de Pesquisa
        CorInicial = Color.CornflowerBlue
        ' CorMouse is a fully opaque colour built from ARGB components. Only CorInicial is painted
        ' onto controls in this method.
        CorMouse = Color.FromArgb(255, 29, 79, 211)
        Label4.BackColor = CorInicial
        For I = 1 To 25
            LabelArray(I).BackColor = CorInicial
            LabelArray(I).ForeColor = Color.DarkBlue
        Next
        lblSelect.BackColor = CorInicial
        lblSelect.ForeColor = Color.White

        lblSelect.Text = ""
        Label2.BackColor = CorInicial
        btnVoltar.BackColor = CorInicial
        Label3.BackColor = CorInicial

        Panel2.Location = New Point(101, 42)
        'Bombas
        If FinalArranque = False Then
            BombaTipo = "BF60S30"
            BombaFamilia = "BF60S"
            CriaImagem()
            CriaGraficoBomba()
        End If
        CarregaFamiliasBomba()
        BombaTipo = ""
        BombaFamilia = ""
        'Mostrar Gráfico "Selecionar Bomba"
        GraficoTotal()
        'Mostrar frames
        GroupBox2.Visible = True
        GroupBox1.Visible = True
        ' Opacity ranges from 0 to 1; 100 is above that range and leaves the form fully opaque.
        Me.Opacity = 100
        'Carregamento da BD para Limites Máximos
        CarregaBD()
        'Carregar Combobox dos Clientes
        CarregaClientes()

        ' cmbMat must hold at least one item by now, otherwise Items(0) throws. The first item
        ' becomes the text shown.
        cmbMat.Text = cmbMat.Items(0)
        ' Arranque is raised only after the combobox text is set, as the last step of start-up.
        Arranque = True
        '___________________________________________________


    End Sub

#End Region
    ''' <summary>
    ''' Compares BombaFamilia exactly and case-sensitively against each family name and calls that
    ''' family's data routine. The names are distinct, so at most one routine runs. An empty or
    ''' unknown family runs none, which is the state LoadMe leaves behind.
    ''' </summary>
    Public Sub DadosBombas()

        If BombaFamilia = "BF1.5S" Then DadosBF1_5S()
        If BombaFamilia = "BF2.8S" Then DadosBF2_8S()
        If BombaFamilia = "BF4S" Then DadosBF4S()
        If BombaFamilia = "BF5.5S" Then DadosBF5_5S()
        If BombaFamilia = "BF10S" Then DadosBF10S()
        If BombaFamilia = "BF13S" Then DadosBF13S()
        If BombaFamilia = "BF20S" Then DadosBF20S()
        If BombaFamilia = "BF21S" Then DadosBF21S()
        If BombaFamilia = "BF35S" Then DadosBF35S()
        If BombaFamilia = "BF60S" Then DadosBF60S()
        If BombaFamilia = "BF80S" Then DadosBF80S()
        If BombaFamilia = "BF120S" Then DadosBF120S()
        If BombaFamilia = "BF6V" Then DadosBF6V()
        If BombaFamilia = "BF9V" Then DadosBF9V()
        If BombaFamilia = "BF14V" Then DadosBF14V()

    End Sub
#Region "Declaracao_Vars"
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to the events of these controls.
    ''' </summary>
    Friend WithEvents btnVoltar As Button
    Friend WithEvents lbl2 As Label
    Friend WithEvents lbl3 As Label
    Friend WithEvents lbl1 As Label
    Friend WithEvents Pic1 As PictureBox
    Friend WithEvents lblLm As Label
    Friend WithEvents lblm3h As Label
    Friend WithEvents lblAlt As Label
    Friend WithEvents lblLs As Label
    Friend WithEvents lbl5 As Label
    Friend WithEvents lbl4 As Label
    Friend WithEvents lbl20 As Label
    Friend WithEvents lbl19 As Label
    Friend WithEvents lbl18 As Label
    Friend WithEvents lbl17 As Label
    Friend WithEvents lbl16 As Label
    Friend WithEvents lbl15 As Label
    Friend WithEvents lbl14 As Label
    Friend WithEvents lbl13 As Label
    Friend WithEvents lbl12 As Label
    Friend WithEvents lbl11 As Label
    Friend WithEvents lbl10 As Label
    Friend WithEvents lbl8 As Label
    Friend WithEvents lbl7 As Label
    Friend WithEvents lbl6 As Label
    Friend WithEvents lblVert As Label
    Friend WithEvents lblHor As Label
    Friend WithEvents lbl23 As Label
    Friend WithEvents lbl22 As Label
    Friend WithEvents lbl21 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents lblSelect As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents PanelPreços As Panel
    Friend WithEvents lblP6 As Label
    Friend WithEvents lblP5 As Label
    Friend WithEvents lblP4 As Label
    Friend WithEvents lblP3 As Label
    Friend WithEvents lblP2 As Label
    Friend WithEvents lblP1 As Label
    Friend WithEvents txtP1 As TextBox
    Friend WithEvents txtP2 As TextBox
    Friend WithEvents txtP5 As TextBox
    Friend WithEvents txtP4 As TextBox
    Friend WithEvents txtP3 As TextBox
    Friend WithEvents txtP6 As TextBox
    Friend WithEvents txtP7 As TextBox
    Friend WithEvents txtP8 As TextBox
    Friend WithEvents lblP7 As Label
    Friend WithEvents lblP8 As Label
    Friend WithEvents lblPercent As Label
    Friend WithEvents lbl25 As Label
    Friend WithEvents lbl24 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents lblBSub As Label
    Friend WithEvents lblBVert As Label
    Friend WithEvents picBombVert As PictureBox
    Friend WithEvents Label38 As Label
    Friend WithEvents txtSaida As TextBox
    Friend WithEvents lblCaud1 As Label
    Friend WithEvents lblAltura1 As Label
    Friend WithEvents lblPonto1 As Label
    Friend WithEvents cmbMat As ComboBox
    Friend WithEvents Label39 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents picPT As PictureBox
    Friend WithEvents lblBorda As Label
    Friend WithEvents picES As PictureBox
    Friend WithEvents picUK As PictureBox
    Friend WithEvents picFR As PictureBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents lblTapaIdiomas As Label
#End Region
End Class
