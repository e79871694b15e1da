Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBombas))
        Me.btnVoltar = New System.Windows.Forms.Button()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmbMat = New System.Windows.Forms.ComboBox()
        Me.lblBVert = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lbl25 = New System.Windows.Forms.Label()
        Me.lbl24 = New System.Windows.Forms.Label()
        Me.lblBSub = New System.Windows.Forms.Label()
        Me.lblTipMot = New System.Windows.Forms.Label()
        Me.txtShowP = New System.Windows.Forms.TextBox()
        Me.btnPreço = New System.Windows.Forms.Button()
        Me.PanelPreços = New System.Windows.Forms.Panel()
        Me.btnPLimpa = New System.Windows.Forms.Button()
        Me.btnPMenos = New System.Windows.Forms.Button()
        Me.txtQtBombas = New System.Windows.Forms.TextBox()
        Me.txtP7 = New System.Windows.Forms.TextBox()
        Me.txtP8 = New System.Windows.Forms.TextBox()
        Me.lblDescGrupo = New System.Windows.Forms.Label()
        Me.lblDescBomba = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtP6 = New System.Windows.Forms.TextBox()
        Me.txtP5 = New System.Windows.Forms.TextBox()
        Me.txtP4 = New System.Windows.Forms.TextBox()
        Me.txtP3 = New System.Windows.Forms.TextBox()
        Me.txtP2 = New System.Windows.Forms.TextBox()
        Me.txtP1 = New System.Windows.Forms.TextBox()
        Me.btnPMais = New System.Windows.Forms.Button()
        Me.txtPercent = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblP6 = New System.Windows.Forms.Label()
        Me.lblP5 = New System.Windows.Forms.Label()
        Me.lblP4 = New System.Windows.Forms.Label()
        Me.lblP3 = New System.Windows.Forms.Label()
        Me.lblP2 = New System.Windows.Forms.Label()
        Me.lblP1 = New System.Windows.Forms.Label()
        Me.lblPercent = New System.Windows.Forms.Label()
        Me.lblP8 = New System.Windows.Forms.Label()
        Me.lblP7 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblSelect = New System.Windows.Forms.Label()
        Me.chkManAut = New System.Windows.Forms.CheckBox()
        Me.btnPesqAvanç = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblPonto1 = New System.Windows.Forms.Label()
        Me.lblCaud1 = New System.Windows.Forms.Label()
        Me.lblAltura1 = New System.Windows.Forms.Label()
        Me.lblAltura = New System.Windows.Forms.Label()
        Me.lblCaud = New System.Windows.Forms.Label()
        Me.lblPonto = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtOp3 = New System.Windows.Forms.TextBox()
        Me.txtOp2 = New System.Windows.Forms.TextBox()
        Me.txtOp1 = New System.Windows.Forms.TextBox()
        Me.txtAlt3 = New System.Windows.Forms.TextBox()
        Me.txtAlt2 = New System.Windows.Forms.TextBox()
        Me.txtAlt1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btnPesquisa = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSaida = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtAltura = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtmh = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtlseg = New System.Windows.Forms.TextBox()
        Me.txtLitHora = New System.Windows.Forms.TextBox()
        Me.txtlmin = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl23 = New System.Windows.Forms.Label()
        Me.lbl22 = New System.Windows.Forms.Label()
        Me.lbl21 = New System.Windows.Forms.Label()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.lbl19 = New System.Windows.Forms.Label()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picBombVert = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblAlt = New System.Windows.Forms.Label()
        Me.lblm3h = New System.Windows.Forms.Label()
        Me.lblLs = New System.Windows.Forms.Label()
        Me.lblLm = New System.Windows.Forms.Label()
        Me.lblVert = New System.Windows.Forms.Label()
        Me.lblHor = New System.Windows.Forms.Label()
        Me.Pic2 = New System.Windows.Forms.PictureBox()
        Me.Pic1 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblPeso = New System.Windows.Forms.Label()
        Me.lblDiam = New System.Windows.Forms.Label()
        Me.lblSaida = New System.Windows.Forms.Label()
        Me.lblHGrup = New System.Windows.Forms.Label()
        Me.lblHbomb = New System.Windows.Forms.Label()
        Me.lblHpKw = New System.Windows.Forms.Label()
        Me.lblQminAlt = New System.Windows.Forms.Label()
        Me.lblHmot = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblQmaxAlt = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.picUK = New System.Windows.Forms.PictureBox()
        Me.picFR = New System.Windows.Forms.PictureBox()
        Me.picES = New System.Windows.Forms.PictureBox()
        Me.picPT = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblPrint = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblBorda = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblTapaIdiomas = New System.Windows.Forms.Label()
        Me.PanelMain.SuspendLayout()
        Me.PanelPreços.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picBombVert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.picUK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnVoltar
        '
        Me.btnVoltar.AutoSize = True
        Me.btnVoltar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVoltar.FlatAppearance.BorderSize = 0
        Me.btnVoltar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVoltar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVoltar.ForeColor = System.Drawing.Color.White
        Me.btnVoltar.Location = New System.Drawing.Point(12, 3)
        Me.btnVoltar.Name = "btnVoltar"
        Me.btnVoltar.Size = New System.Drawing.Size(72, 23)
        Me.btnVoltar.TabIndex = 4
        Me.btnVoltar.Text = "<< Voltar"
        Me.btnVoltar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVoltar.UseVisualStyleBackColor = True
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.LightBlue
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.lbl2.Location = New System.Drawing.Point(8, 62)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(87, 18)
        Me.lbl2.TabIndex = 7
        Me.lbl2.Text = "BF20S"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.Color.LightBlue
        Me.lbl3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl3.Location = New System.Drawing.Point(8, 82)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(87, 18)
        Me.lbl3.TabIndex = 8
        Me.lbl3.Text = "BF20S"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.LightBlue
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbl1.Location = New System.Drawing.Point(8, 42)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(87, 18)
        Me.lbl1.TabIndex = 9
        Me.lbl1.Text = "BF20S"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelMain
        '
        Me.PanelMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.PanelMain.Controls.Add(Me.Label39)
        Me.PanelMain.Controls.Add(Me.cmbMat)
        Me.PanelMain.Controls.Add(Me.btnVoltar)
        Me.PanelMain.Controls.Add(Me.lblBVert)
        Me.PanelMain.Controls.Add(Me.Label37)
        Me.PanelMain.Controls.Add(Me.lbl25)
        Me.PanelMain.Controls.Add(Me.lbl24)
        Me.PanelMain.Controls.Add(Me.lblBSub)
        Me.PanelMain.Controls.Add(Me.lblTipMot)
        Me.PanelMain.Controls.Add(Me.txtShowP)
        Me.PanelMain.Controls.Add(Me.btnPreço)
        Me.PanelMain.Controls.Add(Me.PanelPreços)
        Me.PanelMain.Controls.Add(Me.Label31)
        Me.PanelMain.Controls.Add(Me.lblSelect)
        Me.PanelMain.Controls.Add(Me.chkManAut)
        Me.PanelMain.Controls.Add(Me.btnPesqAvanç)
        Me.PanelMain.Controls.Add(Me.Panel2)
        Me.PanelMain.Controls.Add(Me.Label12)
        Me.PanelMain.Controls.Add(Me.Label11)
        Me.PanelMain.Controls.Add(Me.Label9)
        Me.PanelMain.Controls.Add(Me.Label8)
        Me.PanelMain.Controls.Add(Me.Label7)
        Me.PanelMain.Controls.Add(Me.Label5)
        Me.PanelMain.Controls.Add(Me.Label4)
        Me.PanelMain.Controls.Add(Me.lbl23)
        Me.PanelMain.Controls.Add(Me.lbl22)
        Me.PanelMain.Controls.Add(Me.lbl21)
        Me.PanelMain.Controls.Add(Me.lbl20)
        Me.PanelMain.Controls.Add(Me.lbl19)
        Me.PanelMain.Controls.Add(Me.lbl18)
        Me.PanelMain.Controls.Add(Me.lbl17)
        Me.PanelMain.Controls.Add(Me.lbl16)
        Me.PanelMain.Controls.Add(Me.lbl15)
        Me.PanelMain.Controls.Add(Me.lbl14)
        Me.PanelMain.Controls.Add(Me.lbl13)
        Me.PanelMain.Controls.Add(Me.lbl12)
        Me.PanelMain.Controls.Add(Me.lbl11)
        Me.PanelMain.Controls.Add(Me.lbl10)
        Me.PanelMain.Controls.Add(Me.lbl9)
        Me.PanelMain.Controls.Add(Me.lbl8)
        Me.PanelMain.Controls.Add(Me.lbl7)
        Me.PanelMain.Controls.Add(Me.lbl6)
        Me.PanelMain.Controls.Add(Me.lbl5)
        Me.PanelMain.Controls.Add(Me.lbl4)
        Me.PanelMain.Controls.Add(Me.Label1)
        Me.PanelMain.Controls.Add(Me.Panel1)
        Me.PanelMain.Controls.Add(Me.lbl1)
        Me.PanelMain.Controls.Add(Me.lbl3)
        Me.PanelMain.Controls.Add(Me.lbl2)
        Me.PanelMain.Controls.Add(Me.Label13)
        Me.PanelMain.Controls.Add(Me.lblPeso)
        Me.PanelMain.Controls.Add(Me.lblDiam)
        Me.PanelMain.Controls.Add(Me.lblSaida)
        Me.PanelMain.Controls.Add(Me.lblHGrup)
        Me.PanelMain.Controls.Add(Me.lblHbomb)
        Me.PanelMain.Controls.Add(Me.lblHpKw)
        Me.PanelMain.Controls.Add(Me.lblQminAlt)
        Me.PanelMain.Controls.Add(Me.lblHmot)
        Me.PanelMain.Controls.Add(Me.Label10)
        Me.PanelMain.Controls.Add(Me.lblQmaxAlt)
        Me.PanelMain.Controls.Add(Me.Label2)
        Me.PanelMain.Controls.Add(Me.Label3)
        Me.PanelMain.Location = New System.Drawing.Point(51, 40)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(850, 590)
        Me.PanelMain.TabIndex = 10
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(102, 281)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(131, 20)
        Me.Label39.TabIndex = 65
        Me.Label39.Text = "Material da Bomba"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.Visible = False
        '
        'cmbMat
        '
        Me.cmbMat.BackColor = System.Drawing.Color.CadetBlue
        Me.cmbMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMat.ForeColor = System.Drawing.SystemColors.Window
        Me.cmbMat.FormattingEnabled = True
        Me.cmbMat.Items.AddRange(New Object() {"304", "316"})
        Me.cmbMat.Location = New System.Drawing.Point(233, 281)
        Me.cmbMat.Name = "cmbMat"
        Me.cmbMat.Size = New System.Drawing.Size(59, 21)
        Me.cmbMat.TabIndex = 41
        Me.cmbMat.Visible = False
        '
        'lblBVert
        '
        Me.lblBVert.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblBVert.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBVert.ForeColor = System.Drawing.Color.White
        Me.lblBVert.Location = New System.Drawing.Point(500, 3)
        Me.lblBVert.Name = "lblBVert"
        Me.lblBVert.Size = New System.Drawing.Size(110, 22)
        Me.lblBVert.TabIndex = 64
        Me.lblBVert.Text = "Verticais"
        Me.lblBVert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(123, 474)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(45, 13)
        Me.Label37.TabIndex = 62
        Me.Label37.Text = "Label37"
        Me.Label37.Visible = False
        '
        'lbl25
        '
        Me.lbl25.BackColor = System.Drawing.Color.LightBlue
        Me.lbl25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl25.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl25.Location = New System.Drawing.Point(8, 522)
        Me.lbl25.Name = "lbl25"
        Me.lbl25.Size = New System.Drawing.Size(87, 18)
        Me.lbl25.TabIndex = 61
        Me.lbl25.Text = "BF20S"
        Me.lbl25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl24
        '
        Me.lbl24.BackColor = System.Drawing.Color.LightBlue
        Me.lbl24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl24.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl24.Location = New System.Drawing.Point(8, 502)
        Me.lbl24.Name = "lbl24"
        Me.lbl24.Size = New System.Drawing.Size(87, 18)
        Me.lbl24.TabIndex = 60
        Me.lbl24.Text = "BF20S"
        Me.lbl24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBSub
        '
        Me.lblBSub.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblBSub.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBSub.ForeColor = System.Drawing.Color.White
        Me.lblBSub.Location = New System.Drawing.Point(350, 3)
        Me.lblBSub.Name = "lblBSub"
        Me.lblBSub.Size = New System.Drawing.Size(110, 22)
        Me.lblBSub.TabIndex = 63
        Me.lblBSub.Text = "Submersíveis"
        Me.lblBSub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTipMot
        '
        Me.lblTipMot.AutoSize = True
        Me.lblTipMot.ForeColor = System.Drawing.Color.SlateGray
        Me.lblTipMot.Location = New System.Drawing.Point(105, 575)
        Me.lblTipMot.Name = "lblTipMot"
        Me.lblTipMot.Size = New System.Drawing.Size(50, 13)
        Me.lblTipMot.TabIndex = 59
        Me.lblTipMot.Text = "lblTipMot"
        '
        'txtShowP
        '
        Me.txtShowP.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.txtShowP.ForeColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtShowP.Location = New System.Drawing.Point(323, 305)
        Me.txtShowP.Name = "txtShowP"
        Me.txtShowP.Size = New System.Drawing.Size(80, 20)
        Me.txtShowP.TabIndex = 58
        Me.txtShowP.Text = "Ocultar preços"
        Me.txtShowP.Visible = False
        '
        'btnPreço
        '
        Me.btnPreço.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreço.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreço.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnPreço.Location = New System.Drawing.Point(304, 280)
        Me.btnPreço.Name = "btnPreço"
        Me.btnPreço.Size = New System.Drawing.Size(24, 24)
        Me.btnPreço.TabIndex = 57
        Me.btnPreço.Text = "€"
        Me.btnPreço.UseVisualStyleBackColor = True
        Me.btnPreço.Visible = False
        '
        'PanelPreços
        '
        Me.PanelPreços.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.PanelPreços.Controls.Add(Me.btnPLimpa)
        Me.PanelPreços.Controls.Add(Me.btnPMenos)
        Me.PanelPreços.Controls.Add(Me.txtQtBombas)
        Me.PanelPreços.Controls.Add(Me.txtP7)
        Me.PanelPreços.Controls.Add(Me.txtP8)
        Me.PanelPreços.Controls.Add(Me.lblDescGrupo)
        Me.PanelPreços.Controls.Add(Me.lblDescBomba)
        Me.PanelPreços.Controls.Add(Me.Label36)
        Me.PanelPreços.Controls.Add(Me.Label35)
        Me.PanelPreços.Controls.Add(Me.txtP6)
        Me.PanelPreços.Controls.Add(Me.txtP5)
        Me.PanelPreços.Controls.Add(Me.txtP4)
        Me.PanelPreços.Controls.Add(Me.txtP3)
        Me.PanelPreços.Controls.Add(Me.txtP2)
        Me.PanelPreços.Controls.Add(Me.txtP1)
        Me.PanelPreços.Controls.Add(Me.btnPMais)
        Me.PanelPreços.Controls.Add(Me.txtPercent)
        Me.PanelPreços.Controls.Add(Me.Label34)
        Me.PanelPreços.Controls.Add(Me.ComboBox1)
        Me.PanelPreços.Controls.Add(Me.Label33)
        Me.PanelPreços.Controls.Add(Me.lblP6)
        Me.PanelPreços.Controls.Add(Me.lblP5)
        Me.PanelPreços.Controls.Add(Me.lblP4)
        Me.PanelPreços.Controls.Add(Me.lblP3)
        Me.PanelPreços.Controls.Add(Me.lblP2)
        Me.PanelPreços.Controls.Add(Me.lblP1)
        Me.PanelPreços.Controls.Add(Me.lblPercent)
        Me.PanelPreços.Controls.Add(Me.lblP8)
        Me.PanelPreços.Controls.Add(Me.lblP7)
        Me.PanelPreços.Location = New System.Drawing.Point(200, 320)
        Me.PanelPreços.Name = "PanelPreços"
        Me.PanelPreços.Size = New System.Drawing.Size(230, 275)
        Me.PanelPreços.TabIndex = 14
        Me.PanelPreços.Visible = False
        '
        'btnPLimpa
        '
        Me.btnPLimpa.BackgroundImage = My.Resources.Resources.Actua
        Me.btnPLimpa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPLimpa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPLimpa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPLimpa.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnPLimpa.Location = New System.Drawing.Point(211, 238)
        Me.btnPLimpa.Name = "btnPLimpa"
        Me.btnPLimpa.Size = New System.Drawing.Size(20, 22)
        Me.btnPLimpa.TabIndex = 28
        Me.btnPLimpa.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPLimpa.UseVisualStyleBackColor = True
        Me.btnPLimpa.Visible = False
        '
        'btnPMenos
        '
        Me.btnPMenos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPMenos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPMenos.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnPMenos.Location = New System.Drawing.Point(171, 238)
        Me.btnPMenos.Name = "btnPMenos"
        Me.btnPMenos.Size = New System.Drawing.Size(20, 22)
        Me.btnPMenos.TabIndex = 26
        Me.btnPMenos.Text = "-"
        Me.btnPMenos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPMenos.UseVisualStyleBackColor = True
        Me.btnPMenos.Visible = False
        '
        'txtQtBombas
        '
        Me.txtQtBombas.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtQtBombas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtQtBombas.ForeColor = System.Drawing.Color.LightSlateGray
        Me.txtQtBombas.Location = New System.Drawing.Point(180, 3)
        Me.txtQtBombas.Name = "txtQtBombas"
        Me.txtQtBombas.Size = New System.Drawing.Size(40, 13)
        Me.txtQtBombas.TabIndex = 25
        Me.txtQtBombas.Text = "1"
        '
        'txtP7
        '
        Me.txtP7.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtP7.Location = New System.Drawing.Point(134, 195)
        Me.txtP7.Name = "txtP7"
        Me.txtP7.ReadOnly = True
        Me.txtP7.Size = New System.Drawing.Size(95, 20)
        Me.txtP7.TabIndex = 24
        Me.txtP7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtP7.Visible = False
        '
        'txtP8
        '
        Me.txtP8.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtP8.Location = New System.Drawing.Point(134, 217)
        Me.txtP8.Name = "txtP8"
        Me.txtP8.ReadOnly = True
        Me.txtP8.Size = New System.Drawing.Size(95, 20)
        Me.txtP8.TabIndex = 23
        Me.txtP8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtP8.Visible = False
        '
        'lblDescGrupo
        '
        Me.lblDescGrupo.ForeColor = System.Drawing.Color.SlateGray
        Me.lblDescGrupo.Location = New System.Drawing.Point(190, 43)
        Me.lblDescGrupo.Name = "lblDescGrupo"
        Me.lblDescGrupo.Size = New System.Drawing.Size(42, 13)
        Me.lblDescGrupo.TabIndex = 20
        Me.lblDescGrupo.Text = "55.45%"
        Me.lblDescGrupo.Visible = False
        '
        'lblDescBomba
        '
        Me.lblDescBomba.ForeColor = System.Drawing.Color.SlateGray
        Me.lblDescBomba.Location = New System.Drawing.Point(68, 43)
        Me.lblDescBomba.Name = "lblDescBomba"
        Me.lblDescBomba.Size = New System.Drawing.Size(45, 13)
        Me.lblDescBomba.TabIndex = 19
        Me.lblDescBomba.Text = "55.45%"
        Me.lblDescBomba.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.SlateGray
        Me.Label36.Location = New System.Drawing.Point(130, 43)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 13)
        Me.Label36.TabIndex = 18
        Me.Label36.Text = "Desc.Grupo"
        Me.Label36.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.SlateGray
        Me.Label35.Location = New System.Drawing.Point(1, 43)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 13)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "Desc.Bomba"
        Me.Label35.Visible = False
        '
        'txtP6
        '
        Me.txtP6.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtP6.Location = New System.Drawing.Point(134, 173)
        Me.txtP6.Name = "txtP6"
        Me.txtP6.ReadOnly = True
        Me.txtP6.Size = New System.Drawing.Size(95, 20)
        Me.txtP6.TabIndex = 16
        Me.txtP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtP6.Visible = False
        '
        'txtP5
        '
        Me.txtP5.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtP5.Location = New System.Drawing.Point(134, 151)
        Me.txtP5.Name = "txtP5"
        Me.txtP5.ReadOnly = True
        Me.txtP5.Size = New System.Drawing.Size(95, 20)
        Me.txtP5.TabIndex = 15
        Me.txtP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtP5.Visible = False
        '
        'txtP4
        '
        Me.txtP4.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtP4.Location = New System.Drawing.Point(134, 129)
        Me.txtP4.Name = "txtP4"
        Me.txtP4.ReadOnly = True
        Me.txtP4.Size = New System.Drawing.Size(95, 20)
        Me.txtP4.TabIndex = 14
        Me.txtP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtP4.Visible = False
        '
        'txtP3
        '
        Me.txtP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtP3.Location = New System.Drawing.Point(134, 107)
        Me.txtP3.Name = "txtP3"
        Me.txtP3.ReadOnly = True
        Me.txtP3.Size = New System.Drawing.Size(95, 20)
        Me.txtP3.TabIndex = 13
        Me.txtP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtP3.Visible = False
        '
        'txtP2
        '
        Me.txtP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtP2.Location = New System.Drawing.Point(134, 85)
        Me.txtP2.Name = "txtP2"
        Me.txtP2.ReadOnly = True
        Me.txtP2.Size = New System.Drawing.Size(95, 20)
        Me.txtP2.TabIndex = 12
        Me.txtP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtP2.Visible = False
        '
        'txtP1
        '
        Me.txtP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtP1.Location = New System.Drawing.Point(134, 63)
        Me.txtP1.Name = "txtP1"
        Me.txtP1.ReadOnly = True
        Me.txtP1.Size = New System.Drawing.Size(95, 20)
        Me.txtP1.TabIndex = 11
        Me.txtP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtP1.Visible = False
        '
        'btnPMais
        '
        Me.btnPMais.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPMais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPMais.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnPMais.Location = New System.Drawing.Point(191, 238)
        Me.btnPMais.Name = "btnPMais"
        Me.btnPMais.Size = New System.Drawing.Size(20, 22)
        Me.btnPMais.TabIndex = 10
        Me.btnPMais.Text = "+"
        Me.btnPMais.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPMais.UseVisualStyleBackColor = True
        Me.btnPMais.Visible = False
        '
        'txtPercent
        '
        Me.txtPercent.Location = New System.Drawing.Point(134, 239)
        Me.txtPercent.Name = "txtPercent"
        Me.txtPercent.Size = New System.Drawing.Size(36, 20)
        Me.txtPercent.TabIndex = 9
        Me.txtPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPercent.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(1, 243)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(42, 13)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "Calc. %"
        Me.Label34.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(4, 19)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(225, 21)
        Me.ComboBox1.TabIndex = 7
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label33.Location = New System.Drawing.Point(1, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(180, 13)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "(Preços de  Bombas)       Unidades ="
        '
        'lblP6
        '
        Me.lblP6.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblP6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblP6.Location = New System.Drawing.Point(1, 173)
        Me.lblP6.Name = "lblP6"
        Me.lblP6.Size = New System.Drawing.Size(140, 20)
        Me.lblP6.TabIndex = 5
        Me.lblP6.Text = "Grupo"
        Me.lblP6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblP6.Visible = False
        '
        'lblP5
        '
        Me.lblP5.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblP5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblP5.Location = New System.Drawing.Point(1, 151)
        Me.lblP5.Name = "lblP5"
        Me.lblP5.Size = New System.Drawing.Size(140, 20)
        Me.lblP5.TabIndex = 4
        Me.lblP5.Text = "Grupo"
        Me.lblP5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblP5.Visible = False
        '
        'lblP4
        '
        Me.lblP4.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblP4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblP4.Location = New System.Drawing.Point(1, 129)
        Me.lblP4.Name = "lblP4"
        Me.lblP4.Size = New System.Drawing.Size(140, 20)
        Me.lblP4.TabIndex = 3
        Me.lblP4.Text = "Bomba"
        Me.lblP4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblP4.Visible = False
        '
        'lblP3
        '
        Me.lblP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblP3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblP3.Location = New System.Drawing.Point(1, 107)
        Me.lblP3.Name = "lblP3"
        Me.lblP3.Size = New System.Drawing.Size(140, 20)
        Me.lblP3.TabIndex = 2
        Me.lblP3.Text = "Bomba"
        Me.lblP3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblP3.Visible = False
        '
        'lblP2
        '
        Me.lblP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblP2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblP2.Location = New System.Drawing.Point(1, 85)
        Me.lblP2.Name = "lblP2"
        Me.lblP2.Size = New System.Drawing.Size(140, 20)
        Me.lblP2.TabIndex = 1
        Me.lblP2.Text = "Bomba"
        Me.lblP2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblP2.Visible = False
        '
        'lblP1
        '
        Me.lblP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblP1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblP1.Location = New System.Drawing.Point(1, 63)
        Me.lblP1.Name = "lblP1"
        Me.lblP1.Size = New System.Drawing.Size(140, 20)
        Me.lblP1.TabIndex = 0
        Me.lblP1.Text = "Bomba (Mot 6"" AD)"
        Me.lblP1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblP1.Visible = False
        '
        'lblPercent
        '
        Me.lblPercent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPercent.Location = New System.Drawing.Point(47, 243)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(88, 13)
        Me.lblPercent.TabIndex = 27
        Me.lblPercent.Text = "(+55.55)( +55.55)"
        Me.lblPercent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPercent.Visible = False
        '
        'lblP8
        '
        Me.lblP8.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblP8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblP8.Location = New System.Drawing.Point(1, 217)
        Me.lblP8.Name = "lblP8"
        Me.lblP8.Size = New System.Drawing.Size(140, 20)
        Me.lblP8.TabIndex = 21
        Me.lblP8.Text = "Grupo"
        Me.lblP8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblP8.Visible = False
        '
        'lblP7
        '
        Me.lblP7.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblP7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblP7.Location = New System.Drawing.Point(1, 195)
        Me.lblP7.Name = "lblP7"
        Me.lblP7.Size = New System.Drawing.Size(140, 20)
        Me.lblP7.TabIndex = 22
        Me.lblP7.Text = "Grupo"
        Me.lblP7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblP7.Visible = False
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Maroon
        Me.Label31.Location = New System.Drawing.Point(123, 530)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(190, 50)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "NOTA: Nem o caudal nem a altura resultante deste  tipo  de  pesquisa  têm qualque" & _
            "r  confirmação  prática."
        '
        'lblSelect
        '
        Me.lblSelect.BackColor = System.Drawing.Color.LightBlue
        Me.lblSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSelect.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelect.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSelect.Location = New System.Drawing.Point(13, 540)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(83, 18)
        Me.lblSelect.TabIndex = 56
        Me.lblSelect.Text = "Seleção"
        Me.lblSelect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSelect.Visible = False
        '
        'chkManAut
        '
        Me.chkManAut.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkManAut.ForeColor = System.Drawing.Color.LightSlateGray
        Me.chkManAut.Location = New System.Drawing.Point(102, 335)
        Me.chkManAut.Name = "chkManAut"
        Me.chkManAut.Size = New System.Drawing.Size(157, 16)
        Me.chkManAut.TabIndex = 0
        Me.chkManAut.Text = "Seleçâo Manual  de Bomba"
        Me.chkManAut.UseVisualStyleBackColor = True
        Me.chkManAut.Visible = False
        '
        'btnPesqAvanç
        '
        Me.btnPesqAvanç.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPesqAvanç.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPesqAvanç.Location = New System.Drawing.Point(293, 365)
        Me.btnPesqAvanç.Name = "btnPesqAvanç"
        Me.btnPesqAvanç.Size = New System.Drawing.Size(27, 23)
        Me.btnPesqAvanç.TabIndex = 14
        Me.btnPesqAvanç.Text = ">>"
        Me.btnPesqAvanç.UseVisualStyleBackColor = True
        Me.btnPesqAvanç.Visible = False
        '
        'Panel2
        '
        Me.Panel2.CausesValidation = False
        Me.Panel2.Controls.Add(Me.lblPonto1)
        Me.Panel2.Controls.Add(Me.lblCaud1)
        Me.Panel2.Controls.Add(Me.lblAltura1)
        Me.Panel2.Controls.Add(Me.lblAltura)
        Me.Panel2.Controls.Add(Me.lblCaud)
        Me.Panel2.Controls.Add(Me.lblPonto)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.btnPesquisa)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(250, 300)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(749, 550)
        Me.Panel2.TabIndex = 36
        '
        'lblPonto1
        '
        Me.lblPonto1.BackColor = System.Drawing.Color.DarkKhaki
        Me.lblPonto1.Location = New System.Drawing.Point(355, 180)
        Me.lblPonto1.Name = "lblPonto1"
        Me.lblPonto1.Size = New System.Drawing.Size(7, 7)
        Me.lblPonto1.TabIndex = 16
        Me.lblPonto1.Visible = False
        '
        'lblCaud1
        '
        Me.lblCaud1.BackColor = System.Drawing.Color.DarkKhaki
        Me.lblCaud1.Location = New System.Drawing.Point(290, 170)
        Me.lblCaud1.Name = "lblCaud1"
        Me.lblCaud1.Size = New System.Drawing.Size(73, 7)
        Me.lblCaud1.TabIndex = 15
        Me.lblCaud1.Visible = False
        '
        'lblAltura1
        '
        Me.lblAltura1.BackColor = System.Drawing.Color.DarkKhaki
        Me.lblAltura1.Location = New System.Drawing.Point(369, 170)
        Me.lblAltura1.Name = "lblAltura1"
        Me.lblAltura1.Size = New System.Drawing.Size(10, 73)
        Me.lblAltura1.TabIndex = 14
        Me.lblAltura1.Visible = False
        '
        'lblAltura
        '
        Me.lblAltura.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(19, Byte), Integer))
        Me.lblAltura.Location = New System.Drawing.Point(210, 5)
        Me.lblAltura.Name = "lblAltura"
        Me.lblAltura.Size = New System.Drawing.Size(10, 73)
        Me.lblAltura.TabIndex = 13
        Me.lblAltura.Visible = False
        '
        'lblCaud
        '
        Me.lblCaud.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(19, Byte), Integer))
        Me.lblCaud.Location = New System.Drawing.Point(130, 5)
        Me.lblCaud.Name = "lblCaud"
        Me.lblCaud.Size = New System.Drawing.Size(73, 7)
        Me.lblCaud.TabIndex = 12
        Me.lblCaud.Visible = False
        '
        'lblPonto
        '
        Me.lblPonto.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(19, Byte), Integer))
        Me.lblPonto.Location = New System.Drawing.Point(200, 15)
        Me.lblPonto.Name = "lblPonto"
        Me.lblPonto.Size = New System.Drawing.Size(7, 7)
        Me.lblPonto.TabIndex = 11
        Me.lblPonto.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.txtOp3)
        Me.GroupBox2.Controls.Add(Me.txtOp2)
        Me.GroupBox2.Controls.Add(Me.txtOp1)
        Me.GroupBox2.Controls.Add(Me.txtAlt3)
        Me.GroupBox2.Controls.Add(Me.txtAlt2)
        Me.GroupBox2.Controls.Add(Me.txtAlt1)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.TextBox7)
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Location = New System.Drawing.Point(423, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(196, 255)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Resultado de Pesquisa"
        Me.GroupBox2.Visible = False
        '
        'txtOp3
        '
        Me.txtOp3.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtOp3.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtOp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOp3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtOp3.Location = New System.Drawing.Point(56, 222)
        Me.txtOp3.Name = "txtOp3"
        Me.txtOp3.ReadOnly = True
        Me.txtOp3.Size = New System.Drawing.Size(65, 20)
        Me.txtOp3.TabIndex = 30
        '
        'txtOp2
        '
        Me.txtOp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtOp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOp2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtOp2.Location = New System.Drawing.Point(56, 197)
        Me.txtOp2.Name = "txtOp2"
        Me.txtOp2.ReadOnly = True
        Me.txtOp2.Size = New System.Drawing.Size(65, 20)
        Me.txtOp2.TabIndex = 29
        '
        'txtOp1
        '
        Me.txtOp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtOp1.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtOp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOp1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtOp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtOp1.Location = New System.Drawing.Point(56, 172)
        Me.txtOp1.Name = "txtOp1"
        Me.txtOp1.ReadOnly = True
        Me.txtOp1.Size = New System.Drawing.Size(65, 20)
        Me.txtOp1.TabIndex = 28
        '
        'txtAlt3
        '
        Me.txtAlt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtAlt3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAlt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlt3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtAlt3.Location = New System.Drawing.Point(125, 222)
        Me.txtAlt3.Name = "txtAlt3"
        Me.txtAlt3.ReadOnly = True
        Me.txtAlt3.Size = New System.Drawing.Size(60, 20)
        Me.txtAlt3.TabIndex = 27
        Me.txtAlt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAlt2
        '
        Me.txtAlt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtAlt2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAlt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlt2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtAlt2.Location = New System.Drawing.Point(125, 197)
        Me.txtAlt2.Name = "txtAlt2"
        Me.txtAlt2.ReadOnly = True
        Me.txtAlt2.Size = New System.Drawing.Size(60, 20)
        Me.txtAlt2.TabIndex = 26
        Me.txtAlt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAlt1
        '
        Me.txtAlt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtAlt1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAlt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlt1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtAlt1.Location = New System.Drawing.Point(125, 172)
        Me.txtAlt1.Name = "txtAlt1"
        Me.txtAlt1.ReadOnly = True
        Me.txtAlt1.Size = New System.Drawing.Size(60, 20)
        Me.txtAlt1.TabIndex = 25
        Me.txtAlt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label24.Location = New System.Drawing.Point(125, 156)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 13)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Altura(m)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label23.Location = New System.Drawing.Point(53, 156)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 13)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "Bomba"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TextBox9.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TextBox9.Location = New System.Drawing.Point(56, 122)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(60, 20)
        Me.TextBox9.TabIndex = 22
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TextBox8.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TextBox8.Location = New System.Drawing.Point(56, 97)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(60, 20)
        Me.TextBox8.TabIndex = 21
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TextBox7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TextBox7.Location = New System.Drawing.Point(56, 72)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(60, 20)
        Me.TextBox7.TabIndex = 20
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TextBox6.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TextBox6.Location = New System.Drawing.Point(56, 47)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(60, 20)
        Me.TextBox6.TabIndex = 19
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.SlateGray
        Me.Label19.Location = New System.Drawing.Point(119, 128)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 13)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "litros/seg"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.SlateGray
        Me.Label20.Location = New System.Drawing.Point(119, 103)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 13)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "litros/min"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.SlateGray
        Me.Label21.Location = New System.Drawing.Point(120, 77)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 13)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "litros/hora"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.SlateGray
        Me.Label22.Location = New System.Drawing.Point(120, 52)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 13)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "m³/h"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label18.Location = New System.Drawing.Point(53, 26)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 13)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Caudal Fornecido"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label25.Location = New System.Drawing.Point(1, 175)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 13)
        Me.Label25.TabIndex = 31
        Me.Label25.Text = "Opção 1"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label26.Location = New System.Drawing.Point(1, 200)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 13)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = " Opção 2"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label27.Location = New System.Drawing.Point(1, 225)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(54, 13)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "Opção 3"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPesquisa.Location = New System.Drawing.Point(389, 170)
        Me.btnPesquisa.Name = "btnPesquisa"
        Me.btnPesquisa.Size = New System.Drawing.Size(27, 23)
        Me.btnPesquisa.TabIndex = 6
        Me.btnPesquisa.Text = ">>"
        Me.btnPesquisa.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.txtSaida)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtAltura)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtmh)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtlseg)
        Me.GroupBox1.Controls.Add(Me.txtLitHora)
        Me.GroupBox1.Controls.Add(Me.txtlmin)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(227, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(189, 159)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dados para Pesquisa"
        Me.GroupBox1.Visible = False
        '
        'txtSaida
        '
        Me.txtSaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.txtSaida.Location = New System.Drawing.Point(114, 46)
        Me.txtSaida.Name = "txtSaida"
        Me.txtSaida.Size = New System.Drawing.Size(60, 20)
        Me.txtSaida.TabIndex = 10
        Me.txtSaida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaida.Visible = False
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.SlateGray
        Me.Label38.Location = New System.Drawing.Point(1, 49)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(111, 13)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "Saída (mca)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label38.Visible = False
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.SlateGray
        Me.Label17.Location = New System.Drawing.Point(1, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(111, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Altura (m)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAltura
        '
        Me.txtAltura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAltura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.txtAltura.Location = New System.Drawing.Point(114, 20)
        Me.txtAltura.Name = "txtAltura"
        Me.txtAltura.Size = New System.Drawing.Size(60, 20)
        Me.txtAltura.TabIndex = 1
        Me.txtAltura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.SlateGray
        Me.Label16.Location = New System.Drawing.Point(1, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Caudal (litros/seg)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.SlateGray
        Me.Label15.Location = New System.Drawing.Point(1, 110)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Caudal (litros/min)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.SlateGray
        Me.Label14.Location = New System.Drawing.Point(1, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Caudal (litros/hora)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtmh
        '
        Me.txtmh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.txtmh.Location = New System.Drawing.Point(114, 56)
        Me.txtmh.Name = "txtmh"
        Me.txtmh.Size = New System.Drawing.Size(60, 20)
        Me.txtmh.TabIndex = 8
        Me.txtmh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.SlateGray
        Me.Label6.Location = New System.Drawing.Point(1, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Caudal (m³/h)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtlseg
        '
        Me.txtlseg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlseg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.txtlseg.Location = New System.Drawing.Point(114, 133)
        Me.txtlseg.Name = "txtlseg"
        Me.txtlseg.Size = New System.Drawing.Size(60, 20)
        Me.txtlseg.TabIndex = 4
        Me.txtlseg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLitHora
        '
        Me.txtLitHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLitHora.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.txtLitHora.Location = New System.Drawing.Point(114, 82)
        Me.txtLitHora.Name = "txtLitHora"
        Me.txtLitHora.Size = New System.Drawing.Size(60, 20)
        Me.txtLitHora.TabIndex = 2
        Me.txtLitHora.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtlmin
        '
        Me.txtlmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlmin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.txtlmin.Location = New System.Drawing.Point(114, 107)
        Me.txtlmin.Name = "txtlmin"
        Me.txtlmin.Size = New System.Drawing.Size(60, 20)
        Me.txtlmin.TabIndex = 3
        Me.txtlmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(102, 233)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(131, 20)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Diâm. conjunto (D)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(102, 209)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(131, 20)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "Tipo de saída (S)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(102, 161)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 20)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Altura do motor (M)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(102, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 20)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Altura da Bomba (B)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(102, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 20)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Motor (hp / kw)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(102, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 20)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Caudal Min / Altura"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightBlue
        Me.Label4.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Window
        Me.Label4.Location = New System.Drawing.Point(170, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 30)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl23
        '
        Me.lbl23.BackColor = System.Drawing.Color.LightBlue
        Me.lbl23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl23.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl23.Location = New System.Drawing.Point(8, 482)
        Me.lbl23.Name = "lbl23"
        Me.lbl23.Size = New System.Drawing.Size(87, 18)
        Me.lbl23.TabIndex = 34
        Me.lbl23.Text = "BF20S"
        Me.lbl23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl22
        '
        Me.lbl22.BackColor = System.Drawing.Color.LightBlue
        Me.lbl22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl22.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl22.Location = New System.Drawing.Point(8, 462)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(87, 18)
        Me.lbl22.TabIndex = 33
        Me.lbl22.Text = "BF20S"
        Me.lbl22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl21
        '
        Me.lbl21.BackColor = System.Drawing.Color.LightBlue
        Me.lbl21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl21.Location = New System.Drawing.Point(8, 442)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(87, 18)
        Me.lbl21.TabIndex = 32
        Me.lbl21.Text = "BF20S"
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl20
        '
        Me.lbl20.BackColor = System.Drawing.Color.LightBlue
        Me.lbl20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl20.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl20.Location = New System.Drawing.Point(8, 422)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(87, 18)
        Me.lbl20.TabIndex = 31
        Me.lbl20.Text = "BF20S"
        Me.lbl20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl19
        '
        Me.lbl19.BackColor = System.Drawing.Color.LightBlue
        Me.lbl19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl19.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl19.Location = New System.Drawing.Point(8, 402)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(87, 18)
        Me.lbl19.TabIndex = 30
        Me.lbl19.Text = "BF20S"
        Me.lbl19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl18
        '
        Me.lbl18.BackColor = System.Drawing.Color.LightBlue
        Me.lbl18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl18.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl18.Location = New System.Drawing.Point(8, 382)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(87, 18)
        Me.lbl18.TabIndex = 29
        Me.lbl18.Text = "BF20S"
        Me.lbl18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl17
        '
        Me.lbl17.BackColor = System.Drawing.Color.LightBlue
        Me.lbl17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl17.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl17.Location = New System.Drawing.Point(8, 362)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(87, 18)
        Me.lbl17.TabIndex = 28
        Me.lbl17.Text = "BF20S"
        Me.lbl17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl16
        '
        Me.lbl16.BackColor = System.Drawing.Color.LightBlue
        Me.lbl16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl16.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl16.Location = New System.Drawing.Point(8, 342)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(87, 18)
        Me.lbl16.TabIndex = 27
        Me.lbl16.Text = "BF20S"
        Me.lbl16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl15
        '
        Me.lbl15.BackColor = System.Drawing.Color.LightBlue
        Me.lbl15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl15.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl15.Location = New System.Drawing.Point(8, 322)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(87, 18)
        Me.lbl15.TabIndex = 26
        Me.lbl15.Text = "BF20S"
        Me.lbl15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl14
        '
        Me.lbl14.BackColor = System.Drawing.Color.LightBlue
        Me.lbl14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl14.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl14.Location = New System.Drawing.Point(8, 302)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(87, 18)
        Me.lbl14.TabIndex = 25
        Me.lbl14.Text = "BF20S"
        Me.lbl14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl13
        '
        Me.lbl13.BackColor = System.Drawing.Color.LightBlue
        Me.lbl13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl13.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl13.Location = New System.Drawing.Point(8, 282)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(87, 18)
        Me.lbl13.TabIndex = 24
        Me.lbl13.Text = "BF20S"
        Me.lbl13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl12
        '
        Me.lbl12.BackColor = System.Drawing.Color.LightBlue
        Me.lbl12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl12.Location = New System.Drawing.Point(8, 262)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(87, 18)
        Me.lbl12.TabIndex = 23
        Me.lbl12.Text = "BF20S"
        Me.lbl12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl11
        '
        Me.lbl11.BackColor = System.Drawing.Color.LightBlue
        Me.lbl11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl11.Location = New System.Drawing.Point(8, 242)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(87, 18)
        Me.lbl11.TabIndex = 22
        Me.lbl11.Text = "BF20S"
        Me.lbl11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl10
        '
        Me.lbl10.BackColor = System.Drawing.Color.LightBlue
        Me.lbl10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl10.Location = New System.Drawing.Point(8, 222)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(87, 18)
        Me.lbl10.TabIndex = 21
        Me.lbl10.Text = "BF20S"
        Me.lbl10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl9
        '
        Me.lbl9.BackColor = System.Drawing.Color.LightBlue
        Me.lbl9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl9.Location = New System.Drawing.Point(8, 202)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(87, 18)
        Me.lbl9.TabIndex = 20
        Me.lbl9.Text = "BF20S"
        Me.lbl9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl8
        '
        Me.lbl8.BackColor = System.Drawing.Color.LightBlue
        Me.lbl8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl8.Location = New System.Drawing.Point(8, 182)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(87, 18)
        Me.lbl8.TabIndex = 19
        Me.lbl8.Text = "BF20S"
        Me.lbl8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl7
        '
        Me.lbl7.BackColor = System.Drawing.Color.LightBlue
        Me.lbl7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl7.Location = New System.Drawing.Point(8, 162)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(87, 18)
        Me.lbl7.TabIndex = 18
        Me.lbl7.Text = "BF20S"
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl6
        '
        Me.lbl6.BackColor = System.Drawing.Color.LightBlue
        Me.lbl6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl6.Location = New System.Drawing.Point(8, 142)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(87, 18)
        Me.lbl6.TabIndex = 17
        Me.lbl6.Text = "BF20S"
        Me.lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.Color.LightBlue
        Me.lbl5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl5.Location = New System.Drawing.Point(8, 122)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(87, 18)
        Me.lbl5.TabIndex = 16
        Me.lbl5.Text = "BF20S"
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.Color.LightBlue
        Me.lbl4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl4.Location = New System.Drawing.Point(8, 102)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(87, 18)
        Me.lbl4.TabIndex = 15
        Me.lbl4.Text = "BF20S"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(102, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 20)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Caudal Max / Altura"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Panel1.Controls.Add(Me.picBombVert)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.lblAlt)
        Me.Panel1.Controls.Add(Me.lblm3h)
        Me.Panel1.Controls.Add(Me.lblLs)
        Me.Panel1.Controls.Add(Me.lblLm)
        Me.Panel1.Controls.Add(Me.lblVert)
        Me.Panel1.Controls.Add(Me.lblHor)
        Me.Panel1.Controls.Add(Me.Pic2)
        Me.Panel1.Controls.Add(Me.Pic1)
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(328, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(526, 550)
        Me.Panel1.TabIndex = 3
        '
        'picBombVert
        '
        Me.picBombVert.Image = CType(resources.GetObject("picBombVert.Image"), System.Drawing.Image)
        Me.picBombVert.Location = New System.Drawing.Point(454, 197)
        Me.picBombVert.Name = "picBombVert"
        Me.picBombVert.Size = New System.Drawing.Size(62, 99)
        Me.picBombVert.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBombVert.TabIndex = 35
        Me.picBombVert.TabStop = False
        Me.picBombVert.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(370, 182)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(130, 290)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'lblAlt
        '
        Me.lblAlt.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.lblAlt.Location = New System.Drawing.Point(180, 24)
        Me.lblAlt.Name = "lblAlt"
        Me.lblAlt.Size = New System.Drawing.Size(90, 18)
        Me.lblAlt.TabIndex = 14
        Me.lblAlt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlt.Visible = False
        '
        'lblm3h
        '
        Me.lblm3h.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblm3h.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblm3h.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.lblm3h.Location = New System.Drawing.Point(180, 42)
        Me.lblm3h.Name = "lblm3h"
        Me.lblm3h.Size = New System.Drawing.Size(90, 18)
        Me.lblm3h.TabIndex = 15
        Me.lblm3h.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblm3h.Visible = False
        '
        'lblLs
        '
        Me.lblLs.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblLs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.lblLs.Location = New System.Drawing.Point(180, 78)
        Me.lblLs.Name = "lblLs"
        Me.lblLs.Size = New System.Drawing.Size(90, 18)
        Me.lblLs.TabIndex = 16
        Me.lblLs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLs.Visible = False
        '
        'lblLm
        '
        Me.lblLm.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblLm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.lblLm.Location = New System.Drawing.Point(180, 60)
        Me.lblLm.Name = "lblLm"
        Me.lblLm.Size = New System.Drawing.Size(90, 18)
        Me.lblLm.TabIndex = 16
        Me.lblLm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLm.Visible = False
        '
        'lblVert
        '
        Me.lblVert.BackColor = System.Drawing.Color.Yellow
        Me.lblVert.ForeColor = System.Drawing.SystemColors.Window
        Me.lblVert.Location = New System.Drawing.Point(164, 150)
        Me.lblVert.Name = "lblVert"
        Me.lblVert.Size = New System.Drawing.Size(10, 56)
        Me.lblVert.TabIndex = 32
        Me.lblVert.Visible = False
        '
        'lblHor
        '
        Me.lblHor.BackColor = System.Drawing.Color.Yellow
        Me.lblHor.ForeColor = System.Drawing.SystemColors.Window
        Me.lblHor.Location = New System.Drawing.Point(180, 150)
        Me.lblHor.Name = "lblHor"
        Me.lblHor.Size = New System.Drawing.Size(50, 10)
        Me.lblHor.TabIndex = 33
        Me.lblHor.Visible = False
        '
        'Pic2
        '
        Me.Pic2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.Pic2.Location = New System.Drawing.Point(270, 2)
        Me.Pic2.Name = "Pic2"
        Me.Pic2.Size = New System.Drawing.Size(252, 172)
        Me.Pic2.TabIndex = 13
        Me.Pic2.TabStop = False
        '
        'Pic1
        '
        Me.Pic1.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Pic1.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Pic1.Location = New System.Drawing.Point(51, 24)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(301, 451)
        Me.Pic1.TabIndex = 12
        Me.Pic1.TabStop = False
        Me.Pic1.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(102, 257)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(131, 20)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Peso da Bomba"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPeso
        '
        Me.lblPeso.BackColor = System.Drawing.Color.CadetBlue
        Me.lblPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeso.ForeColor = System.Drawing.SystemColors.Window
        Me.lblPeso.Location = New System.Drawing.Point(233, 257)
        Me.lblPeso.Name = "lblPeso"
        Me.lblPeso.Size = New System.Drawing.Size(95, 20)
        Me.lblPeso.TabIndex = 55
        Me.lblPeso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiam
        '
        Me.lblDiam.BackColor = System.Drawing.Color.CadetBlue
        Me.lblDiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiam.ForeColor = System.Drawing.SystemColors.Window
        Me.lblDiam.Location = New System.Drawing.Point(233, 233)
        Me.lblDiam.Name = "lblDiam"
        Me.lblDiam.Size = New System.Drawing.Size(95, 20)
        Me.lblDiam.TabIndex = 54
        Me.lblDiam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSaida
        '
        Me.lblSaida.BackColor = System.Drawing.Color.CadetBlue
        Me.lblSaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaida.ForeColor = System.Drawing.SystemColors.Window
        Me.lblSaida.Location = New System.Drawing.Point(233, 209)
        Me.lblSaida.Name = "lblSaida"
        Me.lblSaida.Size = New System.Drawing.Size(95, 20)
        Me.lblSaida.TabIndex = 53
        Me.lblSaida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHGrup
        '
        Me.lblHGrup.BackColor = System.Drawing.Color.CadetBlue
        Me.lblHGrup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHGrup.ForeColor = System.Drawing.SystemColors.Window
        Me.lblHGrup.Location = New System.Drawing.Point(233, 185)
        Me.lblHGrup.Name = "lblHGrup"
        Me.lblHGrup.Size = New System.Drawing.Size(95, 20)
        Me.lblHGrup.TabIndex = 52
        Me.lblHGrup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHbomb
        '
        Me.lblHbomb.BackColor = System.Drawing.Color.CadetBlue
        Me.lblHbomb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHbomb.ForeColor = System.Drawing.SystemColors.Window
        Me.lblHbomb.Location = New System.Drawing.Point(233, 137)
        Me.lblHbomb.Name = "lblHbomb"
        Me.lblHbomb.Size = New System.Drawing.Size(95, 20)
        Me.lblHbomb.TabIndex = 50
        Me.lblHbomb.Text = "1450mm"
        Me.lblHbomb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHpKw
        '
        Me.lblHpKw.BackColor = System.Drawing.Color.CadetBlue
        Me.lblHpKw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpKw.ForeColor = System.Drawing.SystemColors.Window
        Me.lblHpKw.Location = New System.Drawing.Point(233, 113)
        Me.lblHpKw.Name = "lblHpKw"
        Me.lblHpKw.Size = New System.Drawing.Size(95, 20)
        Me.lblHpKw.TabIndex = 48
        Me.lblHpKw.Text = "4523,8"
        Me.lblHpKw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQminAlt
        '
        Me.lblQminAlt.BackColor = System.Drawing.Color.CadetBlue
        Me.lblQminAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQminAlt.ForeColor = System.Drawing.SystemColors.Window
        Me.lblQminAlt.Location = New System.Drawing.Point(233, 89)
        Me.lblQminAlt.Name = "lblQminAlt"
        Me.lblQminAlt.Size = New System.Drawing.Size(95, 20)
        Me.lblQminAlt.TabIndex = 47
        Me.lblQminAlt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHmot
        '
        Me.lblHmot.BackColor = System.Drawing.Color.CadetBlue
        Me.lblHmot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHmot.ForeColor = System.Drawing.SystemColors.Window
        Me.lblHmot.Location = New System.Drawing.Point(233, 161)
        Me.lblHmot.Name = "lblHmot"
        Me.lblHmot.Size = New System.Drawing.Size(95, 20)
        Me.lblHmot.TabIndex = 51
        Me.lblHmot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(102, 185)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 20)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Altura do grupo (H)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQmaxAlt
        '
        Me.lblQmaxAlt.BackColor = System.Drawing.Color.CadetBlue
        Me.lblQmaxAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQmaxAlt.ForeColor = System.Drawing.SystemColors.Window
        Me.lblQmaxAlt.Location = New System.Drawing.Point(233, 65)
        Me.lblQmaxAlt.Name = "lblQmaxAlt"
        Me.lblQmaxAlt.Size = New System.Drawing.Size(95, 20)
        Me.lblQmaxAlt.TabIndex = 45
        Me.lblQmaxAlt.Text = " 80m³/h      146m"
        Me.lblQmaxAlt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightBlue
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 620)
        Me.Label2.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(328, 42)
        Me.Label3.TabIndex = 35
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label28.Location = New System.Drawing.Point(18, 9)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(59, 25)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "Bombas"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Location = New System.Drawing.Point(80, 9)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(63, 25)
        Me.Label29.TabIndex = 36
        Me.Label29.Text = "Utilidades"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Location = New System.Drawing.Point(146, 9)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 25)
        Me.Label30.TabIndex = 37
        Me.Label30.Text = " Sair"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblTapaIdiomas)
        Me.Panel3.Controls.Add(Me.picUK)
        Me.Panel3.Controls.Add(Me.picFR)
        Me.Panel3.Controls.Add(Me.picES)
        Me.Panel3.Controls.Add(Me.picPT)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.lblPrint)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.lblBorda)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(898, 678)
        Me.Panel3.TabIndex = 39
        '
        'picUK
        '
        Me.picUK.Image = CType(resources.GetObject("picUK.Image"), System.Drawing.Image)
        Me.picUK.Location = New System.Drawing.Point(848, 22)
        Me.picUK.Name = "picUK"
        Me.picUK.Size = New System.Drawing.Size(22, 14)
        Me.picUK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUK.TabIndex = 71
        Me.picUK.TabStop = False
        '
        'picFR
        '
        Me.picFR.Image = CType(resources.GetObject("picFR.Image"), System.Drawing.Image)
        Me.picFR.Location = New System.Drawing.Point(819, 22)
        Me.picFR.Name = "picFR"
        Me.picFR.Size = New System.Drawing.Size(22, 14)
        Me.picFR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFR.TabIndex = 70
        Me.picFR.TabStop = False
        '
        'picES
        '
        Me.picES.Image = CType(resources.GetObject("picES.Image"), System.Drawing.Image)
        Me.picES.Location = New System.Drawing.Point(790, 22)
        Me.picES.Name = "picES"
        Me.picES.Size = New System.Drawing.Size(22, 14)
        Me.picES.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picES.TabIndex = 68
        Me.picES.TabStop = False
        '
        'picPT
        '
        Me.picPT.Image = CType(resources.GetObject("picPT.Image"), System.Drawing.Image)
        Me.picPT.Location = New System.Drawing.Point(761, 22)
        Me.picPT.Name = "picPT"
        Me.picPT.Size = New System.Drawing.Size(22, 14)
        Me.picPT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPT.TabIndex = 63
        Me.picPT.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(-15, 350)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(130, 290)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 61
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(302, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 16)
        Me.Label32.TabIndex = 60
        Me.Label32.Text = "Label32"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(-30, 40)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(130, 250)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 59
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'lblPrint
        '
        Me.lblPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.lblPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrint.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblPrint.Location = New System.Drawing.Point(208, 9)
        Me.lblPrint.Name = "lblPrint"
        Me.lblPrint.Size = New System.Drawing.Size(55, 25)
        Me.lblPrint.TabIndex = 58
        Me.lblPrint.Text = "Imprimir"
        Me.lblPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPrint.Visible = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label40.Location = New System.Drawing.Point(758, 19)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(28, 20)
        Me.Label40.TabIndex = 72
        Me.Label40.Visible = False
        '
        'lblBorda
        '
        Me.lblBorda.Location = New System.Drawing.Point(625, 19)
        Me.lblBorda.Name = "lblBorda"
        Me.lblBorda.Size = New System.Drawing.Size(28, 20)
        Me.lblBorda.TabIndex = 67
        Me.lblBorda.Text = "Bordas"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(735, 1)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(50, 16)
        Me.Label41.TabIndex = 73
        Me.Label41.Text = "Português"
        Me.Label41.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Title = "Guardar onde?"
        '
        'lblTapaIdiomas
        '
        Me.lblTapaIdiomas.Location = New System.Drawing.Point(481, 4)
        Me.lblTapaIdiomas.Name = "lblTapaIdiomas"
        Me.lblTapaIdiomas.Size = New System.Drawing.Size(138, 35)
        Me.lblTapaIdiomas.TabIndex = 74
        Me.lblTapaIdiomas.Text = "lblTapaIdiomas"
        '
        'frmBombas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 641)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MaximumSize = New System.Drawing.Size(900, 680)
        Me.Name = "frmBombas"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selvedor <Bombas Submersíveis>"
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.PanelPreços.ResumeLayout(False)
        Me.PanelPreços.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.picBombVert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.picUK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
