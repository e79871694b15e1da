Partial Class frmBombas

    ' The printed page is the one CriaImagemSubm1 / CriaImagemVert1 / CriaImagem2 save, scaled to the
    ' margins. PrintDocument1 serves the standard search and PrintDocument2 the advanced one.
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If Subm = True Then ImprimePágina(e.Graphics, e.MarginBounds, 1) Else ImprimePágina(e.Graphics, e.MarginBounds, 2)
    End Sub

    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ImprimePágina(e.Graphics, e.MarginBounds, 3)
    End Sub

End Class
