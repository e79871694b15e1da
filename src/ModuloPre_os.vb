' Loads pump and motor-group prices into frmBombas, either from an OLE DB database or from a
' compressed local text snapshot, and rebuilds that snapshot from the database. CarregaBD must run
' first: it picks the source, sets AcessaDados or AcessaPreçosTxt, builds StrConexão and, for the
' snapshot, fills PreçosTxt. CarregaClientes then fills the customer combo, and CarregaPreços
' shows up to eight priced items for the current pump and material, discounted through
' DefinePreço. The routines pass values through shared variables such as stg, stg1, I, Z and D, so
' each one relies on what the previous step left in them. CompilaPreços and Compactar write the
' snapshot that descompacta and Descomprime read back.
Imports System.Data.OleDb
Imports System.IO.Compression
Imports System.IO

Module ModuloPreços
    ''' <summary>
    ''' Label and text box pairs that show prices. Slots 1 to 8 are used and slot 0 never is, so at
    ''' most eight prices can be shown.
    ''' </summary>
    Public lblPreçoArray(8) As Label
    Public txtPreçoArray(8) As TextBox
    Public StrConexão As String
    Public strSql As String
    Public BombaPreço As String
    Public QtBombas As Integer = 1
    Public stg1, stg2 As String
    Private Ficheiro As String
    ''' <summary>
    ''' Percent discounts applied by DefinePreço: DescB to the five pump columns and DescG to the
    ''' six group columns. Zero means no discount.
    ''' </summary>
    Public DescB, DescG As Decimal
    Public AnulaPercent As Boolean
    ''' <summary>
    ''' Set by CarregaBD and never both true: AcessaDados means a database file was found,
    ''' AcessaPreçosTxt means only the local snapshot was found.
    ''' </summary>
    Public AcessaDados, AcessaPreçosTxt As Boolean
    ''' <summary>
    ''' Module-level streams used by Compactar. Because they are fields, the Finally block can close
    ''' whatever was opened.
    ''' </summary>
    Private streamFonte As System.IO.FileStream
    Private streamDestino As System.IO.FileStream
    Private streamCompactado As System.IO.Compression.GZipStream
    Private streamDescompactado As System.IO.Compression.GZipStream
    ''' <summary>
    ''' Uncompressed snapshot text built by CompilaPreços. It holds fixed-width price records, then
    ''' a single comma, then fixed-width customer discount records.
    ''' </summary>
    Public PreçosTxt As String
    ''' <summary>
    ''' Tries the sources in a fixed order: a mapped-drive database, then a second fixed-path
    ''' database, then the local Preços.bf snapshot. The first one found wins. stg1 and stg2 hold
    ''' the database and workgroup file paths only long enough to build the connection string.
    ''' </summary>
    Public Sub CarregaBD()
        stg1 = ""
        Dim y As Boolean
        AcessaDados = False
        AcessaPreçosTxt = False
        y = My.Computer.FileSystem.FileExists("Z:\GesProd\Bdados\GesProdDados.mdb")
        If y = True Then
            stg1 = "Z:\GesProd\Bdados\GesProdDados.mdb"
            stg2 = "Z:\GesProd\BDados\Protect.mdw"
            AcessaDados = True
        Else
            y = My.Computer.FileSystem.FileExists("D:\Projectos\Progs VS.net 2008\GesProd\DatBase\BdGesProd.mdb")
            If y = True Then
                stg1 = "D:\Projectos\Progs VS.net 2008\GesProd\DatBase\BdGesProd.mdb"
                stg2 = "D:\Projectos\Progs VS.net 2008\GesProd\DatBase\Protect.mdw"
                AcessaDados = True
            Else
                ' The snapshot is used only when neither database file exists, so a reachable
                ' database always takes priority.
                y = System.IO.File.Exists(Application.StartupPath & "\Preços.bf")
                If y = True Then
                    AcessaPreçosTxt = True
                    descompacta()
                End If
            End If
        End If
        ' With no source at all, the price button is hidden so that CarregaPreços is never reached
        ' without data.
        If AcessaDados = False And AcessaPreçosTxt = False Then frmBombas.btnPreço.Visible = False
        ' Built even when no database was found. In that case stg1 and stg2 are empty and the
        ' string is only usable by code guarded by AcessaDados.
        StrConexão = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & stg1 & " ; Jet OLEDB:System database=" & stg2 & ";  User ID=AppUser; Password=YOUR_PASSWORD"
        stg1 = ""
        stg2 = ""
    End Sub
    ''' <summary>
    ''' Fills frmBombas.ComboBox1 with "Preços tabela" first, followed by customers that have a
    ''' discount record. From the database they come sorted by name; from the snapshot they come in
    ''' file order.
    ''' </summary>
    Public Sub CarregaClientes()
        Dim DaPrDesc As OleDbDataAdapter
        Dim DsPrDesc As DataSet
        Dim DtPrDesc, DtClient As DataTable

        If AcessaDados = True Then
            strSql = "SELECT NumClient,Bomba,Grupo FROM TabPreçosDescontos"
            DaPrDesc = New OleDbDataAdapter
            DsPrDesc = New DataSet
            DtPrDesc = New DataTable
            DaPrDesc = New OleDbDataAdapter(strSql, StrConexão)
            DaPrDesc.Fill(DsPrDesc, "TabPreçosDescontos")
            DtPrDesc = DsPrDesc.Tables("TabPreçosDescontos")

            ' Nome is not stored in the discount table. This extra column is filled by looking up
            ' each NumClient in TabClientes.
            DtPrDesc.Columns.Add("Nome")
            strSql = "SELECT ID,Nome FROM TabClientes ORDER BY Nome"
            DtClient = New DataTable
            DaPrDesc = New OleDbDataAdapter(strSql, StrConexão)
            DaPrDesc.Fill(DsPrDesc, "TabClientes")
            DtClient = DsPrDesc.Tables("TabClientes")

            For I = 0 To DtPrDesc.Rows.Count - 1
                ' Filters the client view to one ID and takes its first row. Every NumClient must
                ' therefore match an existing client ID, or Item(0) raises.
                DtClient.DefaultView.RowFilter = "ID = " & DtPrDesc.Rows(I).Item("NumClient") & ""
                DtPrDesc.Rows(I).Item("Nome") = DtClient.DefaultView.Item(0).Item("Nome")
            Next
            ' Sorting the default view leaves the row order unchanged, so the combo loop reads
            ' through DefaultView to get names alphabetically.
            DtPrDesc.DefaultView.Sort = "Nome ASC"
            With frmBombas
                .ComboBox1.Items.Clear()
                .ComboBox1.Items.Add("Preços tabela")
                For I = 0 To DtPrDesc.Rows.Count - 1
                    .ComboBox1.Items.Add(DtPrDesc.DefaultView.Item(I).Item("Nome"))
                Next
                ' Selects the "Preços tabela" entry and resets the discount labels to 0%, so the
                ' undiscounted table prices are the starting state.
                .ComboBox1.Text = .ComboBox1.Items(0)
                .lblDescBomba.Text = "0%"
                .lblDescGrupo.Text = "0%"
            End With
            DtPrDesc.Clear()
            DtClient.Clear()
        End If
        If AcessaPreçosTxt = True Then
            With frmBombas
                .ComboBox1.Items.Clear()
                .ComboBox1.Items.Add("Preços tabela")
                .ComboBox1.Text = .ComboBox1.Items(0)

                ' Starts just past the comma that separates price records from customer records.
                ' Each customer record is a 50-character zero-padded name followed by two
                ' 5-character discount fields.
                I = InStr(PreçosTxt, ",") + 1
                Do While I <= PreçosTxt.Length
                    stg = ""
                    ' Reads 50 characters and keeps only those that are not "0". This strips the
                    ' left padding, but it also removes any 0 that is part of the name itself.
                    For Z = 1 To 50
                        I = I + 1
                        If I > PreçosTxt.Length Then Exit Sub
                        stg1 = Mid(PreçosTxt, I, 1)
                        ' Reads 50 characters and keeps only those that are not "0". This strips
                        ' the left padding, but it also removes any 0 that is part of the name
                        ' itself.
                        If Mid(PreçosTxt, I, 1) <> "0" Then stg = stg & Mid(PreçosTxt, I, 1)
                    Next
                    If stg <> "" Then .ComboBox1.Items.Add(stg)
                    ' Skips the two 5-character discount fields (Bomba and Grupo) to reach the
                    ' next name.
                    I = I + 10
                Loop
            End With
        End If
    End Sub
    ''' <summary>
    ''' Shows the prices for BombaPreço and the material in cmbMat. Each non-zero column among the
    ''' 11 price columns goes into the next free slot, and the remaining slots up to 8 are hidden.
    ''' Every price is multiplied by the quantity in txtQtBombas.
    ''' </summary>
    Public Sub CarregaPreços()
        Dim x As Boolean
        Dim DaPreço As OleDbDataAdapter
        Dim DsPreço As DataSet
        Dim DtPreço As DataTable
        x = False
        Try
            ' A trailing "*" on BombaPreço marks the variant for x and is removed before lookup.
            ' The Try absorbs a Nothing or empty BombaPreço, where Mid with start 0 raises.
            If Mid(BombaPreço, Len(BombaPreço), 1) = "*" Then
                BombaPreço = Mid(BombaPreço, 1, Len(BombaPreço) - 1)
                x = True
            End If
        Catch ex As Exception
        End Try
        Try
            ' An asterisk in Label4 during start-up selects the same variant as a trailing "*".
            If Arranque = True And InStr(frmBombas.Label4.Text, "*") > 0 Then x = True
        Catch ex As Exception
        End Try
        If AcessaDados = True Then
            strSql = "SELECT B4P,B6PAD,B6PET,B8PAD,B8PET,G4PT,G4PM,G6PAD,G6PET,G8PAD,G8PET FROM TabPreçosBombas WHERE Bomba LIKE ? AND Mater LIKE ? "
            DaPreço = New OleDbDataAdapter
            DsPreço = New DataSet
            DtPreço = New DataTable
            DaPreço = New OleDbDataAdapter(strSql, StrConexão)
            DaPreço.SelectCommand.Parameters.AddWithValue("@Bomba", If(BombaPreço, ""))
            DaPreço.SelectCommand.Parameters.AddWithValue("@Mater", frmBombas.cmbMat.Text)
            DaPreço.Fill(DsPreço, "TabPreçosBombas")
            DtPreço = DsPreço.Tables("TabPreçosBombas")
            ' Defaults the quantity to 1 so the multiplication below never sees an empty string.
            If frmBombas.txtQtBombas.Text = "" Then frmBombas.txtQtBombas.Text = 1
            ' For BF120S pumps only one motor-size family is offered. With x set, the 8" columns
            ' are zeroed so that the 6" ones remain; otherwise the 6" columns are zeroed. The
            ' zeroed columns are then skipped by the display loop.
            If InStr(BombaPreço, "BF120S") > 0 Then
                If x = True Then
                    x = False
                    For Z = 0 To DtPreço.Rows.Count - 1
                        DtPreço.Rows(Z)("B8PAD") = 0
                        DtPreço.Rows(Z)("B8PET") = 0
                        DtPreço.Rows(Z)("G8PAD") = 0
                        DtPreço.Rows(Z)("G8PET") = 0
                    Next
                Else
                    For Z = 0 To DtPreço.Rows.Count - 1
                        DtPreço.Rows(Z)("B6PAD") = 0
                        DtPreço.Rows(Z)("B6PET") = 0
                        DtPreço.Rows(Z)("G6PAD") = 0
                        DtPreço.Rows(Z)("G6PET") = 0
                    Next
                End If
            End If
            ' Z is the next free display slot. Only the first matching row is shown, even if the
            ' LIKE patterns match several rows.
            Z = 1
            If DtPreço.Rows.Count > 0 Then
                For I = 0 To 10
                    If DtPreço.Rows(0).Item(I) <> 0 Then
                        DefineTituloPreço()
                        lblPreçoArray(Z).Text = stg
                        stg1 = DtPreço.Rows(0).Item(I)
                        DefinePreço()
                        ' Example: a stored price of 100 with DescB 10 and quantity 2 gives D =
                        ' 90, shown as "180.000 €" (the separator depends on the current culture).
                        txtPreçoArray(Z).Text = Format(Convert.ToDouble(D) * frmBombas.txtQtBombas.Text, "0.000") & " €"
                        lblPreçoArray(Z).Visible = True
                        txtPreçoArray(Z).Visible = True
                        txtPreçoArray(Z).ForeColor = Color.Black
                        Z = Z + 1
                    End If
                Next
            End If
        End If
        If AcessaPreçosTxt = True Then
            ' An empty pump name would make the search below match at position 1, so the routine
            ' stops here.
            If BombaPreço = "" Then Exit Sub
            Z = 1
            Dim J1 As Integer = 1
            Try
                Do
                    ' Searches for the pump name from its third character onward, the same part
                    ' CompilaPreços writes to the file. It loops until the 8-character field right
                    ' after a match contains the selected material.
                    J1 = InStr(J1, PreçosTxt, Mid(BombaPreço, 3, BombaPreço.Length - 2))
                    ' No match with this material in the file: no prices, as with no row in the
                    ' database.
                    If J1 = 0 Then
                        For Z = 1 To 8
                            lblPreçoArray(Z).Visible = False : txtPreçoArray(Z).Visible = False
                        Next
                        Exit Sub
                    End If
                    ' Moves J1 past the matched name so that it points at the 8-character material
                    ' field.
                    J1 = J1 + BombaPreço.Length - 2
                    stg = Mid(PreçosTxt, J1, 8)
                    ' InStr does a substring test, so a material whose code is contained in
                    ' another material's field also matches.
                    If InStr(stg, frmBombas.cmbMat.Text) > 0 Then Exit Do
                Loop
            Catch ex As Exception
                Exit Sub
            End Try

            ' Skips the material field. The next 11 fields of 8 characters are the prices in the
            ' same column order as the database query.
            J1 = J1 + 8
            For I = 0 To 10
                DefineTituloPreço()
                lblPreçoArray(Z).Text = stg
                stg1 = Mid(PreçosTxt, J1, 8)
                DefinePreço()
                If D > 0 Then
                    ' Fields are read in column order whether or not they are shown, because J1
                    ' always advances by 8 at the bottom of the loop. For BF120S the 6" or 8"
                    ' family is chosen by the digit in the title that DefineTituloPreço just
                    ' wrote.
                    If InStr(BombaPreço, "BF120S") = 0 Then
                        txtPreçoArray(Z).Text = Format(Convert.ToDouble(D) * frmBombas.txtQtBombas.Text, "0.000") & " €"
                        lblPreçoArray(Z).Visible = True
                        txtPreçoArray(Z).Visible = True
                        Z = Z + 1
                    Else
                        If x = True Then
                            If InStr(lblPreçoArray(Z).Text, "6") > 0 Then
                                txtPreçoArray(Z).Text = Format(Convert.ToDouble(D) * frmBombas.txtQtBombas.Text, "0.000") & " €"
                                lblPreçoArray(Z).Visible = True
                                txtPreçoArray(Z).Visible = True
                                Z = Z + 1
                            End If
                        Else
                            If InStr(lblPreçoArray(Z).Text, "8") > 0 Then
                                txtPreçoArray(Z).Text = Format(Convert.ToDouble(D) * frmBombas.txtQtBombas.Text, "0.000") & " €"
                                lblPreçoArray(Z).Visible = True
                                txtPreçoArray(Z).Visible = True
                                Z = Z + 1
                            End If
                        End If
                    End If
                End If
                J1 = J1 + 8
            Next
        End If
        ' Hides every slot from Z to 8 so that prices from a previous pump do not stay visible.
        ' When Z is already 9 the loop does nothing.
        Try
            For Z = Z To 8
                lblPreçoArray(Z).Visible = False
                txtPreçoArray(Z).Visible = False
            Next
        Catch ex As Exception
            Exit Sub
        End Try
        ' The percent label is cleared unless AnulaPercent asks to keep it.
        If AnulaPercent = False Then frmBombas.lblPercent.Text = ""
    End Sub
    ''' <summary>
    ''' Converts stg1 to D. A comma is turned into a dot first because Val only recognises "." as
    ''' the decimal point. Example: "12,5" with DescG 20 and I = 7 gives 12.5 × 80 / 100 = 10.
    ''' </summary>
    Private Sub DefinePreço()
        For N = 1 To stg1.Length
            If Mid(stg1, N, 1) = "," Then Mid(stg1, N, 1) = "."
        Next
        D = Val(stg1)
        If I = 0 Or I = 1 Or I = 2 Or I = 3 Or I = 4 Then
            If DescB <> 0 Then D = D * (100 - DescB) / 100
        End If
        If I = 5 Or I = 6 Or I = 7 Or I = 8 Or I = 9 Or I = 10 Then
            If DescG <> 0 Then D = D * (100 - DescG) / 100
        End If
    End Sub
    Private Sub DefineTituloPreço()
        If I = 0 Then stg = "Bomba para motor 4"""
        If I = 1 Then stg = "Bomba para motor 6"" AD"
        If I = 2 Then stg = "Bomba para motor 6"" ET"
        If I = 3 Then stg = "Bomba para motor 8"" AD"
        If I = 4 Then stg = "Bomba para motor 8"" ET"

        If I = 5 Then stg = "Grupo com motor 4"" Trif"
        If I = 6 Then stg = "Grupo com motor 4"" Monof"
        If I = 7 Then stg = "Grupo com motor 6"" AD"
        If I = 8 Then stg = "Grupo com motor 6"" ET"
        If I = 9 Then stg = "Grupo com motor 8"" AD"
        If I = 10 Then stg = "Grupo com motor 8"" ET"
    End Sub
    ''' <summary>
    ''' Sets Erro when stg is exactly "0" or contains any character other than 0 to 9. An empty stg
    ''' leaves Erro False, and so does a value such as "00".
    ''' </summary>
    Public Sub ValInteiroSemZero()
        Erro = False
        If Len(stg) = 1 And stg = "0" Then Erro = True
        For I = 1 To Len(stg)
            If Mid(stg, I, 1) <> "1" And Mid(stg, I, 1) <> "2" And Mid(stg, I, 1) <> "3" And Mid(stg, I, 1) <> "4" And Mid(stg, I, 1) <> "5" And Mid(stg, I, 1) <> "6" And Mid(stg, I, 1) <> "7" And Mid(stg, I, 1) <> "8" And Mid(stg, I, 1) <> "9" And Mid(stg, I, 1) <> "0" Then Erro = True
        Next
    End Sub
    ''' <summary>
    ''' Checks that stg holds digits with at most one "." or "," separator, then puts its value into
    ''' D. On success stg has its separator changed to ",", and Verdadeiro is False when a separator
    ''' was present.
    ''' </summary>
    Public Sub ValidaDecimal()
        Erro = False
        Verdadeiro = True
        N = 0
        For I = 1 To Len(stg)
            ' Any other character, including a space or a minus sign, sets Erro and leaves at the
            ' check below, before D is assigned.
            If Mid(stg, I, 1) <> "1" And Mid(stg, I, 1) <> "2" And Mid(stg, I, 1) <> "3" And Mid(stg, I, 1) <> "4" And Mid(stg, I, 1) <> "5" And Mid(stg, I, 1) <> "6" And Mid(stg, I, 1) <> "7" And Mid(stg, I, 1) <> "8" And Mid(stg, I, 1) <> "9" And Mid(stg, I, 1) <> "0" And Mid(stg, I, 1) <> "." And Mid(stg, I, 1) <> "," Then Erro = True
            If Mid(stg, I, 1) = "." Or Mid(stg, I, 1) = "," Then
                Mid(stg, I, 1) = ","
                N = N + 1
                Verdadeiro = False
            End If
            If N > 1 Then Erro = True
            If Erro = True Then Exit Sub
        Next
        ' Builds a dot-separated copy in stg1 because Val reads only "." as the decimal point.
        ' Example: "3,5" becomes "3.5" and gives D = 3.5.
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
        D = Val(stg1)
        ' Rounds D through a formatted string: to two decimals while the discount grid is visible
        ' and to three while the price grid is visible. Example: 3.14159 becomes 3.14 or 3.142.
        If frmPreços.dgvDescont.Visible = True Then
            If D > 0 Then
                D = D.ToString("##.##")
            End If
        End If
        If frmPreços.dgvPreç.Visible = True Then
            If D > 0 Then
                D = D.ToString("##.###")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same comma-to-dot conversion as DefinePreço, but on stg and without any discount.
    ''' </summary>
    Public Sub TrocaVírgula()
        For N = 1 To stg.Length
            If Mid(stg, N, 1) = "," Then Mid(stg, N, 1) = "."
        Next
        D = Val(stg)
    End Sub
    ''' <summary>
    ''' Rebuilds Preços.bf from the database. Each pump row is written as a name prefix, then Mater
    ''' and 11 prices each left-padded with zeros to 8 characters; a comma follows, then one record
    ''' per customer with both discounts non-zero. The text is GZip-compressed, renamed to .bf and
    ''' marked read-only.
    ''' </summary>
    Public Sub CompilaPreços()
        Dim DaPreçosBomba As OleDbDataAdapter
        Dim DsPreçosBomba As DataSet
        Dim DtPreçosBomba, DtClient As DataTable
        strSql = "SELECT ID,Bomba,Mater,B4P,B6PAD,B6PET,B8PAD,B8PET,G4PT,G4PM,G6PAD,G6PET,G8PAD,G8PET FROM TabPreçosBombas ORDER BY ID"
        DaPreçosBomba = New OleDbDataAdapter
        DsPreçosBomba = New DataSet
        DtPreçosBomba = New DataTable
        DaPreçosBomba = New OleDbDataAdapter(strSql, StrConexão)
        DaPreçosBomba.Fill(DsPreçosBomba, "TabPreçosBombas")
        DtPreçosBomba = DsPreçosBomba.Tables("TabPreçosBombas")
        stg = ""
        For Each valor As DataRow In DtPreçosBomba.Rows
            ' The prefix is a run of zeros followed by the pump name from its third character on.
            ' Example: an 8-character name gets 4 zeros (I = 3 to 6) followed by its last 6
            ' characters.
            For I = 3 To 8 - (10 - valor.Item("Bomba").ToString.Length)
                stg = stg & "0"
            Next
            stg = stg & Mid(valor.Item("Bomba"), 3, valor.Item("Bomba").ToString.Length - 2)
            ' Columns 2 to 13 are Mater followed by the 11 price columns. Commas become dots so
            ' that Val in DefinePreço reads them back correctly.
            For N = 2 To 13
                For I = 1 To 8 - valor.Item(N).ToString.Length
                    stg = stg & "0"
                Next
                stg1 = valor.Item(N)
                For Z = 1 To stg1.Length
                    If Mid(stg1, Z, 1) = "," Then Mid(stg1, Z, 1) = "."
                Next
                stg = stg & stg1
            Next
        Next
        ' This single comma is the marker CarregaClientes looks for with InStr. It relies on no
        ' price field containing a comma, which the replacement above ensures.
        stg = stg & ","
        ' Only customers with both discounts non-zero go into the snapshot. The database path of
        ' CarregaClientes lists every discount row.
        strSql = "SELECT NumClient,Bomba,Grupo FROM TabPreçosDescontos WHERE Bomba<>0 AND Grupo<>0"
        DaPreçosBomba = New OleDbDataAdapter(strSql, StrConexão)
        DaPreçosBomba.Fill(DsPreçosBomba, "TabPreçosDescontos")
        DtPreçosBomba = DsPreçosBomba.Tables("TabPreçosDescontos")

        strSql = "SELECT ID,Nome FROM TabClientes ORDER BY Nome"
        DtClient = New DataTable
        DaPreçosBomba = New OleDbDataAdapter(strSql, StrConexão)
        DaPreçosBomba.Fill(DsPreçosBomba, "TabClientes")
        DtClient = DsPreçosBomba.Tables("TabClientes")
        For Each valor As DataRow In DtPreçosBomba.Rows
            ' As in CarregaClientes, each NumClient must match a client ID, or Item(0) raises.
            DtClient.DefaultView.RowFilter = "ID=" & valor.Item("NumClient") & ""
            stg1 = DtClient.DefaultView.Item(0).Item("Nome")
            ' Pads the name to 50 characters with leading zeros. The fixed width holds only for
            ' names of at most 50 characters and discounts of at most 5 characters.
            For I = 1 To 50 - stg1.Length
                stg = stg & "0"
            Next
            stg = stg & stg1
            For N = 1 To 2
                stg1 = valor.Item(N)
                For I = 1 To 5 - stg1.Length
                    stg = stg & "0"
                Next
                For Z = 1 To stg1.Length
                    If Mid(stg1, Z, 1) = "," Then Mid(stg1, Z, 1) = "."
                Next
                stg = stg & stg1
            Next
        Next
        ' Old files are removed first. Preços.bf is read-only, so its attributes are reset to
        ' Normal before File.Delete, which refuses read-only files.
        If File.Exists(Application.StartupPath & "\Preços.txt") = True Then File.Delete(Application.StartupPath & "\Preços.txt")
        If File.Exists(Application.StartupPath & "\Preços.bf") = True Then
            Dim fat As FileAttributes = FileAttributes.Normal
            File.SetAttributes(Application.StartupPath & "\Preços.bf", fat)
            File.Delete(Application.StartupPath & "\Preços.bf")
        End If

        If File.Exists(Application.StartupPath & "\Preços.gz") = True Then File.Delete(Application.StartupPath & "\Preços.gz")

        ' File.CreateText writes UTF-8, which File.ReadAllText in Descomprime reads back, so
        ' accented names survive the round trip.
        Dim sw As StreamWriter = File.CreateText(Application.StartupPath & "\Preços.txt")
        sw.Write(stg)
        sw.Flush()
        sw.Close()

        ' Compresses into Preços.gz. If Compactar fails, no .gz exists and the rename below is
        ' skipped, leaving no snapshot at all.
        Compactar(Application.StartupPath & "\Preços.txt", Application.StartupPath & "\Preços.gz")

        If File.Exists(Application.StartupPath & "\Preços.gz") = True Then
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "\Preços.gz", "Preços.bf")
            Dim fa As FileAttributes = FileAttributes.ReadOnly
            File.SetAttributes(Application.StartupPath & "\Preços.bf", fa)
        End If

        If File.Exists(Application.StartupPath & "\Preços.txt") = True Then My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\Preços.txt")
    End Sub
    ''' <summary>
    ''' Copies the source file into a GZip stream over the destination in chunks. Any error is
    ''' reported in a message box and not raised.
    ''' </summary>
    Public Sub Compactar(ByVal arquivoOrigem As String, ByVal arquivoDestino As String)
        Try
            streamFonte = New System.IO.FileStream(arquivoOrigem, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            streamDestino = New System.IO.FileStream(arquivoDestino, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            ' leaveOpen True keeps streamDestino open after the GZip stream closes. It is closed
            ' last, after the compressor has flushed its final block and trailer.
            streamCompactado = New System.IO.Compression.GZipStream(streamDestino, System.IO.Compression.CompressionMode.Compress, True)
            ' temos que mandar o arquivo origem byte por byte para o arquivo destino de acordo com o seu tamanho
            Dim b(4096) As Byte
            Dim lenght As Integer
            ' enquanto nao chegarmos ao fim do arquivo, escrevemos no destino
            Do
                ' The buffer has 4097 bytes but each read asks for at most 4096. A return of 0
                ' marks the end of the file.
                lenght = streamFonte.Read(b, 0, b.Length - 1)
                If lenght = 0 Then
                    Exit Do
                End If
                streamCompactado.Write(b, 0, lenght)
            Loop
        Catch ex As Exception
            MsgBox("Ocorreu um erro não identificado e o ficheiro não será compilado.", MsgBoxStyle.Critical)
        Finally
            'Fechando os objetos:
            streamFonte.Close()
            streamCompactado.Close()
            streamDestino.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Decompresses into PreçosTxt through a temporary Preços.txt that is deleted right after
    ''' reading. Preços.gz is renamed back to Preços.bf even when decompression fails, so the next
    ''' start finds it. Errors propagate to the caller.
    ''' </summary>
    Public Sub Descomprime(ByVal arquivo As String)
        Dim msComp As MemoryStream
        Dim stream As FileStream = Nothing
        Dim gzs As GZipStream
        Dim b() As Byte
        Dim data() As Byte
        Try
            stream = New FileStream(arquivo, FileMode.Open, FileAccess.Read, FileShare.Read)
            ' The whole compressed file is copied into memory before decompression starts.
            msComp = New MemoryStream(CInt(stream.Length)) 'aloca um bloco de memoria com o tamanho do stream
            gzs = New GZipStream(msComp, CompressionMode.Decompress, True) ' descomprime usando o GZip, lendo do stream de memoria
            b = New Byte((stream.Length - 1)) {} ' cria um arary de bytes com o tamanho do nosso arquivo
            stream.Read(b, 0, b.Length)
            'Nota: O método Read lê bytes de um stream e os escreve num determinado buffer. 
            'O método retorna eventualmente o número de bytes lidos, 
            'o que será 0 caso tenha sido atingido o fim do stream. Neste exemplo lemos todo o stream de uma única vez.

            msComp.Write(b, 0, b.Length)

            ' Rewinding is required: after Write the position is at the end, and the GZip stream
            ' would read nothing.
            msComp.Position = 0

            'Para descomprimir usamos a mesma técnica, ao ler de um GZipStream ele 
            'automáticamente descomprime o stream para nós.
            ' neste caso estamos lendo o stream compactado para descompactá-lo:

            data = ReadBytes(gzs)

            'Nota: Ao descomprimir, o conteúdo de destino usualmente é maior que o de origem 
            '(a não ser um arquivo onde trocaram uma String por outra maior).
            'Escrevemos um método WriteFile que recebe um nome de arquivo, 
            'um buffer de bytes e um inteiro que equivale ao tamanho em bytes dos dados a serem gravados:
            ' vamos criar um arquivo novo com o conteúdo descomprimido
            WriteFile(Application.StartupPath & "\Preços.txt", data, data.Length)
            gzs.Close()
        Finally
            If Not stream Is Nothing Then
                stream.Close()
            End If
            If File.Exists(Application.StartupPath & "\Preços.gz") = True Then
                My.Computer.FileSystem.RenameFile(Application.StartupPath & "\Preços.gz", "Preços.bf")
            End If
        End Try
        If File.Exists(Application.StartupPath & "\Preços.txt") = True Then
            PreçosTxt = File.ReadAllText(Application.StartupPath & "\Preços.txt")
            File.Delete(Application.StartupPath & "\Preços.txt")
        End If
    End Sub
    ''' <summary>
    ''' Reads s to its end in chunks of up to 10000 bytes and returns everything read as one array.
    ''' The loop stops when Read returns 0; that final zero-length write adds nothing.
    ''' </summary>
    Public Function ReadBytes(ByVal s As Stream) As Byte()
        Dim buf(10000) As Byte
        Dim read As Integer = 0
        Using ms As New MemoryStream
            Do
                read = s.Read(buf, 0, 10000)
                ms.Write(buf, 0, read)
            Loop While read > 0
            Return ms.ToArray
        End Using
    End Function
    ''' <summary>
    ''' Creates or overwrites fileName and writes the first count bytes of data.
    ''' </summary>
    Public Sub WriteFile(ByVal fileName As String, ByVal data() As Byte, ByVal count As Integer)
        Dim stream As New FileStream(fileName, FileMode.Create, FileAccess.Write)
        stream.Write(data, 0, count)
        stream.Close()
    End Sub
    ''' <summary>
    ''' Preços.bf is renamed to Preços.gz before Descomprime runs. Descomprime's Finally renames it
    ''' back, so the snapshot keeps its .bf name between runs.
    ''' </summary>
    Public Sub descompacta()
        If File.Exists(Application.StartupPath & "\Preços.bf") = True Then
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "\Preços.bf", "Preços.gz")
        End If
        If File.Exists(Application.StartupPath & "\Preços.gz") = True Then
            Descomprime(Application.StartupPath & "\Preços.gz")
        End If
    End Sub
End Module
