<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreços
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreços))
        Me.btnCancela = New System.Windows.Forms.Button
        Me.btnNova = New System.Windows.Forms.Button
        Me.btnAceita = New System.Windows.Forms.Button
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tscmbFam = New System.Windows.Forms.ToolStripComboBox
        Me.tscmbMat = New System.Windows.Forms.ToolStripComboBox
        Me.tscmbBombas = New System.Windows.Forms.ToolStripComboBox
        Me.tsbtnPreç = New System.Windows.Forms.ToolStripButton
        Me.tsbtnDescont = New System.Windows.Forms.ToolStripButton
        Me.tsbtnGuard = New System.Windows.Forms.ToolStripButton
        Me.tsbtnCompil = New System.Windows.Forms.ToolStripButton
        Me.tsbtnVoltar = New System.Windows.Forms.ToolStripButton
        Me.dgvPreç = New System.Windows.Forms.DataGridView
        Me.dgvDescont = New System.Windows.Forms.DataGridView
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgvPreç, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDescont, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancela
        '
        Me.btnCancela.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCancela.Location = New System.Drawing.Point(210, 81)
        Me.btnCancela.Name = "btnCancela"
        Me.btnCancela.Size = New System.Drawing.Size(75, 23)
        Me.btnCancela.TabIndex = 9
        Me.btnCancela.Text = "Cancelar"
        Me.btnCancela.UseVisualStyleBackColor = False
        '
        'btnNova
        '
        Me.btnNova.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNova.Location = New System.Drawing.Point(21, 81)
        Me.btnNova.Name = "btnNova"
        Me.btnNova.Size = New System.Drawing.Size(97, 23)
        Me.btnNova.TabIndex = 8
        Me.btnNova.Text = "Nova password"
        Me.btnNova.UseVisualStyleBackColor = False
        '
        'btnAceita
        '
        Me.btnAceita.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAceita.Location = New System.Drawing.Point(305, 81)
        Me.btnAceita.Name = "btnAceita"
        Me.btnAceita.Size = New System.Drawing.Size(75, 23)
        Me.btnAceita.TabIndex = 7
        Me.btnAceita.Text = "Continuar"
        Me.btnAceita.UseVisualStyleBackColor = False
        '
        'txtPass
        '
        Me.txtPass.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPass.Location = New System.Drawing.Point(21, 39)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(152, 26)
        Me.txtPass.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(21, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Inserir password"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscmbFam, Me.tscmbMat, Me.tscmbBombas, Me.tsbtnPreç, Me.tsbtnDescont, Me.tsbtnGuard, Me.tsbtnCompil, Me.tsbtnVoltar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(796, 30)
        Me.ToolStrip1.TabIndex = 10
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tscmbFam
        '
        Me.tscmbFam.AutoSize = False
        Me.tscmbFam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbFam.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscmbFam.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tscmbFam.Items.AddRange(New Object() {"Submersíveis", "Verticais"})
        Me.tscmbFam.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.tscmbFam.MaxDropDownItems = 20
        Me.tscmbFam.Name = "tscmbFam"
        Me.tscmbFam.Size = New System.Drawing.Size(100, 24)
        '
        'tscmbMat
        '
        Me.tscmbMat.AutoSize = False
        Me.tscmbMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbMat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscmbMat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tscmbMat.Items.AddRange(New Object() {"304", "316"})
        Me.tscmbMat.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.tscmbMat.MaxDropDownItems = 20
        Me.tscmbMat.Name = "tscmbMat"
        Me.tscmbMat.Size = New System.Drawing.Size(60, 24)
        '
        'tscmbBombas
        '
        Me.tscmbBombas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbBombas.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscmbBombas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tscmbBombas.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.tscmbBombas.MaxDropDownItems = 20
        Me.tscmbBombas.Name = "tscmbBombas"
        Me.tscmbBombas.Size = New System.Drawing.Size(80, 24)
        '
        'tsbtnPreç
        '
        Me.tsbtnPreç.Image = CType(resources.GetObject("tsbtnPreç.Image"), System.Drawing.Image)
        Me.tsbtnPreç.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPreç.Name = "tsbtnPreç"
        Me.tsbtnPreç.Size = New System.Drawing.Size(65, 27)
        Me.tsbtnPreç.Text = "Preços  "
        '
        'tsbtnDescont
        '
        Me.tsbtnDescont.Image = CType(resources.GetObject("tsbtnDescont.Image"), System.Drawing.Image)
        Me.tsbtnDescont.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDescont.Name = "tsbtnDescont"
        Me.tsbtnDescont.Size = New System.Drawing.Size(83, 27)
        Me.tsbtnDescont.Text = "Descontos  "
        '
        'tsbtnGuard
        '
        Me.tsbtnGuard.Image = CType(resources.GetObject("tsbtnGuard.Image"), System.Drawing.Image)
        Me.tsbtnGuard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnGuard.Name = "tsbtnGuard"
        Me.tsbtnGuard.Size = New System.Drawing.Size(72, 27)
        Me.tsbtnGuard.Text = "Guardar  "
        '
        'tsbtnCompil
        '
        Me.tsbtnCompil.Image = CType(resources.GetObject("tsbtnCompil.Image"), System.Drawing.Image)
        Me.tsbtnCompil.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCompil.Name = "tsbtnCompil"
        Me.tsbtnCompil.Size = New System.Drawing.Size(109, 27)
        Me.tsbtnCompil.Text = "Compilar Preços  "
        '
        'tsbtnVoltar
        '
        Me.tsbtnVoltar.Image = CType(resources.GetObject("tsbtnVoltar.Image"), System.Drawing.Image)
        Me.tsbtnVoltar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnVoltar.Name = "tsbtnVoltar"
        Me.tsbtnVoltar.Size = New System.Drawing.Size(104, 27)
        Me.tsbtnVoltar.Text = "Voltar a bombas"
        '
        'dgvPreç
        '
        Me.dgvPreç.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvPreç.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPreç.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPreç.Location = New System.Drawing.Point(24, 159)
        Me.dgvPreç.Name = "dgvPreç"
        Me.dgvPreç.Size = New System.Drawing.Size(152, 86)
        Me.dgvPreç.TabIndex = 11
        Me.dgvPreç.Visible = False
        '
        'dgvDescont
        '
        Me.dgvDescont.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvDescont.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDescont.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDescont.Location = New System.Drawing.Point(228, 159)
        Me.dgvDescont.Name = "dgvDescont"
        Me.dgvDescont.Size = New System.Drawing.Size(152, 86)
        Me.dgvDescont.TabIndex = 12
        Me.dgvDescont.Visible = False
        '
        'frmPreços
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 369)
        Me.Controls.Add(Me.dgvDescont)
        Me.Controls.Add(Me.dgvPreç)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.btnCancela)
        Me.Controls.Add(Me.btnNova)
        Me.Controls.Add(Me.btnAceita)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPreços"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvPreç, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDescont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancela As System.Windows.Forms.Button
    Friend WithEvents btnNova As System.Windows.Forms.Button
    Friend WithEvents btnAceita As System.Windows.Forms.Button
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnPreç As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnDescont As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnGuard As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvPreç As System.Windows.Forms.DataGridView
    Friend WithEvents dgvDescont As System.Windows.Forms.DataGridView
    Friend WithEvents tsbtnCompil As System.Windows.Forms.ToolStripButton
    Friend WithEvents tscmbBombas As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsbtnVoltar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tscmbFam As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tscmbMat As System.Windows.Forms.ToolStripComboBox
End Class
