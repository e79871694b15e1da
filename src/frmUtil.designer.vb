<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtil
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCalcTub = New System.Windows.Forms.Button()
        Me.lblVelc = New System.Windows.Forms.Label()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.cmbDiam = New System.Windows.Forms.ComboBox()
        Me.cmbMatTub = New System.Windows.Forms.ComboBox()
        Me.txtDiam = New System.Windows.Forms.TextBox()
        Me.txtComp = New System.Windows.Forms.TextBox()
        Me.txtQls = New System.Windows.Forms.TextBox()
        Me.txtQlm = New System.Windows.Forms.TextBox()
        Me.txtQmh = New System.Windows.Forms.TextBox()
        Me.chkDigit = New System.Windows.Forms.CheckBox()
        Me.chkSelect = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbMotor = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkSec = New System.Windows.Forms.CheckBox()
        Me.chkMet = New System.Windows.Forms.CheckBox()
        Me.lblExtMin = New System.Windows.Forms.Label()
        Me.btnCalcCab = New System.Windows.Forms.Button()
        Me.lblExtMax = New System.Windows.Forms.Label()
        Me.lblSecção = New System.Windows.Forms.Label()
        Me.cmbSecção = New System.Windows.Forms.ComboBox()
        Me.txtMet = New System.Windows.Forms.TextBox()
        Me.opt8 = New System.Windows.Forms.RadioButton()
        Me.opt6 = New System.Windows.Forms.RadioButton()
        Me.opt4 = New System.Windows.Forms.RadioButton()
        Me.chk220 = New System.Windows.Forms.CheckBox()
        Me.chkT400 = New System.Windows.Forms.CheckBox()
        Me.chkD400 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Azure
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(51, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(840, 570)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.btnCalcTub)
        Me.GroupBox2.Controls.Add(Me.lblVelc)
        Me.GroupBox2.Controls.Add(Me.lblResult)
        Me.GroupBox2.Controls.Add(Me.cmbDiam)
        Me.GroupBox2.Controls.Add(Me.cmbMatTub)
        Me.GroupBox2.Controls.Add(Me.txtDiam)
        Me.GroupBox2.Controls.Add(Me.txtComp)
        Me.GroupBox2.Controls.Add(Me.txtQls)
        Me.GroupBox2.Controls.Add(Me.txtQlm)
        Me.GroupBox2.Controls.Add(Me.txtQmh)
        Me.GroupBox2.Controls.Add(Me.chkDigit)
        Me.GroupBox2.Controls.Add(Me.chkSelect)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(431, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(380, 468)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cálcular perdas de carga em condutas rectilíneas"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(148, 387)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 15)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Velocidade do fluído"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(144, 345)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 15)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Perda de carga"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(166, 239)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(169, 19)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Diâmetro N"""
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(142, 281)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(158, 15)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Comprimento do Tubo ( m )"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(142, 205)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 15)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Caudal  ( l/seg )"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(143, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 15)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Caudal  ( l/min )"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(144, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 15)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Caudal  ( m³/h )"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(174, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 15)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Material do Tubo"
        '
        'btnCalcTub
        '
        Me.btnCalcTub.Location = New System.Drawing.Point(277, 432)
        Me.btnCalcTub.Name = "btnCalcTub"
        Me.btnCalcTub.Size = New System.Drawing.Size(41, 23)
        Me.btnCalcTub.TabIndex = 17
        Me.btnCalcTub.Text = ">>>"
        Me.btnCalcTub.UseVisualStyleBackColor = True
        '
        'lblVelc
        '
        Me.lblVelc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVelc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVelc.Location = New System.Drawing.Point(38, 382)
        Me.lblVelc.Name = "lblVelc"
        Me.lblVelc.Size = New System.Drawing.Size(100, 23)
        Me.lblVelc.TabIndex = 16
        Me.lblVelc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResult
        '
        Me.lblResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult.Location = New System.Drawing.Point(38, 340)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(100, 23)
        Me.lblResult.TabIndex = 15
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDiam
        '
        Me.cmbDiam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDiam.FormattingEnabled = True
        Me.cmbDiam.Location = New System.Drawing.Point(38, 237)
        Me.cmbDiam.Name = "cmbDiam"
        Me.cmbDiam.Size = New System.Drawing.Size(122, 24)
        Me.cmbDiam.TabIndex = 14
        '
        'cmbMatTub
        '
        Me.cmbMatTub.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMatTub.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMatTub.FormattingEnabled = True
        Me.cmbMatTub.Items.AddRange(New Object() {"PVC", "Aço galvanizado", "Aço muito corroído"})
        Me.cmbMatTub.Location = New System.Drawing.Point(38, 84)
        Me.cmbMatTub.Name = "cmbMatTub"
        Me.cmbMatTub.Size = New System.Drawing.Size(130, 24)
        Me.cmbMatTub.TabIndex = 13
        '
        'txtDiam
        '
        Me.txtDiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiam.Location = New System.Drawing.Point(38, 250)
        Me.txtDiam.Name = "txtDiam"
        Me.txtDiam.Size = New System.Drawing.Size(100, 22)
        Me.txtDiam.TabIndex = 12
        Me.txtDiam.Visible = False
        '
        'txtComp
        '
        Me.txtComp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComp.Location = New System.Drawing.Point(38, 276)
        Me.txtComp.Name = "txtComp"
        Me.txtComp.Size = New System.Drawing.Size(100, 22)
        Me.txtComp.TabIndex = 11
        '
        'txtQls
        '
        Me.txtQls.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQls.Location = New System.Drawing.Point(38, 200)
        Me.txtQls.Name = "txtQls"
        Me.txtQls.Size = New System.Drawing.Size(100, 22)
        Me.txtQls.TabIndex = 10
        '
        'txtQlm
        '
        Me.txtQlm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQlm.Location = New System.Drawing.Point(38, 163)
        Me.txtQlm.Name = "txtQlm"
        Me.txtQlm.Size = New System.Drawing.Size(100, 22)
        Me.txtQlm.TabIndex = 9
        '
        'txtQmh
        '
        Me.txtQmh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQmh.Location = New System.Drawing.Point(38, 125)
        Me.txtQmh.Name = "txtQmh"
        Me.txtQmh.Size = New System.Drawing.Size(100, 22)
        Me.txtQmh.TabIndex = 8
        '
        'chkDigit
        '
        Me.chkDigit.AutoSize = True
        Me.chkDigit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDigit.Location = New System.Drawing.Point(160, 38)
        Me.chkDigit.Name = "chkDigit"
        Me.chkDigit.Size = New System.Drawing.Size(98, 19)
        Me.chkDigit.TabIndex = 1
        Me.chkDigit.Text = "Digitar Diam."
        Me.chkDigit.UseVisualStyleBackColor = True
        '
        'chkSelect
        '
        Me.chkSelect.AutoSize = True
        Me.chkSelect.Checked = True
        Me.chkSelect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelect.Location = New System.Drawing.Point(38, 38)
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Size = New System.Drawing.Size(121, 19)
        Me.chkSelect.TabIndex = 0
        Me.chkSelect.Text = "Selecionar Diam."
        Me.chkSelect.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbMotor)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.chkSec)
        Me.GroupBox1.Controls.Add(Me.chkMet)
        Me.GroupBox1.Controls.Add(Me.lblExtMin)
        Me.GroupBox1.Controls.Add(Me.btnCalcCab)
        Me.GroupBox1.Controls.Add(Me.lblExtMax)
        Me.GroupBox1.Controls.Add(Me.lblSecção)
        Me.GroupBox1.Controls.Add(Me.cmbSecção)
        Me.GroupBox1.Controls.Add(Me.txtMet)
        Me.GroupBox1.Controls.Add(Me.opt8)
        Me.GroupBox1.Controls.Add(Me.opt6)
        Me.GroupBox1.Controls.Add(Me.opt4)
        Me.GroupBox1.Controls.Add(Me.chk220)
        Me.GroupBox1.Controls.Add(Me.chkT400)
        Me.GroupBox1.Controls.Add(Me.chkD400)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(28, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(380, 468)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cálcular secções de cabos elétricos (50hz)"
        '
        'cmbMotor
        '
        Me.cmbMotor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMotor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMotor.FormattingEnabled = True
        Me.cmbMotor.Location = New System.Drawing.Point(31, 169)
        Me.cmbMotor.MaxDropDownItems = 15
        Me.cmbMotor.Name = "cmbMotor"
        Me.cmbMotor.Size = New System.Drawing.Size(121, 24)
        Me.cmbMotor.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label14.Location = New System.Drawing.Point(28, 193)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Label14"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(160, 173)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 15)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Motores (Potência)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(120, 402)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(220, 15)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Extensão mínima após secção anterior"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(120, 364)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 15)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Extensão máxima"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(120, 330)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 15)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Secção"
        '
        'chkSec
        '
        Me.chkSec.AutoSize = True
        Me.chkSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSec.Location = New System.Drawing.Point(145, 260)
        Me.chkSec.Name = "chkSec"
        Me.chkSec.Size = New System.Drawing.Size(104, 19)
        Me.chkSec.TabIndex = 15
        Me.chkSec.Text = "Secção (mm²)"
        Me.chkSec.UseVisualStyleBackColor = True
        '
        'chkMet
        '
        Me.chkMet.AutoSize = True
        Me.chkMet.Checked = True
        Me.chkMet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMet.Location = New System.Drawing.Point(145, 218)
        Me.chkMet.Name = "chkMet"
        Me.chkMet.Size = New System.Drawing.Size(99, 19)
        Me.chkMet.TabIndex = 14
        Me.chkMet.Text = "Extensão (m)"
        Me.chkMet.UseVisualStyleBackColor = True
        '
        'lblExtMin
        '
        Me.lblExtMin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExtMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtMin.Location = New System.Drawing.Point(31, 397)
        Me.lblExtMin.Name = "lblExtMin"
        Me.lblExtMin.Size = New System.Drawing.Size(83, 23)
        Me.lblExtMin.TabIndex = 13
        Me.lblExtMin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCalcCab
        '
        Me.btnCalcCab.Location = New System.Drawing.Point(305, 432)
        Me.btnCalcCab.Name = "btnCalcCab"
        Me.btnCalcCab.Size = New System.Drawing.Size(41, 23)
        Me.btnCalcCab.TabIndex = 12
        Me.btnCalcCab.Text = ">>>"
        Me.btnCalcCab.UseVisualStyleBackColor = True
        '
        'lblExtMax
        '
        Me.lblExtMax.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExtMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtMax.Location = New System.Drawing.Point(31, 359)
        Me.lblExtMax.Name = "lblExtMax"
        Me.lblExtMax.Size = New System.Drawing.Size(83, 23)
        Me.lblExtMax.TabIndex = 11
        Me.lblExtMax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecção
        '
        Me.lblSecção.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSecção.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecção.Location = New System.Drawing.Point(31, 325)
        Me.lblSecção.Name = "lblSecção"
        Me.lblSecção.Size = New System.Drawing.Size(83, 23)
        Me.lblSecção.TabIndex = 10
        Me.lblSecção.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSecção
        '
        Me.cmbSecção.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSecção.Enabled = False
        Me.cmbSecção.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSecção.FormattingEnabled = True
        Me.cmbSecção.Location = New System.Drawing.Point(31, 253)
        Me.cmbSecção.Name = "cmbSecção"
        Me.cmbSecção.Size = New System.Drawing.Size(100, 24)
        Me.cmbSecção.TabIndex = 8
        '
        'txtMet
        '
        Me.txtMet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMet.Location = New System.Drawing.Point(31, 214)
        Me.txtMet.Name = "txtMet"
        Me.txtMet.Size = New System.Drawing.Size(100, 22)
        Me.txtMet.TabIndex = 7
        '
        'opt8
        '
        Me.opt8.AutoSize = True
        Me.opt8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt8.Location = New System.Drawing.Point(177, 137)
        Me.opt8.Name = "opt8"
        Me.opt8.Size = New System.Drawing.Size(59, 19)
        Me.opt8.TabIndex = 5
        Me.opt8.Text = "8 polg"
        Me.opt8.UseVisualStyleBackColor = True
        '
        'opt6
        '
        Me.opt6.AutoSize = True
        Me.opt6.Checked = True
        Me.opt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt6.Location = New System.Drawing.Point(103, 137)
        Me.opt6.Name = "opt6"
        Me.opt6.Size = New System.Drawing.Size(59, 19)
        Me.opt6.TabIndex = 4
        Me.opt6.TabStop = True
        Me.opt6.Text = "6 polg"
        Me.opt6.UseVisualStyleBackColor = True
        '
        'opt4
        '
        Me.opt4.AutoSize = True
        Me.opt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt4.Location = New System.Drawing.Point(31, 137)
        Me.opt4.Name = "opt4"
        Me.opt4.Size = New System.Drawing.Size(59, 19)
        Me.opt4.TabIndex = 3
        Me.opt4.Text = "4 polg"
        Me.opt4.UseVisualStyleBackColor = True
        '
        'chk220
        '
        Me.chk220.AutoSize = True
        Me.chk220.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk220.Location = New System.Drawing.Point(31, 104)
        Me.chk220.Name = "chk220"
        Me.chk220.Size = New System.Drawing.Size(123, 19)
        Me.chk220.TabIndex = 2
        Me.chk220.Text = "Motor ( 1 x 230v ) "
        Me.chk220.UseVisualStyleBackColor = True
        '
        'chkT400
        '
        Me.chkT400.AutoSize = True
        Me.chkT400.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkT400.Location = New System.Drawing.Point(31, 71)
        Me.chkT400.Name = "chkT400"
        Me.chkT400.Size = New System.Drawing.Size(216, 19)
        Me.chkT400.TabIndex = 1
        Me.chkT400.Text = "Motor Arranque Triângulo (3x400v)"
        Me.chkT400.UseVisualStyleBackColor = True
        '
        'chkD400
        '
        Me.chkD400.AutoSize = True
        Me.chkD400.Checked = True
        Me.chkD400.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkD400.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkD400.Location = New System.Drawing.Point(31, 42)
        Me.chkD400.Name = "chkD400"
        Me.chkD400.Size = New System.Drawing.Size(203, 19)
        Me.chkD400.TabIndex = 0
        Me.chkD400.Text = "Motor Arranque Directo (3x400v)"
        Me.chkD400.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.Window
        Me.Label13.Location = New System.Drawing.Point(416, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 15)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Label13"
        '
        'frmUtil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmUtil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opt8 As System.Windows.Forms.RadioButton
    Friend WithEvents opt6 As System.Windows.Forms.RadioButton
    Friend WithEvents opt4 As System.Windows.Forms.RadioButton
    Friend WithEvents chk220 As System.Windows.Forms.CheckBox
    Friend WithEvents chkT400 As System.Windows.Forms.CheckBox
    Friend WithEvents chkD400 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSec As System.Windows.Forms.CheckBox
    Friend WithEvents chkMet As System.Windows.Forms.CheckBox
    Friend WithEvents lblExtMin As System.Windows.Forms.Label
    Friend WithEvents btnCalcCab As System.Windows.Forms.Button
    Friend WithEvents lblExtMax As System.Windows.Forms.Label
    Friend WithEvents lblSecção As System.Windows.Forms.Label
    Friend WithEvents cmbSecção As System.Windows.Forms.ComboBox
    Friend WithEvents txtMet As System.Windows.Forms.TextBox
    Friend WithEvents cmbMotor As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCalcTub As System.Windows.Forms.Button
    Friend WithEvents lblVelc As System.Windows.Forms.Label
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents cmbDiam As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMatTub As System.Windows.Forms.ComboBox
    Friend WithEvents txtDiam As System.Windows.Forms.TextBox
    Friend WithEvents txtComp As System.Windows.Forms.TextBox
    Friend WithEvents txtQls As System.Windows.Forms.TextBox
    Friend WithEvents txtQlm As System.Windows.Forms.TextBox
    Friend WithEvents txtQmh As System.Windows.Forms.TextBox
    Friend WithEvents chkDigit As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelect As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
