''' <summary>
''' Switches the user interface between Portuguese, Spanish, French and English. Each of the four
''' public subs (Pt, ES, Fr, Uk) writes one language's text into every shared S and Msg string
''' field, sets captions directly on controls of the frmBombas and frmUtil default form instances,
''' and refills the pipe-material list. The S and Msg fields are the shared state and are Public, so
''' any code in the program can read them. Text already copied out of them keeps the old language
''' until it is read again. Calling one sub replaces the language left by an earlier call, apart
''' from any control that sub does not set.
''' </summary>
Module Module_Idiomas

    ''' <summary>
    ''' In VB.NET every name in a declaration list that ends in one As clause gets that type, so all
    ''' 66 S fields are String. They start as Nothing: until one of the language subs runs, a label
    ''' given one of them shows empty text, and &amp; treats it as an empty string. Each of the four
    ''' subs assigns all 66, so after any call none is left Nothing.
    ''' </summary>
    Public S01, S02, S03, S04, S05, S06, S07, S08, S09, S10, S11, S12, S13, S14, S15, S16, S17 As String
    Public S18, S19, S20, S21, S22, S23, S24, S25, S26, S27, S28, S29, S30, S31, S32, S33, S34 As String
    Public S35, S36, S37, S38, S39, S40, S41, S42, S43, S44, S45, S46, S47, S48, S49, S50, S51 As String
    Public S52, S53, S54, S55, S56, S57, S58, S59, S60, S61, S62, S63, S64, S65, S66 As String

    ''' <summary>
    ''' The 16 message texts follow the same rule as the S fields. Every language sub assigns each
    ''' one, so a message read after a switch is in the language chosen last.
    ''' </summary>
    Public Msg01, Msg02, Msg03, Msg04, Msg05, Msg06, Msg07, Msg08, Msg09, Msg10, Msg11 As String
    Public Msg12, Msg13, Msg14, Msg15, Msg16 As String

    ''' <summary>
    ''' Loads Portuguese. The steps run in a fixed order: strings, then frmBombas captions, then
    ''' frmUtil captions, then the material list, then messages. The frmUtil Label9 step depends on
    ''' S65 and S66 being set earlier. Naming frmBombas and frmUtil by class uses the VB default
    ''' form instances, so the captions land on those instances and not on any instance created with
    ''' New.
    ''' </summary>
    Public Sub Pt()

        ' The S fields are not assigned in numeric order: S02 comes after S29, and S62, S65 and
        ' S66 sit with the group fields. Among plain string assignments the order has no effect. A
        ' new key must still be added to all four subs, or it keeps whatever text the previous
        ' language left.
        S01 = "(Voltar a pesquisa de bombas)"
        S03 = "(*) Potência fornecida por motores de 6 polgadas"
        S04 = "Altura (m)"
        S05 = "Caudal (m³/h)"
        S06 = "Caudal (L/seg)"
        S07 = "Características por andar"
        ' The runs of spaces are part of the value. When the string is drawn, the second heading
        ' sits that far to the right of the first, so changing the length of the first word moves
        ' the second. The same applies to S10 and S11.
        S08 = "Altura(m)                                         Pot(w)      (hp)"
        S09 = "Caud(m³/h)"
        S10 = "Rend(%)                                         npsh(m)"
        S11 = "Altura(m)                   Rendimento(%)"
        S12 = "Caudal(m³/h)"
        S13 = "Pot"
        S14 = "Altura manométrica (m)"
        ' S15, S16 and S17 end in " - " and S18 begins with " - ", so they read as pieces joined
        ' around a value. For example, S15 & "2hp" & S18 gives "Motor de 4 polgadas - 2hp - 3
        ' Fases".
        S15 = "Motor de 4 polgadas - "
        S16 = "Motor de 6 polgadas - "
        S17 = "Motor de 8 polgadas - "
        S18 = " - 3 Fases"
        S19 = "Encapsulado"
        S20 = "Rebóbinavel"
        S21 = "(Cálcula bombas e exibe os cálculos)"
        S22 = "(Cálcula cabos eléctricos e perdas de caudal em condutas)"
        S23 = "(Encerra o programa)"
        ' S24 opens a parenthesis that only S25 or S26 closes. For example, S24 & "X" & S26 yields
        ' "(Imprime gráfico da bomba X, para impressora ou para ficheiro)", and S24 used alone is
        ' left unbalanced.
        S24 = "(Imprime gráfico da bomba "
        S25 = " e ponto selecionado, para impressora ou para ficheiro)"
        S26 = ", para impressora ou para ficheiro)"
        S27 = "Selvedor <Utilidades"
        S28 = "Selvedor <Bombas Submersíveis>"
        S29 = "Selvedor <Bombas Verticais>"
        S02 = "Altura do grupo (H)"

        S30 = "Tipo de saída (S)"
        S31 = "Peso do Grupo"
        S32 = "Aspiração (Kg/cm²)"
        S33 = "Saida (mca)"
        ' S65 and S66 must be assigned before the frmUtil Label9 checks further down, which read
        ' them. If these lines moved below those checks, Label9 would show the previous language's
        ' text.
        S62 = "Diam. conjunto (D)"
        S65 = "Diâmetro Interior (mm)"
        S66 = "Diâmetro N"

        ' S34 to S48 are short captions and column headings. Several carry leading spaces (S40,
        ' S43, S44, S47) that move them right within their placement, and the amount of padding
        ' differs between the four languages for the same key.
        S34 = "PONTO SELECIONADO:"
        S35 = "Bomba  -  "
        S36 = "Altura - "
        S37 = "Caudal - "
        ' S38 holds the two power units separated by four spaces and is identical in every
        ' language. S08 uses the same w/hp pair in its headings.
        S38 = "w    hp"
        S39 = "BOMBAS"
        S40 = "    Motor"
        S41 = "Altura(B)"
        S42 = "Altura(H)"
        S43 = "  Peso"
        S44 = " Diam.(D)"
        S45 = "Saída(S)"
        S46 = "Tipo"
        S47 = "  (Polg)"
        S48 = "Gráfico "

        ' S49 to S57 end in "  -  ", so a value appended directly follows the dash after two
        ' spaces. S54 already carries its value and is the complete text, while S55 is the same
        ' label left open for one.
        S49 = "Potência do Motor  -  "
        S50 = "Maior Bomba para o Motor  -  "
        S51 = "Altura da Bomba  -  "
        S52 = "Altura do Motor  -  "
        S53 = "Altura do grupo  -  "
        S54 = "Tipo de Saída  -  3polg / 4polg"
        S55 = "Tipo de Saída  -  "
        S56 = "Diâmetro do Conjunto  -  "
        S57 = "Peso da Bomba  -  "
        S58 = " Polg"
        S59 = "Altura(G)"
        S60 = "Peso (B)"
        S61 = "Ent / Saída"
        S63 = "mca"
        S64 = "Peso (G)"

        ' Control captions are set directly and change on screen at once. They are not kept in the
        ' S fields or anywhere else in this module, so a new caption must be written into each of
        ' the four subs.
        frmBombas.Label28.Text = "Bombas"
        frmBombas.Label29.Text = "Utilidades"
        frmBombas.Label30.Text = "Sair"
        frmBombas.lblPrint.Text = "Imprimir"
        frmBombas.lblBSub.Text = "Submersiveis"
        frmBombas.lblBVert.Text = "Verticais"

        frmBombas.GroupBox1.Text = "Dados para Pesquisa"
        frmBombas.GroupBox2.Text = "Resultado de Pesquisa"
        frmBombas.Label6.Text = "Caudal (m³/h)"
        frmBombas.Label14.Text = "Caudal (litros/hora)"
        frmBombas.Label15.Text = "Caudal (litros/min)"
        frmBombas.Label16.Text = "Caudal (litros/seg)"
        frmBombas.Label18.Text = "Caudal Fornecido"
        frmBombas.Label21.Text = "litros/hora"
        frmBombas.Label20.Text = "litros/min"
        frmBombas.Label19.Text = "litros/seg"
        frmBombas.Label23.Text = "Bomba"
        frmBombas.Label25.Text = "Opção 1"
        frmBombas.Label26.Text = "Opção 2"
        frmBombas.Label27.Text = "Opção 3"
        frmBombas.btnVoltar.Text = "<< Voltar"
        frmBombas.Label1.Text = "Caudal Max / Altura"
        frmBombas.Label5.Text = "Caudal Min / Altura"
        frmBombas.Label7.Text = "Motor (hp / kw)"
        frmBombas.Label8.Text = "Altura da Bomba (B)"
        frmBombas.Label9.Text = "Altura do motor (M)"
        frmBombas.Label13.Text = "Peso da Bomba"
        frmBombas.Label39.Text = "Material da Bomba"

        '====================================================================

        frmUtil.GroupBox1.Text = "Cálcular secções de cabos elétricos (50hz)"
        ' These captions belong to frmUtil. Its GroupBox1, GroupBox2, Label1 and other names
        ' repeat names on frmBombas, but they are separate controls on a separate form. Only Text
        ' properties and the material list change here; check states, option buttons and typed
        ' values are left as the user set them.
        frmUtil.GroupBox2.Text = "Cálcular perdas de carga em condutas rectilíneas"
        frmUtil.chkD400.Text = "Motor Arranque Directo (3x400v)"
        frmUtil.chkT400.Text = "Motor Arranque Estrela-Triângulo (3x400v)"
        frmUtil.chk220.Text = "Motor ( 1 x 230v ) "
        frmUtil.opt4.Text = "4 polg"
        frmUtil.opt6.Text = "6 polg"
        frmUtil.opt8.Text = "8 polg"
        frmUtil.Label1.Text = "Motores (Potência)"
        frmUtil.chkMet.Text = "Extensão (m)"
        frmUtil.chkSec.Text = "Secção (mm²)"
        frmUtil.Label2.Text = "Secção"
        frmUtil.Label3.Text = "Extensão máxima"
        frmUtil.Label12.Text = "Extensão mínima após secção anterior"
        frmUtil.chkSelect.Text = "Selecionar Diam."
        frmUtil.chkDigit.Text = "Digitar Diam."
        frmUtil.Label4.Text = "Material do Tubo"
        frmUtil.Label5.Text = "Caudal  ( m³/h )"
        frmUtil.Label6.Text = "Caudal  ( l/min )"
        frmUtil.Label7.Text = "Caudal  ( l/seg )"
        frmUtil.Label8.Text = "Comprimento do Tubo ( m )"


        frmUtil.Label10.Text = "Perda de carga"
        frmUtil.Label11.Text = "Velocidade do fluído"

        ' Label9's caption follows whichever diameter-entry check box is ticked. Both tests run in
        ' turn, so if both are ticked the second wins and S65 shows. If neither is ticked, Label9
        ' keeps its current text, which may still be in the previous language.
        If frmUtil.chkSelect.Checked Then
            frmUtil.Label9.Text = S66
        End If
        If frmUtil.chkDigit.Checked Then
            frmUtil.Label9.Text = S65
        End If

        ' Clearing the list also drops the current selection (SelectedIndex becomes -1), so a
        ' material picked before the switch must be picked again. The three items are added in the
        ' same order in every sub: index 0 is PVC, 1 is galvanized steel and 2 is heavily corroded
        ' steel, whichever language is loaded.
        frmUtil.cmbMatTub.Items.Clear()
        frmUtil.cmbMatTub.Items.Add("PVC")
        frmUtil.cmbMatTub.Items.Add("Aço galvanizado")
        frmUtil.cmbMatTub.Items.Add("Aço muito corroído")

        '====================================================================

        Msg01 = "O valor na saída da bomba não pode ser maior que 280m"
        ' The 280 m in Msg01 and Msg02, the 2000 m in Msg12 and the 40% in Msg14 are only message
        ' text. Nothing in this module enforces those limits, so editing a number here changes
        ' what the user reads, not what is checked.
        Msg02 = "Não será mostrada qualquer bomba porque a altura total é superior a 280m"
        Msg03 = "Não foram encontradas bombas para os dados fornecidos."
        Msg04 = "Não foi encontrada bomba para o caudal pedido."
        ' Msg05 ends in spaces after its last word, so a value appended to it reads as the end of
        ' the sentence. On its own it is an unfinished sentence.
        Msg05 = "Para esta consulta a pressão de aspiração tem que ser inferior a  "
        Msg06 = "Só podem ser digitados valores numéricos"
        ' The leading and trailing spaces in several messages are part of the value and appear
        ' wherever the message is shown. Each language pads the same message differently.
        Msg07 = "      Tem que selecionar Material do tubo.       "
        Msg08 = "Tem que selecionar um motor.       "
        Msg09 = "Tem que digitar uma extensão de cabo.       "
        Msg10 = "      Tem que selecionar uma secção.       "
        Msg11 = "      Secção acima do permitido pelo programa.       "
        Msg12 = "O programa não mostra extensões superiores a 2000m."
        Msg13 = "      Faltam elementos para efectuar cálculo.          "
        Msg14 = "Perda de carga com valor não aceitável (superior a 40%)."
        Msg15 = "Nenhuma bomba foi encontrada que satisfaça a pesquisa.       "
        Msg16 = "Faltam elementos para a pesquisa.          "

    End Sub

    ''' <summary>
    ''' Loads Spanish in the same order as Pt and assigns the same fields and controls, so on return
    ''' every S and Msg field, and each caption Pt sets, holds Spanish text.
    ''' </summary>
    Public Sub ES()

        S01 = "(Volver a búqueda de bombas)"
        S03 = "(*) Potencia suministrada por motores de 6 pulgadas"
        S04 = "Altura (m)"
        S05 = "Caudal (m³/h)"
        S06 = "Caudal (L/seg)"
        S07 = "Características por etapar"
        S08 = "Altura(m)                                         Pot(w)      (hp)"
        S09 = "Caud(m³/h)"
        S10 = "Rend(%)                                         npsh(m)"
        S11 = "Altura(m)                   Rendimiento(%)"
        S12 = "Caudal(m³/h)"
        S13 = "Pot"
        S14 = "Altura manométrica (m)  "
        S15 = "Motor de 4 pulgadas - "
        S16 = "Motor de 6 pulgadas - "
        S17 = "Motor de 8 pulgadas - "
        S18 = " - 3 Fases"
        S19 = "Encapsulado"
        S20 = "Rebobinablel"
        S21 = "(Calcula bombas y muestra los cálculos)"
        S22 = "(Cálcula cables eléctricos y pérdidas de fluxo en conductos rectos)"
        S23 = "(Cierra el programa)"
        S24 = "(Impreso gráfico da bomba "
        S25 = " y punto seleccionado, para impresora y archivo)"
        S26 = ", para impresora y archivo)"
        S27 = "Selvedor <Utilidades"
        S28 = "Selvedor <Bombas Submersibles>"
        S29 = "Selvedor <Bombas Verticales>"
        S02 = "Altura de grupo (H)"

        S30 = "Tipo de salida (S)"
        S31 = "Peso de Grupo"
        S32 = "Aspiración (Kg/cm²)"
        S33 = "Salida (mca)"
        S62 = "Diam. conjunto (D)"
        S65 = "Diametro Interior (mm)"
        S66 = "Diametro N"

        S34 = "PUNTO SELECCIONADO:"
        S35 = "Bomba  -  "
        S36 = "Altura - "
        S37 = "Caudal - "
        S38 = "w    hp"
        S39 = "BOMBAS"
        S40 = "    Motor"
        S41 = "Altura(B)"
        S42 = "Altura(H)"
        S43 = "Peso"
        S44 = " Diam.(D)"
        S45 = "Salida(S)"
        S46 = "  Tipo"
        S47 = "  (Pulg)"
        S48 = "Gráfico "

        S49 = "Potência do Motor  -  "
        S50 = "Mas grande Bomba para el Motor  -  "
        S51 = "Altura de la Bomba  -  "
        S52 = "Altura del Motor  -  "
        S53 = "Altura del grupo  -  "
        S54 = "Tipo de la Salida  -  3polg / 4polg"
        S55 = "Tipo de la Salida  -  "
        S56 = "Diametro del Conjunto  -  "
        S57 = "Peso de la Bomba  -  "
        S58 = " Pulg"
        S59 = "Altura(G)"
        S60 = "Peso (B)"
        S61 = "Ent / Salida"
        S63 = "mca"
        S64 = "Peso (G)"

        frmBombas.Label28.Text = "Bombas"
        frmBombas.Label29.Text = "Utilidades"
        frmBombas.Label30.Text = "Salir"
        frmBombas.lblPrint.Text = "Imprimir"
        frmBombas.lblBSub.Text = "Submersibles"
        frmBombas.lblBVert.Text = "Verticales"

        frmBombas.GroupBox1.Text = "Datos de la pesquisa"
        frmBombas.GroupBox2.Text = "Resultado de la pesquisa"
        frmBombas.Label6.Text = "Caudal (m³/h)"
        frmBombas.Label14.Text = "Caudal (litros/hora)"
        frmBombas.Label15.Text = "Caudal (litros/min)"
        frmBombas.Label16.Text = "Caudal (litros/seg)"
        frmBombas.Label18.Text = "Flujo"
        frmBombas.Label21.Text = "litros/hora"
        frmBombas.Label20.Text = "litros/min"
        frmBombas.Label19.Text = "litros/seg"
        frmBombas.Label23.Text = "Bomba"
        frmBombas.Label25.Text = "Opción 1"
        frmBombas.Label26.Text = "Opción 2"
        frmBombas.Label27.Text = "Opción 3"
        frmBombas.btnVoltar.Text = "<< Volver"
        frmBombas.Label1.Text = "Caudal Max / Altura"
        frmBombas.Label5.Text = "Caudal Min / Altura"
        frmBombas.Label7.Text = "Motor (hp / kw)"
        frmBombas.Label8.Text = "Altura de la Bomba (B)"
        frmBombas.Label9.Text = "Altura del motor (M)"
        frmBombas.Label13.Text = "Peso de la Bomba"
        frmBombas.Label39.Text = "Material de la Bomba"

        '=========================================================================

        frmUtil.GroupBox1.Text = "Calcular seccione cablos elétricos (50hz)"
        frmUtil.GroupBox2.Text = "Calcular pérdidas de la carga en conductos rectilineos"
        frmUtil.chkD400.Text = "Motor Arranque Directo (3x400v)"
        frmUtil.chkT400.Text = "Motor Arranque estrela triangulo (3x400v)"
        frmUtil.chk220.Text = "Motor ( 1 x 230v ) "
        frmUtil.opt4.Text = "4 pulg"
        frmUtil.opt6.Text = "6 pulg"
        frmUtil.opt8.Text = "8 pulg"
        frmUtil.Label1.Text = "Motores (Potencia)"
        frmUtil.chkMet.Text = "Extensión (m)"
        frmUtil.chkSec.Text = "Sección (mm²)"
        frmUtil.Label2.Text = "Sección"
        frmUtil.Label3.Text = "Extensión máxima"
        frmUtil.Label12.Text = "Extensión mínima depues del seccion anterior"
        frmUtil.chkSelect.Text = "Seleccione Diam."
        frmUtil.chkDigit.Text = "Introducir Diam."
        frmUtil.Label4.Text = "Material del Tubo"
        frmUtil.Label5.Text = "Caudal  ( m³/h )"
        frmUtil.Label6.Text = "Caudal  ( l/min )"
        frmUtil.Label7.Text = "Caudal  ( l/seg )"
        frmUtil.Label8.Text = "Longitud del Tubo ( m )"


        frmUtil.Label10.Text = "Pérdida de carga"
        frmUtil.Label11.Text = "Velocidad del fluído"

        ' Same Label9 rule as in Pt: S66 or S65, both just set in Spanish, is chosen by the check
        ' boxes, and chkDigit's S65 wins when both are ticked.
        If frmUtil.chkSelect.Checked Then
            frmUtil.Label9.Text = S66
        End If
        If frmUtil.chkDigit.Checked Then
            frmUtil.Label9.Text = S65
        End If

        ' The material order matches the other subs, so an index means the same material after a
        ' switch, although the selection itself is cleared.
        frmUtil.cmbMatTub.Items.Clear()
        frmUtil.cmbMatTub.Items.Add("PVC")
        frmUtil.cmbMatTub.Items.Add("Acero galvanizado")
        frmUtil.cmbMatTub.Items.Add("Acero muy corroído")

        '=========================================================================

        Msg01 = "El valor de salida de la bomba no puede ser mayor que 280m"
        ' Msg02 to Msg16 replace the Portuguese wording one for one. The key numbers match across
        ' languages, so a given Msg field always carries the same meaning whichever sub ran last.
        Msg02 = "No se muestra ninguna bomba porque la altura total es de más de 280m"
        Msg03 = "No se encontraron bombas de los datos correspondientes."
        Msg04 = "No había ninguna solicitud de flujo de la bomba."
        Msg05 = "Para esta busca la presión de succión debe ser inferior a  "
        Msg06 = "Sólo los valores numéricos se pueden introducir"
        Msg07 = "      Tiene que seleccionar el material del tubo.       "
        Msg08 = "Tiene que seleccionar un motor.       "
        Msg09 = "Debe introducir la extensión del cable.       "
        Msg10 = "      Tiene que seleccionar una sección.       "
        Msg11 = "      Sección el demas permitido por el programa.       "
        Msg12 = "El programa no muestra las extensiones superiores a 2000m."
        Msg13 = "      Datos en falta para realizar el cálculo.          "
        Msg14 = "Pérdida de carga con valor inaceptable (más del 40 %)."
        Msg15 = "Ninguna bomba encontrado para su búsqueda.       "
        Msg16 = "   Faltan elementos para pesquisar.              "

    End Sub

    ''' <summary>
    ''' Loads French in the same sequence as Pt. The water-column unit in S33 and S63 is "mce" here,
    ''' while the other languages use "mca" or "mwc", so that abbreviation varies with the language
    ''' loaded.
    ''' </summary>
    Public Sub Fr()

        S01 = "(Retournez pour chercher des pompes)"
        S03 = "(*) Puissance fournie par les moteurs de 6 pouces"
        S04 = "Hauteur (m)"
        S05 = "Débit (m³/h)"
        S06 = "Débit (L/seg)"
        S07 = "Caractéristiques pour étage"
        S08 = "Hauteur(m)                                         Pui(w)      (hp)"
        S09 = "Débit(m³/h)"
        S10 = "Rend(%)                                         npsh(m)"
        S11 = "Hauteur(m)                   Rendement(%)"
        S12 = "Débit(m³/h)"
        S13 = "Pui"
        S14 = "Hauteur Manométrique (m)"
        S15 = "Moteur 4 pouces - "
        S16 = "Moteur 6 pouces - "
        S17 = "Moteur 8 pouces - "
        S18 = " - 3 phases"
        S19 = "Capsulé"
        S20 = "Rebobinable"
        S21 = "(Calcule Pompes et montre les calcules)"
        S22 = "(Calculer câbles électriques et perdes de charge en conduites rectilignes)"
        S23 = "(Ferme le programme)"
        S24 = "(Imprime graphique de la pompe "
        S25 = " et point sélectionné, pour imprimante ou pour fichier)"
        S26 = ", pour imprimante ou pour fichier)"
        S27 = "Selvedor <Utilitaires"
        S28 = "Selvedor <Pompes Immergées>"
        S29 = "Selvedor <Pompes Verticales>"
        S02 = "Hauteur du groupe"

        S30 = "Type de sortie (S)"
        S31 = "Poids du groupe"
        S32 = "Aspiration (Kg/cm²)"
        S33 = "Sortie (mce)"
        S62 = "Diàmetre du groupe (D)"
        S65 = "Diàmetre intérieur (mm)"
        S66 = "Diàmetre N"

        S34 = "POINT SÉLECTIONNÉ:"
        S35 = "Pompe  -  "
        S36 = "Hauteur - "
        S37 = "Débit - "
        S38 = "w    hp"
        S39 = "POMPES"
        S40 = "    Moteur"
        S41 = "Hauteur(B)"
        S42 = "Hauteur(H)"
        S43 = "  Poids"
        S44 = " Diam.(D)"
        S45 = "Sortie(S)"
        S46 = "  Type"
        S47 = "  (Pouces)"
        S48 = "Graphique "

        S48 = "Graphique "
        S49 = "Puissance du groupe  -  "
        S50 = "Plus grande pompe pour le moteur  -  "
        S51 = "Hauteur de Pompe  -  "
        S52 = "Hauteur du Moteur  -  "
        S53 = "Hauteur du groupe  -  "
        S54 = "Type de sortie  -  3Pouc / 4Pouc"
        S55 = "Type de sortie  -  "
        S56 = "Diàmetre du groupe  -  "
        S57 = "Poids de Pompe  -  "
        S58 = " Pouces"
        S59 = "Hauteur(G)"
        S60 = "Poids (B)"
        S61 = "Ent / Sortie"
        S63 = "mce"
        S64 = "Poids (G)"

        frmBombas.Label28.Text = "Pompes"
        frmBombas.Label29.Text = "Utilitaires"
        frmBombas.Label30.Text = "Exit"
        frmBombas.lblPrint.Text = "Imprimir"
        frmBombas.lblBSub.Text = "Immergées"
        frmBombas.lblBVert.Text = "Verticales"

        frmBombas.GroupBox1.Text = "Données pour la recherche"
        frmBombas.GroupBox2.Text = "Résultat de la recherche"
        frmBombas.Label6.Text = "Débit (m³/h)"
        frmBombas.Label14.Text = "Débit (litres/heure)"
        frmBombas.Label15.Text = "Débit (litres/min)"
        frmBombas.Label16.Text = "Débit (litres/sec)"
        frmBombas.Label18.Text = "Débit Prévus"
        frmBombas.Label21.Text = "litres/heure"
        frmBombas.Label20.Text = "litres/min"
        frmBombas.Label19.Text = "litres/sec"
        frmBombas.Label23.Text = "Pompe"
        frmBombas.Label25.Text = "Option 1"
        frmBombas.Label26.Text = "Option 2"
        frmBombas.Label27.Text = "Option 3"
        frmBombas.btnVoltar.Text = "<< Retourner"
        frmBombas.Label1.Text = "Débit Max / Hauteur"
        frmBombas.Label5.Text = "Débit Min / Hautuer"
        frmBombas.Label7.Text = "Moteur (hp / kw)"
        frmBombas.Label8.Text = "Hauteur de Pompe (B)"
        frmBombas.Label9.Text = "Hauteur du moteur (M)"
        frmBombas.Label13.Text = "Poids de la Pompe"
        frmBombas.Label39.Text = "Matériel de Pompe"

        '==========================================================================

        frmUtil.GroupBox1.Text = "Calculer Sections de câbles électriques (50Hz)"
        ' The French cable and pipe captions are set on the same frmUtil controls as in the other
        ' subs. Caption lengths differ between languages, and the controls keep whatever size and
        ' position they already have.
        frmUtil.GroupBox2.Text = "Calculer Perdes de charge en Conduites rectilignes"
        frmUtil.chkD400.Text = "Moteur Demarrage Direct (3x400V)"
        frmUtil.chkT400.Text = "Moteur Demarrage Étoile-Triangle (3x400V)"
        frmUtil.chk220.Text = "Moteur (1x230v) "
        frmUtil.opt4.Text = "4 pouces"
        frmUtil.opt6.Text = "6 pouces"
        frmUtil.opt8.Text = "8 pouces"
        frmUtil.Label1.Text = "Moteurs Électriques)"
        frmUtil.chkMet.Text = "Extension (m)"
        frmUtil.chkSec.Text = "Section (mm²)"
        frmUtil.Label2.Text = "Section"
        frmUtil.Label3.Text = "Extension maximum"
        frmUtil.Label12.Text = "Extension Minimum après Section Précédente"
        frmUtil.chkSelect.Text = "Sélectionner Diam."
        frmUtil.chkDigit.Text = "Insérer Diam."
        frmUtil.Label4.Text = "Matériel du tuyau"
        frmUtil.Label5.Text = "Débit  (m³/h)"
        frmUtil.Label6.Text = "Débit (l/min)"
        frmUtil.Label7.Text = "Débit (l/sec)"
        frmUtil.Label8.Text = "Longueur du tuyau (m)"

        frmUtil.Label10.Text = "Perde de charge"
        frmUtil.Label11.Text = "Vitesse du fuide"

        ' Same Label9 rule. A blank line separates the two tests, but their order still makes
        ' chkDigit's S65 win when both boxes are ticked.
        If frmUtil.chkSelect.Checked Then
            frmUtil.Label9.Text = S66
        End If

        If frmUtil.chkDigit.Checked Then
            frmUtil.Label9.Text = S65
        End If

        ' Same clear-and-refill as in the other subs: the selection is lost and indexes 0 to 2
        ' keep the same material order.
        frmUtil.cmbMatTub.Items.Clear()
        frmUtil.cmbMatTub.Items.Add("PVC")
        frmUtil.cmbMatTub.Items.Add("Acier galvanisé")
        frmUtil.cmbMatTub.Items.Add("Acier très érodé")

        '==========================================================================

        Msg01 = "La valeur de sortie de la pompe ne peut pas être supérieure à 280m"
        ' The French messages keep the limits and padding pattern of the other languages, with
        ' their own spacing. Msg11 below also contains a character built with ChrW.
        Msg02 = "Ne montrerá pas de pompe parce que la hauteur totale est supérieure à 280m"
        Msg03 = "Aucune Pompes trouvées pour les données indiquées."
        Msg04 = "Il n'y a pas de pompe pour le débit demandé."
        Msg05 = "Pour cette recherche la pression d'aspiration doit être inférieure à  "
        Msg06 = "Seules les valeurs numériques peuvent être saisies"
        Msg07 = "      Choisir le matériel du tuyau.       "
        Msg08 = "       Choisir un moteur.       "
        Msg09 = "      Indiquer l´extension du câble.       "
        Msg10 = "         Selectionner une section.       "
        ' ChrW(160) adds the Unicode no-break space after the six ordinary spaces. The visible gap
        ' is seven spaces wide, and the string is one character longer than its two literals
        ' together.
        Msg11 = "      " + ChrW(160) + "Section ci-dessus autorisée par le programme.       "
        Msg12 = "Le programme n'affiche pas les extensions supérieures à 2000m."
        Msg13 = "     Ils manquants des éléments pour effectuer le calcul.     "
        Msg14 = "Perte de charge avec valeur non acceptable (plus de 40 %)."
        Msg15 = "Aucune Pompe a été trouvé, correspondant à la recherche.  "
        Msg16 = "Éléments manquants à la recherche "

    End Sub

    ''' <summary>
    ''' Loads English in the same sequence as Pt. It is the only sub that also writes
    ''' frmBombas.Label38.
    ''' </summary>
    Public Sub Uk()

        S01 = "(Back to search pumps)"
        S03 = "(*) Power supplied by 6 inches motors"
        S04 = "Head (m)"
        S05 = "Flow rate(m³/h)"
        S06 = "Flow Rate(L/seg)"
        S07 = "Features by stage"
        S08 = "Head(m)                                         Power(w)      (hp)"
        S09 = "Flow(m³/h)"
        S10 = "Rend(%)                                         npsh(m)"
        ' S10 receives two values in turn; the second, with "Eff(%)", is the one that remains
        ' after this sub returns.
        S10 = " Eff(%)                                         npsh(m)"
        S11 = "Head(m)                                 Eff(%)"
        S12 = "Q(m³/h)"
        S13 = " P "
        S14 = "Pump head (m)"
        S15 = "4 inches motor - "
        S16 = "6 inches motor - "
        S17 = "8 inches motor - "
        S18 = " - 3 Phases"
        S19 = "Encapsulated"
        S20 = "Rewindable"
        S21 = "(Pump calculates and displays the calculations)"
        S22 = "(Calculates electrical cables and losses flow in pipelines)"
        S23 = "(Close the program)"
        ' In English the same pieces join as, for example, S24 & "X" & S25, giving "(Print Graphic
        ' of pump X and selected point, to printer or file)".
        S24 = "(Print Graphic of pump "
        S25 = " and selected point, to printer or file)"
        S26 = ", to printer or file)"
        S27 = "Selvedor <Utilities"
        S28 = "Selvedor <Submersible Pumps>"
        S29 = "Selvedor <Vertical Pumps>"
        S02 = "Group height (H)"

        S30 = "Output type (S)"
        S31 = "Group weight"
        S32 = "Input(Kg/cm²)"
        S33 = "Output(mwc)"
        S62 = "Group diameter (D)"
        S65 = "Inside diameter (mm)"
        S66 = "Diameter N"

        S34 = "SELECTED POINT:"
        S35 = "Pump  -  "
        S36 = "Head - "
        S37 = "Flow Rate - "
        S38 = "w    hp"
        S39 = "PUMPS"
        S40 = "    Motor"
        S41 = "Height(B)"
        S42 = "Height(H)"
        S43 = "  Weight"
        S44 = " Diam.(D)"
        S45 = "Output(S)"
        S46 = "     (Type)"
        S47 = "  (Inch)"
        S48 = "Graphic "

        S48 = "Graphic "
        S49 = "Power of motor  -  "
        S50 = "Bigger pump to the motor  -  "
        S51 = "Pump head  -  "
        S52 = "Motor height  -  "
        S53 = "Group height  -  "
        S54 = "Type ouput  -  3Inch / 4Inch"
        S55 = "Type ouput  -  "
        S56 = "Group diameter  -  "
        S57 = "Pump weight  -  "
        S58 = " Inch"
        S59 = "Height(G)"
        S60 = "Weight (B)"
        S61 = "in / Out"
        S63 = "mwc"
        S64 = "Weight (G)"

        frmBombas.Label28.Text = "Pumps"
        frmBombas.Label29.Text = "Utilities"
        frmBombas.Label30.Text = "Exit"
        frmBombas.lblPrint.Text = "Print"
        frmBombas.lblBSub.Text = "Submersibles"
        frmBombas.lblBVert.Text = "Vertical"

        frmBombas.GroupBox1.Text = "Data for Research"
        frmBombas.GroupBox2.Text = "Search Results"
        ' Label38 is written only in this sub. After a later switch to another language it keeps
        ' "Output(m)", because none of the other three subs writes it.
        frmBombas.Label38.Text = "Output(m)"
        frmBombas.Label6.Text = "Flow rate (m³/h)"
        frmBombas.Label14.Text = "Flow rate (liters/hour)"
        frmBombas.Label15.Text = "Flow rate (liters/min)"
        frmBombas.Label16.Text = "Flow rate (liters/seg)"
        frmBombas.Label18.Text = "Flow Provided"
        frmBombas.Label21.Text = "liters/hour"
        frmBombas.Label20.Text = "liters/min"
        frmBombas.Label19.Text = "liters/seg"
        frmBombas.Label23.Text = "Pump"
        frmBombas.Label25.Text = "Option 1"
        frmBombas.Label26.Text = "Option 2"
        frmBombas.Label27.Text = "Option 3"
        frmBombas.btnVoltar.Text = "<< Return"
        frmBombas.Label1.Text = "Flow rate Max / Altura"
        frmBombas.Label5.Text = "Flow rate Min / Altura"
        frmBombas.Label7.Text = "Motor (hp / kw)"
        frmBombas.Label8.Text = "Pump Height (B)"
        frmBombas.Label9.Text = "Motor Height (M)"
        frmBombas.Label13.Text = "Pump weight"
        frmBombas.Label39.Text = "Pump Material"

        '==========================================================================

        frmUtil.GroupBox1.Text = "Calculate sections of electrical cables (50hz)"
        ' The check-box captions name two three-phase start methods and one single-phase motor,
        ' and opt4, opt6 and opt8 name motor sizes. Only their text changes; which ones are
        ' checked stays as it was.
        frmUtil.GroupBox2.Text = "Calculate flow losses in straight pipelines"
        frmUtil.chkD400.Text = "Direct online starter motor ( 3x400V )"
        frmUtil.chkT400.Text = "Star-Delta starter motor ( 3x400V )"
        frmUtil.chk220.Text = "Motor (1 x 230v) "
        frmUtil.opt4.Text = "4 Inch"
        frmUtil.opt6.Text = "6 Inch"
        frmUtil.opt8.Text = "8 Inch"
        frmUtil.Label1.Text = "Motors (Power)"
        frmUtil.chkMet.Text = "Length (m)"
        frmUtil.chkSec.Text = "Section (mm²)"
        frmUtil.Label2.Text = "Section"
        frmUtil.Label3.Text = "Maximum length"
        frmUtil.Label12.Text = "Minimum extension after previous section"
        frmUtil.chkSelect.Text = "Select diameter"
        frmUtil.chkDigit.Text = "Write diameter"
        frmUtil.Label4.Text = "Pipe material"
        frmUtil.Label5.Text = "Flow rate (m³/h)"
        frmUtil.Label6.Text = "Flow rate (l/min)"
        frmUtil.Label7.Text = "Flow rate (l/seg)"
        frmUtil.Label8.Text = "Pipe lenght (m)"

        frmUtil.Label10.Text = "Pressure loss"
        frmUtil.Label11.Text = "The fluid velocity"

        ' Same Label9 rule: S66 for chkSelect, S65 for chkDigit, with S65 winning if both are
        ' ticked and no change if neither is.
        If frmUtil.chkSelect.Checked Then
            frmUtil.Label9.Text = S66
        End If
        If frmUtil.chkDigit.Checked Then
            frmUtil.Label9.Text = S65
        End If

        ' Same three materials in the same order as the other subs. After this call the list shows
        ' English names with no selection.
        frmUtil.cmbMatTub.Items.Clear()
        frmUtil.cmbMatTub.Items.Add("PVC")
        frmUtil.cmbMatTub.Items.Add("Galvanized steel")
        frmUtil.cmbMatTub.Items.Add("Very corroded steel")

        '==========================================================================

        Msg01 = "The output value of the pump can not be greater than 280m"
        ' English versions of the shared messages. Msg05 again ends in spaces for an appended
        ' value, and the padded ones keep their spaces when shown.
        Msg02 = "Not shown any pump because the overall height is over 280m"
        Msg03 = "No pumps were found for the given data."
        Msg04 = "No pumps were found for the given flow."
        Msg05 = "For this research the suction pressure must be less than  "
        ' ChrW(&H200B) twice inserts two Unicode zero-width spaces between "values " and "can".
        ' They are invisible on screen but make the string two characters longer than it looks, so
        ' comparing it with a typed literal of the same visible text gives False.
        Msg06 = "Only numeric values " + ChrW(&H200B) + ChrW(&H200B) + "can be entered"
        Msg07 = "      Have to select material pipe.       "
        Msg08 = "Have to select a motor.       "
        Msg09 = "You must enter an extension cable.       "
        Msg10 = "      Have to select a section.       "
        Msg11 = "      Section above allowed by the program.       "
        Msg12 = "The program does not show extensions exceeding 2000m."
        Msg13 = "      Missing elements to perform calculation.          "
        Msg14 = "Flow loss with not acceptable value (above 40%)."
        Msg15 = "No pump was found for this search.       "
        Msg16 = "Missing elements to research "

    End Sub

End Module
