' Checks the shared string stg as a decimal number, turning commas into dots, setting Verdadeiro
' to False and cutting stg just before the first bad character.
Partial Module ModuloBombas
    Sub VerifNumero()
        Verdadeiro = True
        Dim PV As Boolean = False
        ' An empty stg skips the loop and stays valid.
        For I = 1 To Len(stg)
            If Mid(stg, I, 1) <> "0" And Mid(stg, I, 1) <> "1" And Mid(stg, I, 1) <> "2" And Mid(stg, I, 1) <> "3" And Mid(stg, I, 1) <> "4" And Mid(stg, I, 1) <> "5" And Mid(stg, I, 1) <> "6" And Mid(stg, I, 1) <> "7" And Mid(stg, I, 1) <> "8" And Mid(stg, I, 1) <> "9" And Mid(stg, I, 1) <> "." And Mid(stg, I, 1) <> "," Then
                Verdadeiro = False
            End If
            ' The comma is rewritten first, so the separator checks below only ever see dots.
            If Mid(stg, I, 1) = "," Then
                Mid(stg, I, 1) = "."
            End If
            If (Mid(stg, I, 1) = "," Or Mid(stg, I, 1) = ".") And PV = True Then
                Verdadeiro = False
            End If
            If (Mid(stg, I, 1) = "," Or Mid(stg, I, 1) = ".") And PV = False Then
                PV = True
            End If
            ' For example, "12,3.4" becomes "12.3", because the second separator fails.
            If Verdadeiro = False Then
                stg = Mid(stg, 1, I - 1)
                Exit Sub
            End If
        Next
    End Sub
End Module
