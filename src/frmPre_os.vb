Imports System.Data.OleDb

''' <summary>
''' Password-gated editor for pump prices and client discounts. The password is the NumCod value of
''' the TabDefinProg row with ID 4. Once it is accepted, the form embeds itself in frmBombas and
''' offers two grids that are loaded from and saved to the database through OleDb adapters.
''' </summary>
Public Class frmPreços
    ''' <summary>
    ''' Holds the frmBombas title while this form has replaced it with its own caption, so
    ''' tsbtnVoltar_Click1 can put the original back.
    ''' </summary>
    Private NomeForm As String
    ''' <summary>
    ''' Last cell left in dgvPreç. dgvPreç_CellLeave sets it, dgvPreç_SelectionChanged reads it to
    ''' validate that cell, and tsbtnGuard_Click overwrites it with the current cell before saving.
    ''' </summary>
    Private RowP, ColP As Integer
    ''' <summary>
    ''' Same role as RowP/ColP, but for dgvDescont, through dgvDescont_CellLeave and
    ''' dgvDescont_SelectionChanged.
    ''' </summary>
    Private RowD, ColD As Integer

    ''' <summary>
    ''' Losing activation hands control back to the main form, which VisibleChanged disables while
    ''' this form is shown.
    ''' </summary>
    Private Sub frmPreços_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmBombas.Enabled = True
    End Sub

    ''' <summary>
    ''' Items(0) needs both combos to hold at least one item at design time, or the load throws.
    ''' </summary>
    Private Sub frmPreços_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPass.Focus()
        tscmbFam.Text = tscmbFam.Items(0)
        tscmbMat.Text = tscmbMat.Items(0)
    End Sub

    ''' <summary>
    ''' While this form is showing, the main form is locked and any previously typed password is
    ''' wiped; hiding the form unlocks the main form again.
    ''' </summary>
    Private Sub frmPassword_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            frmBombas.Enabled = False
            txtPass.Text = ""
        Else
            frmBombas.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Label1.Text doubles as the state of the password dialog, and btnAceita_Click branches on it.
    ''' Setting this exact text starts the change-password sequence.
    ''' </summary>
    Private Sub btnNova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNova.Click
        txtPass.Text = ""
        Label1.Text = "Digitar password actual."
    End Sub

    ''' <summary>
    ''' Resetting the label means the next time the form is shown it starts in plain login mode, not
    ''' halfway through a password change.
    ''' </summary>
    Private Sub btnCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancela.Click
        Label1.Text = "Inserir password"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' The stored password is re-read on every click, then Label1.Text picks the step. "Digitar
    ''' password actual." verifies the current password, "Digitar nova password." captures the new
    ''' one, and "Repitar nova password." confirms and saves it. Any other label text is a normal
    ''' login that opens the editor.
    ''' </summary>
    Private Sub btnAceita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceita.Click
        ' Neither grid mode is marked as selected when the editor opens; the user picks prices or
        ' discounts from the toolbar.
        tsbtnPreç.Checked = False
        tsbtnDescont.Checked = False
        Dim cnCon As New OleDbConnection
        cnCon.ConnectionString = StrConexão
        Dim cmLer As OleDbCommand
        cmLer = cnCon.CreateCommand()
        ' The whole table is read and scanned for the ID 4 row, so the other rows are ignored.
        cmLer.CommandText = "SELECT * FROM TabDefinProg"
        cnCon.Open()
        Dim drAler As OleDbDataReader
        drAler = cmLer.ExecuteReader()
        While drAler.Read()
            ' The loop stops at the first ID 4 row. If there is none, stg keeps whatever value it
            ' held before this click.
            If drAler("ID") = 4 Then
                ' A NULL password is treated as an empty string, so an empty entry then matches
                ' it.
                If Not IsDBNull(drAler("NumCod")) Then
                    stg = drAler("NumCod")
                Else
                    stg = ""
                End If
                Exit While
            End If
        End While
        drAler.Close()
        cnCon.Close()
        ' Step one of a change: the current password must match before a new one is asked for.
        If Label1.Text = "Digitar password actual." Then
            If stg = txtPass.Text Then
                Label1.Text = ""
                Label1.Text = "Digitar nova password."
            Else
                MsgBox("Password incorrecta.                 ", 16)
                txtPass.Text = ""
                Exit Sub
            End If
            ' The box is emptied so the new password can be typed into the same field.
            txtPass.Text = ""
            txtPass.Focus()
        ElseIf Label1.Text = "Digitar nova password." Then
            ' The first entry of the new password is kept in stg1 until the next click compares
            ' the repeated entry against it.
            Label1.Text = "Repitar nova password."
            stg1 = txtPass.Text
            txtPass.Text = ""
            txtPass.Focus()
        Else
            If Label1.Text = "Repitar nova password." Then
                If txtPass.Text = stg1 Then
                    ' Only the ID 4 row is loaded, and Rows(0) below expects it to exist.
                    strSql = "SELECT * FROM TabDefinProg WHERE Id = 4"
                    Dim daPass As New OleDbDataAdapter
                    Dim dsPass As New DataSet
                    Dim dtPass As New DataTable
                    daPass = New OleDbDataAdapter(strSql, StrConexão)
                    daPass.Fill(dsPass, "TabDefinProg")
                    dtPass = dsPass.Tables("TabDefinProg")
                    dtPass.Rows(0)("NumCod") = txtPass.Text
                    If dsPass.HasChanges Then
                        ' The command builder hooks the adapter and generates the UPDATE from the
                        ' SELECT, so the variable itself is never used again.
                        Dim Tabsws As New OleDbCommandBuilder(daPass)
                        daPass.Update(dsPass, "TabDefinProg")
                        MsgBox("Password modificada com sucesso.        ", 64)
                        ' After a successful change the dialog goes back to login mode and closes.
                        Label1.Text = "Inserir password"
                        Me.Hide()
                        Exit Sub
                    End If
                Else
                    MsgBox("Password incorrecta.                 ", 16)
                    txtPass.Text = ""
                    txtPass.Focus()
                    Exit Sub
                End If
            End If
            ' Plain login: the typed text must equal the stored password.
            If stg <> txtPass.Text Then
                MsgBox("Password incorrecta.                 ", 16)
                txtPass.Text = ""
                txtPass.Focus()
            Else
                ' On success the form becomes an MDI child of frmBombas. The main form's panels
                ' and three labels are hidden and this form fills the client area from the origin.
                Me.MdiParent = frmBombas
                frmBombas.PanelMain.Visible = False
                frmBombas.Panel3.Visible = False
                frmBombas.Panel1.Visible = False
                frmBombas.Enabled = True
                frmBombas.Label28.Visible = False
                frmBombas.Label29.Visible = False
                frmBombas.Label30.Visible = False
                Me.FormBorderStyle = FormBorderStyle.None
                Me.Location = New Point(0, 0)
                ' A zero maximum size means WinForms applies no upper limit, so the fixed size
                ' below is accepted.
                Me.MaximumSize = New Point(0, 0)
                Me.Size = New Point(887, 642)
                ' The password controls are hidden and the toolbar is shown, turning the dialog
                ' into the editor.
                Label1.Visible = False
                txtPass.Visible = False
                btnNova.Visible = False
                btnCancela.Visible = False
                btnAceita.Visible = False
                ToolStrip1.Visible = True
                ' The main title is saved before it is replaced, so tsbtnVoltar_Click1 can restore
                ' it.
                NomeForm = frmBombas.Text
                frmBombas.Text = "Aquafort <Preços de Bombas>"
            End If
        End If
    End Sub
    ''' <summary>
    ''' This handler has no Handles clause, so it only runs if it is wired up elsewhere. It
    ''' re-enables the main form before hiding this one.
    ''' </summary>
    Private Sub btnFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmBombas.Enabled = True
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Switches to price mode. The pump selector is enabled, and the price grid is placed just
    ''' below the toolbar and sized to the form. Its columns are then rebuilt for the selected pump
    ''' and the rows are loaded.
    ''' </summary>
    Private Sub tsbtnPreç_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnPreç.Click
        tscmbBombas.Enabled = True
        dgvPreç.Visible = True
        dgvDescont.Visible = False
        dgvPreç.Location = New Point(0, 30)
        dgvPreç.Size = New Point(890, 613)
        SetUpDgvPreços()
        dgvPreç.ClearSelection()
        tsbtnPreç.Checked = True
        tsbtnDescont.Checked = False
        CarregPreços()
    End Sub

    ''' <summary>
    ''' Switches to discount mode. The discount rows are merged into the client list by client ID
    ''' and shown one row per client, and the pump selector is disabled because discounts do not
    ''' depend on it.
    ''' </summary>
    Private Sub tsbtnDescont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnDescont.Click
        tscmbBombas.Enabled = False
        dgvPreç.Visible = False
        dgvDescont.Visible = True
        dgvDescont.Location = New Point(0, 30)
        dgvDescont.Size = New Point(890, 613)
        tsbtnPreç.Checked = False
        tsbtnDescont.Checked = True
        strSql = "SELECT NumClient,Bomba,Grupo FROM TabPreçosDescontos"
        Dim daDcont As New OleDbDataAdapter
        Dim dsDcont As New DataSet
        Dim dtDcont As New DataTable
        daDcont = New OleDbDataAdapter(strSql, StrConexão)
        daDcont.Fill(dsDcont, "TabPreçosDescontos")
        dtDcont = dsDcont.Tables("TabPreçosDescontos")
        ' Clients are sorted by name, and that order becomes the grid order.
        strSql = "SELECT ID,Nome FROM TabClientes ORDER BY Nome"
        Dim dtClient As New DataTable
        daDcont = New OleDbDataAdapter(strSql, StrConexão)
        daDcont.Fill(dsDcont, "TabClientes")
        dtClient = dsDcont.Tables("TabClientes")
        ' Two empty columns are added to the client table to hold the discounts merged in below.
        dtClient.Columns.Add("Bomba")
        dtClient.Columns.Add("Grupo")
        Dim DRow As DataRow
        For Each DRow In dtClient.Rows
            ' The filter text is built from the client ID; a client with ID 12 gives "NumClient =
            ' 12". Values are copied only when exactly one discount row matches. With zero or
            ' several matches the client's columns stay null and show as 0 below.
            dtDcont.DefaultView.RowFilter = "NumClient = " & DRow("ID") & ""
            If dtDcont.DefaultView.Count = 1 Then
                DRow("Bomba") = dtDcont.DefaultView.Item(0)("Bomba")
                DRow("Grupo") = dtDcont.DefaultView.Item(0)("Grupo")
            End If
        Next
        ' Accepting the changes makes the merged values ordinary local data. The table is only
        ' used to build the grid and is never sent back to the database.
        dtClient.AcceptChanges()
        ' The discount table is only needed for the merge, so it is emptied once the values have
        ' been copied.
        dtDcont.Clear()
        SetUpDgvDescontos()
        ' Z counts the grid rows actually added. It can lag behind the client index because one
        ' client is skipped.
        dgvDescont.Rows.Clear()
        Z = 0
        For Each DRow In dtClient.Rows
            ' The client named "Acerto de stock" never appears in the discount grid, so it can
            ' never receive a discount.
            If Not DRow("Nome") = "Acerto de stock" Then
                dgvDescont.Rows.Add()
                dgvDescont.Rows(Z).Cells(0).Value = DRow("Nome")
                If Not DRow.IsNull("Bomba") Then
                    dgvDescont.Rows(Z).Cells(1).Value = DRow("Bomba")
                Else
                    ' A missing discount is shown as 0 rather than blank.
                    dgvDescont.Rows(Z).Cells(1).Value = 0
                End If
                If Not DRow.IsNull("Grupo") Then
                    dgvDescont.Rows(Z).Cells(2).Value = DRow("Grupo")
                Else
                    dgvDescont.Rows(Z).Cells(2).Value = 0
                End If
                ' The hidden fourth column carries the client ID, which tsbtnGuard_Click uses to
                ' find or create the matching NumClient row.
                dgvDescont.Rows(Z).Cells(3).Value = DRow("ID")
                Z += 1
            End If
        Next
        dgvDescont.ClearSelection()
        dtClient.Clear()
    End Sub

    ''' <summary>
    ''' Undoes the visible effects of a successful login: the main form's panels, labels and title
    ''' come back, and both grids and this form are hidden.
    ''' </summary>
    Private Sub tsbtnVoltar_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnVoltar.Click
        frmBombas.PanelMain.Visible = True
        frmBombas.Panel3.Visible = True
        frmBombas.Panel1.Visible = True
        frmBombas.Enabled = True
        frmBombas.Label28.Visible = True
        frmBombas.Label29.Visible = True
        frmBombas.Label30.Visible = True
        dgvDescont.Visible = False
        dgvPreç.Visible = False
        frmBombas.Text = NomeForm
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' The layout depends on the pump name. Text containing "S" (e.g. "BF10S") gives 12 columns:
    ''' the type plus 11 prices. Text containing "V" (e.g. "BF6V") gives 4 columns. With neither
    ''' letter the grid's columns are left as they were.
    ''' </summary>
    Private Sub SetUpDgvPreços()
        If InStr(tscmbBombas.Text, "S") > 0 Then
            dgvPreç.ColumnCount = 12
            With dgvPreç.ColumnHeadersDefaultCellStyle
                .BackColor = Color.Green
                .ForeColor = Color.White
                .Font = New Font("Arial", 10)
            End With
            With dgvPreç
                .RowHeadersVisible = True
                .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
                .RowHeadersWidth = 20
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "dgvPreç"
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                ' Column 0 holds the pump type and is read-only; the price columns after it are
                ' editable. A doubled quote inside a VB string produces one literal inch mark in
                ' the header.
                .Columns(0).Name = "Bomba    Tipo"
                .Columns(0).ReadOnly = True
                .Columns(0).Width = 70
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(1).Name = "Bomba     Motor 4"""
                .Columns(1).ReadOnly = False
                .Columns(1).Width = 70
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(2).Name = "Bomba     Mot 6"" AD"
                .Columns(2).ReadOnly = False
                .Columns(2).Width = 70
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(3).Name = "Bomba      Mot 6"" ET"
                .Columns(3).ReadOnly = False
                .Columns(3).Width = 70
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(4).Name = "Bomba      Mot 8"" AD"
                .Columns(4).ReadOnly = False
                .Columns(4).Width = 70
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(5).Name = "Bomba      Mot 8"" ET"
                .Columns(5).ReadOnly = False
                .Columns(5).Width = 70
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(6).Name = "Grupo      Mot 4"" Trif"
                .Columns(6).ReadOnly = False
                .Columns(6).Width = 70
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(7).Name = "Grupo    Mot 4"" Mon"
                .Columns(7).ReadOnly = False
                .Columns(7).Width = 72
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(8).Name = "Grupo      Mot 6"" AD"
                .Columns(8).ReadOnly = False
                .Columns(8).Width = 70
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(8).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(9).Name = "Grupo         Mot 6"" ET"
                .Columns(9).ReadOnly = False
                .Columns(9).Width = 70
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(9).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(10).Name = "Grupo         Mot 8"" AD"
                .Columns(10).ReadOnly = False
                .Columns(10).Width = 70
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(10).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(11).Name = "Grupo         Mot 8"" ET"
                .Columns(11).ReadOnly = False
                .Columns(11).Width = 70
                .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(11).SortMode = DataGridViewColumnSortMode.NotSortable
                'Definição das propriedades
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .MultiSelect = False
                .Dock = DockStyle.None
                .AlternatingRowsDefaultCellStyle.BackColor = Color.MintCream
                .EnableHeadersVisualStyles = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.LightSteelBlue
                .RowHeadersDefaultCellStyle.BackColor = Color.LightSteelBlue
                ' Only the second font assignment takes effect, so headers end up in Arial 9.
                .ColumnHeadersDefaultCellStyle.Font = New Font(DefaultFont, FontStyle.Regular)
                .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9)
                .ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
                .Font = New Font("Arial", 9.5)
                .AllowUserToResizeColumns = False
                .AllowUserToResizeRows = False
                .AllowUserToAddRows = False
                .ScrollBars = ScrollBars.Vertical
            End With
        ElseIf InStr(tscmbBombas.Text, "V") > 0 Then
            ' The vertical layout has four columns in this order: type, three-phase group,
            ' single-phase group, pump. CarregPreços and tsbtnGuard_Click follow the same order.
            dgvPreç.ColumnCount = 4
            With dgvPreç.ColumnHeadersDefaultCellStyle
                .BackColor = Color.Green
                .ForeColor = Color.White
                .Font = New Font("Arial", 10)
            End With
            With dgvPreç
                .RowHeadersVisible = True
                .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
                .RowHeadersWidth = 20
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "dgvPreç"
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .Columns(0).Name = "Bomba    Tipo"
                .Columns(0).ReadOnly = True
                .Columns(0).Width = 80
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(1).Name = "Grupo    Trifásico"
                .Columns(1).ReadOnly = False
                .Columns(1).Width = 80
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(2).Name = "Grupo   Monofásico"
                .Columns(2).ReadOnly = False
                .Columns(2).Width = 80
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
                ' ReadOnly is not set here, so this column keeps its default and stays editable.
                .Columns(3).Name = "Bomba             "
                .Columns(3).Width = 80
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
                'Definição das propriedades
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .MultiSelect = False
                .Dock = DockStyle.None
                .AlternatingRowsDefaultCellStyle.BackColor = Color.MintCream
                .EnableHeadersVisualStyles = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.LightSteelBlue
                .RowHeadersDefaultCellStyle.BackColor = Color.LightSteelBlue
                .ColumnHeadersDefaultCellStyle.Font = New Font(DefaultFont, FontStyle.Regular)
                .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9)
                .ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
                .Font = New Font("Arial", 9.5)
                .AllowUserToResizeColumns = False
                .AllowUserToResizeRows = False
                .AllowUserToAddRows = False
                .ScrollBars = ScrollBars.Vertical
            End With
        End If
    End Sub

    ''' <summary>
    ''' Four columns: the client name is read-only, two discount columns are editable, and the last
    ''' column holds the client ID and is hidden.
    ''' </summary>
    Private Sub SetUpDgvDescontos()
        dgvDescont.ColumnCount = 4
        With dgvDescont.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Green
            .ForeColor = Color.White
            .Font = New Font("Arial", 10)
        End With
        With dgvDescont
            .RowHeadersVisible = True
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            .RowHeadersWidth = 20
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "dgvDescont"
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .Columns(0).Name = "Cliente"
            .Columns(0).ReadOnly = True
            .Columns(0).Width = 350
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).Name = "Desconto       em Bombas"
            .Columns(1).ReadOnly = False
            .Columns(1).Width = 90
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).Name = "Desconto       em Grupos"
            .Columns(2).ReadOnly = False
            .Columns(2).Width = 90
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(3).Name = "NumCliente"
            ' A hidden column still keeps its cell values, so the save code can read the ID from
            ' it.
            .Columns(3).Visible = False
            'Definição das propriedades
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .MultiSelect = False
            .Dock = DockStyle.None
            .AlternatingRowsDefaultCellStyle.BackColor = Color.MintCream
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.BackColor = Color.LightSteelBlue
            .RowHeadersDefaultCellStyle.BackColor = Color.LightSteelBlue
            .ColumnHeadersDefaultCellStyle.Font = New Font(DefaultFont, FontStyle.Regular)
            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9)
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
            .Font = New Font("Arial", 9.5)
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .AllowUserToAddRows = False
            .ScrollBars = ScrollBars.Vertical
        End With
    End Sub

    ''' <summary>
    ''' An empty pump selection just empties the grid. Otherwise the rows whose Bomba starts with
    ''' the selected name and whose Mater matches the material are loaded, ordered by ID.
    ''' </summary>
    Private Sub CarregPreços()
        If tscmbBombas.Text = "" Then
            dgvPreç.Rows.Clear()
            Exit Sub
        Else
            ' OleDb binds the ? markers by position, so the two parameters below must be added in
            ' this order; their names are ignored.
            strSql = "SELECT Bomba,B4P,B6PAD,B6PET,B8PAD,B8PET,G4PT,G4PM,G6PAD,G6PET,G8PAD,G8PET FROM TabPreçosBombas WHERE Bomba LIKE ? AND Mater LIKE ? ORDER BY ID"
            Dim daPreço As New OleDbDataAdapter
            Dim dsPreço As New DataSet
            Dim dtPreço As New DataTable
            daPreço = New OleDbDataAdapter(strSql, StrConexão)
            ' The appended "%" turns this into a prefix match: "BF13S" matches any Bomba beginning
            ' with "BF13S".
            daPreço.SelectCommand.Parameters.AddWithValue("@Bomba", tscmbBombas.Text & "%")
            ' No wildcard is added for the material, so this LIKE acts as an equality test unless
            ' the material text itself contains wildcards.
            daPreço.SelectCommand.Parameters.AddWithValue("@Mater", tscmbMat.Text)
            daPreço.Fill(dsPreço, "TabPreçosBombas")
            dtPreço = dsPreço.Tables("TabPreçosBombas")
            ' The grid is rebuilt before it is filled, so its column count matches the pump type
            ' being loaded.
            SetUpDgvPreços()
            dgvPreç.Rows.Clear()
            ' Presizing the rows lets the loops below index them directly with I.
            dgvPreç.RowCount = dtPreço.Rows.Count 'This gives the grid the row count it needs to have
            dgvPreç.ClearSelection()            'Limpa a coluna seleccionada
            I = -1                              'Inicilização e reset do contador das linhas
            ' In the "S" layout, grid columns 1 to 11 follow the eleven price fields in SELECT
            ' order.
            If InStr(tscmbBombas.Text, "S") > 0 Then
                Dim DRow As DataRow
                For Each DRow In dtPreço.Rows
                    I += 1
                    dgvPreç.Rows(I).Cells(0).Value = DRow("Bomba")
                    ' Prices of zero or less are left as blank cells rather than shown as 0.
                    If DRow("B4P") > 0 Then
                        dgvPreç.Rows(I).Cells(1).Value = DRow("B4P")
                    End If
                    If DRow("B6PAD") > 0 Then
                        dgvPreç.Rows(I).Cells(2).Value = DRow("B6PAD")
                    End If
                    If DRow("B6PET") > 0 Then
                        dgvPreç.Rows(I).Cells(3).Value = DRow("B6PET")
                    End If
                    If DRow("B8PAD") > 0 Then
                        dgvPreç.Rows(I).Cells(4).Value = DRow("B8PAD")
                    End If
                    If DRow("B8PET") > 0 Then
                        dgvPreç.Rows(I).Cells(5).Value = DRow("B8PET")
                    End If
                    If DRow("G4PT") > 0 Then
                        dgvPreç.Rows(I).Cells(6).Value = DRow("G4PT")
                    End If
                    If DRow("G4PM") > 0 Then
                        dgvPreç.Rows(I).Cells(7).Value = DRow("G4PM")
                    End If
                    If DRow("G6PAD") > 0 Then
                        dgvPreç.Rows(I).Cells(8).Value = DRow("G6PAD")
                    End If
                    If DRow("G6PET") > 0 Then
                        dgvPreç.Rows(I).Cells(9).Value = DRow("G6PET")
                    End If
                    If DRow("G8PAD") > 0 Then
                        dgvPreç.Rows(I).Cells(10).Value = DRow("G8PAD")
                    End If
                    If DRow("G8PET") > 0 Then
                        dgvPreç.Rows(I).Cells(11).Value = DRow("G8PET")
                    End If
                Next
            Else
                ' In the other layout, only three prices are shown, and in a different order from
                ' the table: G4PT, G4PM, then B4P.
                Dim DRow As DataRow
                For Each DRow In dtPreço.Rows
                    I += 1
                    dgvPreç.Rows(I).Cells(0).Value = DRow("Bomba")
                    If DRow("G4PT") > 0 Then
                        dgvPreç.Rows(I).Cells(1).Value = DRow("G4PT")
                    End If
                    If DRow("G4PM") > 0 Then
                        dgvPreç.Rows(I).Cells(2).Value = DRow("G4PM")
                    End If
                    If DRow("B4P") > 0 Then
                        dgvPreç.Rows(I).Cells(3).Value = DRow("B4P")
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing another pump reloads its prices and rebuilds the columns.
    ''' </summary>
    Private Sub tscmbBombas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscmbBombas.SelectedIndexChanged
        CarregPreços()
    End Sub
    ''' <summary>
    ''' CellLeave fires before SelectionChanged when the user moves to another cell. The cell
    ''' recorded here is therefore the one the selection handler checks.
    ''' </summary>
    Private Sub dgvPreç_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPreç.CellLeave
        RowP = e.RowIndex
        ColP = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' Validates the cell just left. Non-empty price cells go through ValidaDecimal. On error the
    ''' cursor returns to the cell with a message; otherwise D is written back and empty or zero
    ''' prices become blank.
    ''' </summary>
    Private Sub dgvPreç_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvPreç.SelectionChanged
        If dgvPreç.Visible = True Then
            If Not Erro Then
                Try
                    ' A Nothing cell value leaves stg as Nothing, which VB's = and <> treat as
                    ' equal to "". An index outside the grid, for example after the rows were
                    ' cleared, throws and ends the check.
                    stg = dgvPreç.Rows(RowP).Cells(ColP).Value
                Catch ex As Exception
                    Exit Sub
                End Try
                ' Column 0 is the read-only pump name, so it is never validated.
                If stg <> "" And ColP > 0 Then
                    ValidaDecimal()
                End If
                If Erro Then
                    dgvPreç.CurrentCell = dgvPreç.Rows(RowP).Cells(ColP)
                    MsgBox("O valor do preço só pode ser número.", 16)
                    Erro = False
                Else
                    If stg <> "" And ColP > 0 Then
                        dgvPreç.Rows(RowP).Cells(ColP).Value = D
                    End If
                    ' VB's And binds tighter than Or, so this reads stg = "" Or (D = 0 And ColP >
                    ' 0). Empty text is always blanked; a zero value is blanked only in price
                    ' columns.
                    If stg = "" Or D = 0 And ColP > 0 Then
                        dgvPreç.Rows(RowP).Cells(ColP).Value = ""
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' MsgBox style 1 shows OK and Cancel; choosing Cancel saves nothing.
    ''' </summary>
    Private Sub tsbtnGuard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnGuard.Click
        If MsgBox("Confirma que quer guardar?                   ", 1) = vbCancel Then
            Exit Sub
        End If
        If dgvPreç.Visible AndAlso dgvPreç.CurrentCell IsNot Nothing Then
            ' The cell being edited has not gone through SelectionChanged yet. EndEdit commits its
            ' editor text so the value read next is current.
            ColP = dgvPreç.CurrentCell.ColumnIndex
            RowP = dgvPreç.CurrentCell.RowIndex
            dgvPreç.EndEdit()
            stg = dgvPreç.Rows(RowP).Cells(ColP).Value
            If stg <> "" And ColP > 0 Then
                ValidaDecimal()
            End If
            If Erro Then
                D = Nothing
                dgvPreç.CurrentCell = dgvPreç.Rows(RowP).Cells(ColP)
                MsgBox(" Preço só pode ser número.                   ", 16)
                Erro = False
            End If
            ' Column 0 is the pump name and is never overwritten with D.
            If ColP <> 0 Then
                dgvPreç.Rows(RowP).Cells(ColP).Value = D
            End If
            ' An empty cell is stored as 0 so the copy loop below reads a number.
            If stg = "" Then
                dgvPreç.Rows(RowP).Cells(ColP).Value = 0
            End If
            dgvPreç.CurrentCell = dgvPreç.Rows(0).Cells(0)
            dgvPreç.ClearSelection()         'Limpa a coluna seleccionada
            strSql = "SELECT ID,Bomba,Mater,B4P,B6PAD,B6PET,B8PAD,B8PET,G4PT,G4PM,G6PAD,G6PET,G8PAD,G8PET FROM TabPreçosBombas WHERE Bomba LIKE ? AND Mater LIKE ? ORDER BY ID"
            Dim daPreço As New OleDbDataAdapter
            Dim dsPreço As New DataSet
            Dim dtPreço As New DataTable
            daPreço = New OleDbDataAdapter(strSql, StrConexão)
            daPreço.SelectCommand.Parameters.AddWithValue("@Bomba", tscmbBombas.Text & "%")
            daPreço.SelectCommand.Parameters.AddWithValue("@Mater", tscmbMat.Text)
            daPreço.Fill(dsPreço, "TabPreçosBombas")
            dtPreço = dsPreço.Tables("TabPreçosBombas")
            If InStr(tscmbBombas.Text, "S") > 0 Then
                ' Grid column N maps to table column N + 2. For example, grid column 1 (B4P) goes
                ' to item 3, after ID, Bomba and Mater.
                For I = 0 To dtPreço.Rows.Count - 1
                    For N = 1 To 11
                        ' Blank cells are written to the table as 0, while non-blank ones are
                        ' parsed by ConverteDecimal.
                        stg = dgvPreç.Rows(I).Cells(N).Value
                        If stg <> "" Then
                            ConverteDecimal()
                            dtPreço.Rows(I).Item(N + 2) = D
                        Else
                            dtPreço.Rows(I).Item(N + 2) = 0
                        End If
                    Next
                Next
            Else
                ' Here the grid order differs from the table order, so each value is written by
                ' column name instead of by offset.
                For I = 0 To dtPreço.Rows.Count - 1
                    stg = dgvPreç.Rows(I).Cells(1).Value
                    If stg <> "" Then
                        ConverteDecimal()
                        dtPreço.Rows(I).Item("G4PT") = D
                    Else
                        dtPreço.Rows(I).Item("G4PT") = 0
                    End If
                    stg = dgvPreç.Rows(I).Cells(2).Value
                    If stg <> "" Then
                        ConverteDecimal()
                        dtPreço.Rows(I).Item("G4PM") = D
                    Else
                        dtPreço.Rows(I).Item("G4PM") = 0
                    End If
                    stg = dgvPreç.Rows(I).Cells(3).Value
                    If stg <> "" Then
                        ConverteDecimal()
                        dtPreço.Rows(I).Item("B4P") = D
                    Else
                        dtPreço.Rows(I).Item("B4P") = 0
                    End If
                Next
            End If
            ' Nothing is sent unless a value was written. The builder turns each modified row into
            ' an UPDATE.
            If dsPreço.HasChanges Then
                Dim Tabsws As New OleDbCommandBuilder(daPreço)
                daPreço.Update(dsPreço, "TabPreçosBombas")
            End If
        ElseIf dgvDescont.Visible Then
            dgvDescont.EndEdit()
            strSql = "SELECT * FROM TabPreçosDescontos"
            Dim daDcont As New OleDbDataAdapter(strSql, StrConexão)
            Dim dsDcont As New DataSet
            daDcont.Fill(dsDcont, "TabPreçosDescontos")
            Dim dtDcont As DataTable = dsDcont.Tables("TabPreçosDescontos")
            Dim DRow As DataRow
            For I = 0 To dgvDescont.Rows.Count - 1
                stg = dgvDescont.Rows(I).Cells(1).Value
                ' Single-line If: an empty cell gives D = 0 without calling ConverteDecimal.
                If stg <> "" Then ConverteDecimal() Else D = 0
                Dim DBomba As Decimal = D
                stg = dgvDescont.Rows(I).Cells(2).Value
                If stg <> "" Then ConverteDecimal() Else D = 0
                Dim DGrupo As Decimal = D
                ' The hidden column supplies the client ID. If several rows match, only the first
                ' one is changed.
                dtDcont.DefaultView.RowFilter = "NumClient = " & dgvDescont.Rows(I).Cells(3).Value
                If dtDcont.DefaultView.Count > 0 Then
                    DRow = dtDcont.DefaultView.Item(0).Row
                    DRow("Bomba") = DBomba
                    DRow("Grupo") = DGrupo
                ElseIf DBomba <> 0 Or DGrupo <> 0 Then
                    DRow = dtDcont.NewRow()
                    DRow("NumClient") = dgvDescont.Rows(I).Cells(3).Value
                    DRow("Bomba") = DBomba
                    DRow("Grupo") = DGrupo
                    ' Rows added here are sent as INSERTs when the adapter updates.
                    dtDcont.Rows.Add(DRow)
                End If
            Next
            If dsDcont.HasChanges Then
                Dim Tabsws As New OleDbCommandBuilder(daDcont)
                daDcont.Update(dsDcont, "TabPreçosDescontos")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Spaces are removed and commas become dots before Val parses the text. For example, "12,5"
    ''' becomes "12.5", giving 12.5.
    ''' </summary>
    Private Sub ConverteDecimal()       'CONVERTE DE STRING SEPARADOR [,] E MIL [.] PT PARA DECIMAL [.] E MIL [,] PADRÃO USA
        stg1 = ""
        For Z = 1 To Len(stg)
            If Mid(stg, Z, 1) <> " " Then
                If Mid(stg, Z, 1) = "," Then
                    stg1 = stg1 & "."
                Else
                    stg1 = stg1 & Mid(stg, Z, 1)
                End If
            End If
        Next
        ' Val always uses "." as the decimal separator, whatever the culture, and reads only the
        ' leading numeric part.
        D = Val(stg1)
        ' Precision follows the visible grid. Discounts are rounded to at most two decimals, so
        ' 12.3456 is stored as 12.35; prices keep up to three decimals.
        If dgvDescont.Visible = True Then
            If D > 0 Then
                D = D.ToString("##.##")
            End If
        End If
        If dgvPreç.Visible = True Then
            If D > 0 Then
                D = D.ToString("##.###")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same bookkeeping as dgvPreç_CellLeave, for the discount grid.
    ''' </summary>
    Private Sub dgvDescont_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDescont.CellLeave
        RowD = e.RowIndex
        ColD = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' Validates the discount cell just left. The name column is skipped entirely, empty cells
    ''' become 0 instead of blank, and any exception, such as an index outside the grid, is silently
    ''' dropped.
    ''' </summary>
    Private Sub dgvDescont_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvDescont.SelectionChanged
        If dgvDescont.Visible = True Then
            If Not Erro And Not ColD = 0 Then
                Try
                    stg = dgvDescont.Rows(RowD).Cells(ColD).Value
                    If stg <> "" And ColD > 0 Then
                        ValidaDecimal()
                    End If
                    If Erro Then
                        dgvDescont.CurrentCell = dgvDescont.Rows(RowD).Cells(ColD)
                        MsgBox("O valor do preço só pode ser número.", 16)
                        Erro = False
                    Else
                        If stg <> "" Then
                            dgvDescont.Rows(RowD).Cells(ColD).Value = D
                        End If
                        If stg = "" Then
                            dgvDescont.Rows(RowD).Cells(ColD).Value = 0
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation before CompilaPreços runs. The message names the output file in the
    ''' program's startup folder.
    ''' </summary>
    Private Sub tsbtnCompil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCompil.Click
        stg = "O ficheiro 'Preços.bf' será criado na localização:" & vbCrLf & Application.StartupPath & "\Preços.bf" & vbCrLf & vbCrLf & "Este  ficheiro  é  necessário  para  aceder  aos preços  sempre " & vbCrLf & "que não seja possivel aceder á base de dados e tem que estar " & vbCrLf & "localizado na pasta onde estiver o programa."
        ' 1 + 16 + 32 asks for OK and Cancel buttons and adds icon flags; only Cancel stops the
        ' action.
        If MsgBox(stg, 1 + 16 + 32) = vbCancel Then
            Exit Sub
        Else
            CompilaPreços()
        End If
    End Sub

    ''' <summary>
    ''' Refills the pump list for the chosen family. Submersible names end in "S" and vertical names
    ''' end in "V", which are the letters SetUpDgvPreços and CarregPreços test to pick a layout.
    ''' </summary>
    Private Sub tscmbFam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscmbFam.SelectedIndexChanged
        If tscmbFam.Text = "Submersíveis" Then
            tscmbBombas.Items.Clear()
            tscmbBombas.Items.Add("BF1.5S")
            tscmbBombas.Items.Add("BF2.8S")
            tscmbBombas.Items.Add("BF4S")
            tscmbBombas.Items.Add("BF5.5S")
            tscmbBombas.Items.Add("BF10S")
            tscmbBombas.Items.Add("BF13S")
            tscmbBombas.Items.Add("BF20S")
            tscmbBombas.Items.Add("BF21S")
            tscmbBombas.Items.Add("BF35S")
            tscmbBombas.Items.Add("BF60S")
            tscmbBombas.Items.Add("BF80S")
            tscmbBombas.Items.Add("BF120S")
        ElseIf tscmbFam.Text = "Verticais" Then
            tscmbBombas.Items.Clear()
            tscmbBombas.Items.Add("BF6V")
            tscmbBombas.Items.Add("BF9V")
            tscmbBombas.Items.Add("BF14V")
        End If
        ' When no pump is selected after the list is refilled, the grid is emptied so it does not
        ' show the previous family's prices.
        If tscmbBombas.Text = "" Then
            dgvPreç.Rows.Clear()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Changing the material reloads prices for the current pump with the new material filter.
    ''' </summary>
    Private Sub tscmbMat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscmbMat.SelectedIndexChanged
        CarregPreços()
    End Sub
End Class
