' TEMPORARY: empty bodies so that the tree builds while the real routines are written. Removed before landing.
Module Pending
    Public CaminhoFile As String
    Public Sub CriaImagemSubm1() : End Sub
    Public Sub CriaImagemVert1() : End Sub
    Public Sub CriaImagem2() : End Sub
    Public Sub BF35SCaudAlt() : End Sub
End Module
