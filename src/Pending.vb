' TEMPORARY: empty bodies so that the tree builds while the real routines are written. Removed before landing.
Module Pending
    Public CaminhoFile As String
    Public Sub CriaImagem() : End Sub
    Public Sub CriaGraficoBomba() : End Sub
    Public Sub GraficoTotal() : End Sub
    Public Sub CriaGraficoBombaAvançada() : End Sub
    Public Sub CriaImagemSubm1() : End Sub
    Public Sub CriaImagemVert1() : End Sub
    Public Sub CriaImagem2() : End Sub
End Module
