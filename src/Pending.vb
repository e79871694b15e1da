' TEMPORARY: empty bodies so that the tree builds while the real routines are written. Removed before landing.
Module Pending
    Public Sub CriaImagem() : End Sub
    Public Sub CriaGraficoBomba() : End Sub
    Public Sub GraficoTotal() : End Sub
    Public Sub CriaGraficoBombaAvançada() : End Sub
End Module
