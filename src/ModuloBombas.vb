' Holds the program-wide shared state for the pump search, curve drawing, operating points and the
' three best pump options, as public module fields that any form or routine can read and change.
' Because there are no parameters, values set by one routine are picked up by the next, so callers
' must assign inputs before the routines that read them. TipMotor is the only routine: it builds
' the motor description strings from labHp and the S15 to S20 values.
Partial Module ModuloBombas


    Public Verdadeiro As Boolean
    Public EncBomb As Boolean
    ''''''''''''''''''''''''''''Pagina Pesquisa - Desenha bomba
    Public Y As Decimal
    Public X As Decimal
    Public X1 As Decimal
    Public Y1 As Decimal
    Public BombaTipo As String
    ''' <summary>
    ''' Stored as a Byte, so the pen width can only be 0 to 255, and an out-of-range assignment
    ''' throws OverflowException.
    ''' </summary>
    Public PenLarg As Byte
    Public CorBomba As System.Drawing.Color


    '''''''''''''''''''''''Variaveis iniciais
    Public ShowPesquisa As Boolean
    Public EspH As Integer
    Public EspQ As Integer
    Public EspL As Decimal
    ''' <summary>
    ''' Q and L are Bytes (0 to 255), unlike the Decimal maximums Qmax and Lmax. A value such as 300
    ''' assigned here raises OverflowException instead of being stored.
    ''' </summary>
    Public Q As Byte
    Public L As Byte
    Public Qmax As Decimal
    Public Hmax As Decimal
    Public Lmax As Integer
    Public V As Decimal
    Public HAndar As Integer
    ''' <summary>
    ''' QAndar is also a Byte, so it has the same 0 to 255 limit, while HAndar is an Integer.
    ''' </summary>
    Public QAndar As Byte
    Public EspHAndar As Integer
    Public EspQAndar As Integer
    Public stg As String

    Public I As Integer
    Public N As Integer
    Public D As Decimal
    Public D1 As Decimal


    Public Xminuto As Decimal
    Public Xhora As Decimal
    Public Caud As Decimal
    Public Alt As Decimal
    Public AltEncontrada As Decimal
    Public AltNexiste As Boolean
    ''''''''''''''variaveis para desenhar tabela
    Public MelhorAlturaOpção1 As Decimal
    Public MelhorAlturaOpção2 As Decimal
    Public MelhorAlturaOpção3 As Decimal
    Public Bomba As String
    Public Bomb As String
    Public MelhorBombaOpção1 As String
    Public MelhorBombaOpção2 As String
    Public MelhorBombaOpção3 As String
    Public BombaEncontrada As String
    ''''''''''''       Variaveis para desenhar pontos de funcionamento
    Public Dados As Boolean
    Public RendValor As Decimal
    Public RendValor1 As Decimal
    Public RendValor2 As Decimal
    Public RendValor3 As Decimal
    Public XRend As Decimal
    Public YRend As Decimal
    Public Divisor As Integer
    Public XRend1 As Decimal
    Public YRend1 As Decimal
    ''' <summary>
    ''' VB array bounds give the upper index, so this holds 26 Label slots, 0 to 25. Each slot
    ''' starts as Nothing until a Label is assigned.
    ''' </summary>
    Public LabelArray(25) As Label
    Public Metros As Integer
    Public opção As String

    Public Raio As Byte
    Public XBox As Byte
    Public PosX As Integer
    Public PosY As Integer
    Public Pos1X As Integer
    Public Pos1Y As Integer
    Public Pos2X As Integer
    Public Pos2Y As Integer
    Public Eficiencia As Decimal
    Public Eficiencia1 As Decimal
    Public Eficiencia2 As Decimal
    Public Eficiencia3 As Decimal
    Public Efc As Decimal
    Public Efc1 As Decimal
    Public Efc2 As Decimal
    Public Efc3 As Decimal
    Public Ef As Decimal
    Public Ef1 As Decimal
    Public Ef2 As Decimal
    Public Ef3 As Decimal
    Public Curva1 As Decimal
    Public Curva2 As Decimal
    Public Curva3 As Decimal
    Public MelhorBombaOpçãoReal1 As String
    Public MelhorBombaOpçãoReal2 As String
    Public MelhorBombaOpçãoReal3 As String
    Public MelhorAlturaOpçãoReal1 As Decimal                 ''''''variavel que ira conter o calculo
    Public MelhorAlturaOpçãoReal2 As Decimal                    ''''''para verificar se o ponto está
    Public MelhorAlturaOpçãoReal3 As Decimal                    ''''''dentro da curva da bomba
    ''''''''''''Ver a bomba fora da curva
    Public ForaCurva1 As Boolean                         ''''''verificar se o ponto está fora da curva
    Public ForaCurva2 As Boolean
    Public ForaCurva3 As Boolean
    Public Verm1 As Boolean
    Public Verm2 As Boolean
    Public Verm3 As Boolean
    ''''''''''''''''''Mensagens para o datagridview
    Public Mot1 As String
    Public Mot2 As String
    Public Mot3 As String
    Public Mot4 As String
    Public Mot5 As String
    '''''''''''''''''' Criar variavel para o programa mostrar mais alta
    Public labHp As String
    Public Arranque As Boolean
    ''' <summary>
    ''' A single DataTable is created when the module is first used and is shared by every caller.
    ''' Rows and columns added by one routine stay visible to the others.
    ''' </summary>
    Public dt As New DataTable
    Public Bol As Boolean = False
    ''' <summary>
    ''' ArrayList is untyped, so items come back as Object and readers must cast them.
    ''' </summary>
    Public MyLista As New ArrayList
    Public ShowBomba As String = ""


    Public PrintPonto As Boolean
    ''' <summary>
    ''' Concatenates the current labHp between a prefix (S15, S16 or S17) and S18, then adds fixed
    ''' voltage and frequency text. Mot1 to Mot3 differ only in their trailing rating. The strings
    ''' are fixed at call time, so call this after labHp changes.
    ''' </summary>
    Sub TipMotor()
        Mot1 = S15 + labHp + S18 + " - 400V - 50Hz - 1500N (Franklin Electric)"
        Mot2 = S15 + labHp + S18 + " - 400V - 50Hz - 3000N (Franklin Electric)"
        Mot3 = S15 + labHp + S18 + " - 400V - 50Hz - 6500N (Franklin Electric)"
        Mot4 = S16 + labHp + S18 + " - 400V - " + S19 + " 304 SS - 50Hz (Franklin Electric)"   '' motor inox
        Mot5 = S17 + labHp + S18 + " - 400V - " + S20 + " - 50Hz (Franklin Electric)"            '' motor de ferro
    End Sub
    Public Caudal As Boolean = False            ''''variavel que indica se eh bomba sem canudo ou com canudo
    Public MostraBombaCalculada As Boolean = False
    ''' <summary>
    ''' Unlike Caudal and MostraBombaCalculada, this flag starts True.
    ''' </summary>
    Public Subm As Boolean = True
    Public A1 As Decimal = 0
    Public A2 As Decimal = 0
    Public A3 As Decimal = 0
End Module
