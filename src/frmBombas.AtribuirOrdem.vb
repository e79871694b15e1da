' Ranks up to three candidate pumps for the selector form and handles clicks on its list of pump
' labels. AtribuirOrdem calls OrdemSubmersivel or OrdemVertical. It then reads the efficiencies
' Ef1 to Ef3, the out-of-curve flags and the candidate names, sorts the candidates into the Real1
' to Real3 slots, and copies each slot's height and efficiency. ClickLabels keeps its state in the
' visibility of Pic1. A click while Pic1 is hidden takes the label as a family, draws it and shows
' Pic1. A click while Pic1 is visible takes the label as one pump of that family and shows its
' data. Both methods share form-level state such as Subm, Vert, BombaTipo, ShowBomba and
' LabelArray(Z).
Imports System.Math
Imports System.Drawing.Drawing2D
Partial Public Class frmBombas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset to False on every label click.
    ''' </summary>
    Dim Ponto As Boolean
    ''' <summary>
    ''' When set, a label click also shows PanelPreços; nothing in this class hides that panel
    ''' again.
    ''' </summary>
    Dim ShowPreço As Boolean

    ''' <summary>
    ''' ClickLabels shows lblPrint unless lbl1 reads S, clears txtPercent on a pump click, and makes
    ''' btnPreço visible only when an access flag is set.
    ''' </summary>
    Friend WithEvents lblPrint As System.Windows.Forms.Label
    Friend WithEvents txtPercent As System.Windows.Forms.TextBox
    Friend WithEvents btnPreço As System.Windows.Forms.Button

    ''' <summary>
    ''' The efficiencies, ranked names and out-of-curve flags are cleared first, so values from an
    ''' earlier call cannot carry into this ranking. The If blocks that follow are not exclusive and
    ''' run in sequence, so where two of them match the same input, the later block's assignments
    ''' win.
    ''' </summary>
    Public Sub AtribuirOrdem()
        Eficiencia1 = 0
        Eficiencia2 = 0
        Eficiencia3 = 0
        Efc1 = 0
        Efc2 = 0
        Efc3 = 0
        Ef = 0
        Ef1 = 0
        Ef2 = 0
        Ef3 = 0

        MelhorBombaOpçãoReal1 = ""
        MelhorBombaOpçãoReal2 = ""
        MelhorBombaOpçãoReal3 = ""

        ForaCurva1 = False
        ForaCurva2 = False
        ForaCurva3 = False

        ' Subm is tested before Vert, so if both are set only the submersible ordering runs; if
        ' neither is set, every value stays as cleared above.
        If Subm = True Then
            Call OrdemSubmersivel()
        ElseIf Vert = True Then
            Call OrdemVertical()
        End If

        ' All three options are in curve, and Ef3 <> 0 marks that a third one exists. Each slot is
        ' filled by pairwise comparisons. With Ef1 = 70, Ef2 = 80 and Ef3 = 60, the test Ef2 > Ef1
        ' puts option 2 first, Ef1 >= Ef3 And Ef1 < Ef2 puts option 1 second, and option 3, the
        ' lowest, goes third.
        If ForaCurva1 = False And ForaCurva2 = False And ForaCurva3 = False And Ef3 <> 0 Then
            ' Tied efficiencies are placed in option order. With Ef1 = Ef2 = 70 and Ef3 = 60,
            ' option 1 is first, option 2 second and option 3 third.
            If Ef1 >= Ef2 And Ef1 >= Ef3 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção1
            End If
            If Ef2 > Ef1 And Ef2 >= Ef3 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção2
            End If

            If Ef3 > Ef1 And Ef3 > Ef2 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção3
            End If
            If Ef1 >= Ef2 And Ef1 < Ef3 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção1
            End If
            If Ef1 >= Ef3 And Ef1 < Ef2 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção1
            End If

            If Ef2 > Ef1 And Ef2 < Ef3 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção2
            End If
            If Ef2 >= Ef3 And Ef2 <= Ef1 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção2
            End If

            If Ef3 > Ef1 And Ef3 <= Ef2 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção3
            End If
            If Ef3 > Ef2 And Ef3 <= Ef1 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção3
            End If

            If Ef1 < Ef2 And Ef1 < Ef3 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção1
            End If
            If Ef2 <= Ef1 And Ef2 < Ef3 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção2
            End If
            If Ef3 <= Ef1 And Ef3 <= Ef2 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção3
            End If

        End If

        ' Only option 1 is in curve, so it keeps first place. The two out-of-curve options fill
        ' second and third by efficiency, and option 2 wins a tie.
        If ForaCurva1 = False _
        And ForaCurva2 = True _
        And Ef2 <> 0 _
        And ForaCurva3 = True _
        And Ef3 <> 0 Then

            If Ef2 >= Ef3 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção2
            End If
            If Ef2 >= Ef3 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção3
            End If

            If Ef3 > Ef2 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção3
            End If
            If Ef3 > Ef2 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção2
            End If
            MelhorBombaOpçãoReal1 = MelhorBombaOpção1

        End If

        ' Options 1 and 3 are in curve and option 2 is out. The better of options 1 and 3 goes
        ' first and the other goes third, with option 1 winning a tie, while option 2 is fixed in
        ' second place.
        If ForaCurva1 = False _
            And ForaCurva2 = True _
            And ForaCurva3 = False _
            And Ef3 <> 0 Then

            If Ef1 >= Ef3 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção1
            End If
            If Ef1 >= Ef3 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção3
            End If

            If Ef3 > Ef1 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção3
            End If
            If Ef3 > Ef1 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção1
            End If
            MelhorBombaOpçãoReal2 = MelhorBombaOpção2

        End If

        ' Options 1 and 2 are in curve and option 3 is out. Options 1 and 2 fill the first two
        ' places by efficiency, a tie going to option 1, and option 3 stays third.
        If ForaCurva1 = False _
            And ForaCurva2 = False _
            And ForaCurva3 = True _
            And Ef3 <> 0 Then

            If Ef1 >= Ef2 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção1
            End If
            If Ef1 >= Ef2 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção2
            End If

            If Ef2 > Ef1 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção2
            End If
            If Ef2 > Ef1 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção1
            End If
            MelhorBombaOpçãoReal3 = MelhorBombaOpção3

        End If
        ' Only option 1 is out of curve, so it drops to third place. Options 2 and 3 take the
        ' first two places by efficiency, and option 2 wins a tie.
        If ForaCurva1 = True _
          And ForaCurva2 = False _
          And ForaCurva3 = False _
          And Ef3 <> 0 Then

            If Ef3 <> 0 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção1
            End If

            If Ef2 >= Ef3 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção2
            End If
            If Ef2 >= Ef3 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção3
            End If

            If Ef3 > Ef2 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção3
            End If
            If Ef3 > Ef2 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção2
            End If

        End If

        ' Option 3, the only one in curve, takes first place. Options 1 and 2 follow in order of
        ' efficiency.
        If ForaCurva1 = True _
         And ForaCurva2 = True _
         And ForaCurva3 = False _
         And Ef3 <> 0 Then

            If Ef1 >= Ef2 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção1
            End If
            If Ef1 >= Ef2 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção2
            End If

            If Ef2 > Ef1 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção2
            End If
            If Ef2 > Ef1 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção1
            End If
            MelhorBombaOpçãoReal1 = MelhorBombaOpção3

        End If

        ' All three options are out of curve, so none is preferred for being in curve. The same
        ' pairwise ranking used when all three are in curve applies here.
        If ForaCurva1 = True _
            And ForaCurva2 = True _
            And ForaCurva3 = True _
            And Ef3 <> 0 Then

            If Ef1 >= Ef2 And Ef1 >= Ef3 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção1
            End If
            If Ef2 > Ef1 And Ef2 >= Ef3 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção2
            End If

            If Ef3 > Ef1 And Ef3 > Ef2 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção3
            End If
            If Ef1 >= Ef2 And Ef1 < Ef3 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção1
            End If
            If Ef1 >= Ef3 And Ef1 < Ef2 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção1
            End If

            If Ef2 > Ef1 And Ef2 < Ef3 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção2
            End If
            If Ef2 >= Ef3 And Ef2 <= Ef1 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção2
            End If

            If Ef3 > Ef1 And Ef3 <= Ef2 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção3
            End If
            If Ef3 > Ef2 And Ef3 <= Ef1 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção3
            End If

            If Ef1 < Ef2 And Ef1 < Ef3 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção1
            End If
            If Ef2 <= Ef1 And Ef2 < Ef3 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção2
            End If
            If Ef3 <= Ef1 And Ef3 <= Ef2 Then
                MelhorBombaOpçãoReal3 = MelhorBombaOpção3
            End If

        End If

        ' With no third option and options 1 and 2 both out of curve, the first two places are
        ' ordered by efficiency.
        If ForaCurva1 = True _
            And Ef1 <> 0 _
            And ForaCurva2 = True _
            And Ef2 <> 0 _
            And Ef3 = 0 Then

            If Ef1 >= Ef2 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção1
            End If
            If Ef1 >= Ef2 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção2
            End If

            If Ef2 > Ef1 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção2
            End If
            If Ef2 > Ef1 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção1
            End If

        End If

        ' Option 1 is in curve, option 2 is out, and there is no third name. The order stays
        ' option 1 then option 2 without comparing efficiency. This block tests the third name
        ' rather than Ef3.
        If ForaCurva1 = False _
             And ForaCurva2 = True _
             And Ef2 <> 0 _
             And MelhorBombaOpção3 = "" Then

            MelhorBombaOpçãoReal1 = MelhorBombaOpção1
            MelhorBombaOpçãoReal2 = MelhorBombaOpção2

        End If

        ' With no third option and only option 1 out of curve, option 2 goes first.
        If ForaCurva1 = True _
             And ForaCurva2 = False _
             And Ef2 <> 0 _
             And Ef3 = 0 Then

            MelhorBombaOpçãoReal1 = MelhorBombaOpção2
            MelhorBombaOpçãoReal2 = MelhorBombaOpção1

        End If

        ' Two in-curve options and no third are ordered by efficiency.
        If ForaCurva1 = False _
            And ForaCurva2 = False _
            And Ef3 = 0 Then

            If Ef1 >= Ef2 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção1
            End If
            If Ef1 >= Ef2 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção2
            End If
            If Ef2 > Ef1 Then
                MelhorBombaOpçãoReal1 = MelhorBombaOpção2
            End If
            If Ef2 > Ef1 Then
                MelhorBombaOpçãoReal2 = MelhorBombaOpção1
            End If

        End If


        ' When only one option exists (Ef1 nonzero, Ef2 zero), option 1 takes first place. This
        ' block covers the in-curve case and the next block the out-of-curve case, so either way
        ' option 1 is placed first.
        If ForaCurva1 = False _
            And Ef1 <> 0 _
            And Ef2 = 0 Then

            MelhorBombaOpçãoReal1 = MelhorBombaOpção1

        End If

        If ForaCurva1 = True _
            And Ef1 <> 0 _
            And Ef2 = 0 _
            Then

            MelhorBombaOpçãoReal1 = MelhorBombaOpção1

        End If


        ' Each ranked slot takes the height of whichever option carries the same pump name. The
        ' checks run in option order, so if two options share a name, the later one sets the
        ' value. A slot that matches no option keeps the height it already held, because these
        ' heights are not cleared at the start.
        If MelhorBombaOpçãoReal1 = MelhorBombaOpção1 _
            Then MelhorAlturaOpçãoReal1 = MelhorAlturaOpção1

        If MelhorBombaOpçãoReal1 = MelhorBombaOpção2 _
            Then MelhorAlturaOpçãoReal1 = MelhorAlturaOpção2

        If MelhorBombaOpçãoReal1 = MelhorBombaOpção3 _
            Then MelhorAlturaOpçãoReal1 = MelhorAlturaOpção3

        If MelhorBombaOpçãoReal2 = MelhorBombaOpção1 _
            Then MelhorAlturaOpçãoReal2 = MelhorAlturaOpção1

        If MelhorBombaOpçãoReal2 = MelhorBombaOpção2 _
            Then MelhorAlturaOpçãoReal2 = MelhorAlturaOpção2

        If MelhorBombaOpçãoReal2 = MelhorBombaOpção3 _
            Then MelhorAlturaOpçãoReal2 = MelhorAlturaOpção3

        If MelhorBombaOpçãoReal3 = MelhorBombaOpção1 _
            Then MelhorAlturaOpçãoReal3 = MelhorAlturaOpção1

        If MelhorBombaOpçãoReal3 = MelhorBombaOpção2 _
            Then MelhorAlturaOpçãoReal3 = MelhorAlturaOpção2

        If MelhorBombaOpçãoReal3 = MelhorBombaOpção3 _
            Then MelhorAlturaOpçãoReal3 = MelhorAlturaOpção3

        ' Curva1 to Curva3 get the efficiency of the option placed in each slot, using the same
        ' name match; for example, if slot 1 holds option 2's name, Curva1 = Ef2.
        If MelhorBombaOpçãoReal1 = MelhorBombaOpção1 Then Curva1 = Ef1
        If MelhorBombaOpçãoReal1 = MelhorBombaOpção2 Then Curva1 = Ef2
        If MelhorBombaOpçãoReal1 = MelhorBombaOpção3 Then Curva1 = Ef3

        If MelhorBombaOpçãoReal2 = MelhorBombaOpção1 Then Curva2 = Ef1
        If MelhorBombaOpçãoReal2 = MelhorBombaOpção2 Then Curva2 = Ef2
        If MelhorBombaOpçãoReal2 = MelhorBombaOpção3 Then Curva2 = Ef3

        If MelhorBombaOpçãoReal3 = MelhorBombaOpção1 Then Curva3 = Ef1
        If MelhorBombaOpçãoReal3 = MelhorBombaOpção2 Then Curva3 = Ef2
        If MelhorBombaOpçãoReal3 = MelhorBombaOpção3 Then Curva3 = Ef3

    End Sub
    ''' <summary>
    ''' Handles a click on LabelArray(Z), where Z is set before the call. It hides the flag pictures
    ''' and the pump-kind labels. When PermitePesqAvanç is set, it copies the clicked text to
    ''' lblSelect; otherwise it clears the pump data labels and shows the clicked family or pump.
    ''' </summary>
    Public Sub ClickLabels()
        picPT.Visible = False
        picES.Visible = False
        picFR.Visible = False
        picUK.Visible = False
        lblBorda.Visible = False
        Ponto = False
        lblBVert.Visible = False
        lblBSub.Visible = False

        ' Mid from position 1 over the full length returns the whole text, so lblPrint is hidden
        ' only when lbl1 reads exactly S.
        If Not Mid(lbl1.Text, 1, lbl1.Text.Length) = "S" Then lblPrint.Visible = True Else lblPrint.Visible = False

        If PermitePesqAvanç Then

            lblSelect.Text = LabelArray(Z).Text
            lblSelect.Visible = True

        Else

            lblQminAlt.Text = ""
            lblQmaxAlt.Text = ""
            lblSaida.Text = ""
            lblDiam.Text = ""
            lblQmaxAlt.Text = ""
            lblQminAlt.Text = ""
            lblHpKw.Text = ""
            lblHbomb.Text = ""
            lblHmot.Text = ""
            lblHGrup.Text = ""
            lblPeso.Text = ""

            ' ShowPesquisa chooses the source of what is shown. When it is off, the clicked label
            ' decides. When it is on, the pump already held in ShowBomba is shown, with its family
            ' taken from BombaTipo.
            If ShowPesquisa = False Then

                MostraBombaCalculada = False

                ' A visible Pic1 means a family is already open, so the click picks one pump of
                ' it. Otherwise the click picks the family itself and makes Pic1 visible, so the
                ' next click lands in this branch.
                If Pic1.Visible Then

                    ' DadosBombas runs after ShowBomba and BombaTipo are set, and the Lab values
                    ' copied below are read only after it returns.
                    ShowBomba = LabelArray(Z).Text : BombaTipo = LabelArray(Z).Text : DadosBombas()

                    lblQminAlt.Text = LabQmin
                    lblQmaxAlt.Text = LabQmax
                    lblSaida.Text = LabSaida
                    lblDiam.Text = LabDiam
                    If lblPercent.Text <> "" Then stg = ""
                    txtPercent.Text = ""
                    Label4.Text = stg

                    lblQmaxAlt.Text = LabQmax & " " & LabHmin
                    lblQminAlt.Text = LabQmin & " " & LabHmax
                    lblHpKw.Text = labHp & " " & Labkw
                    lblHbomb.Text = LabHBomb
                    lblHmot.Text = LabHmot
                    lblHGrup.Text = LabHgrup
                    lblPeso.Text = LabPeso

                    CriaGraficoBomba()

                    Label4.Text = ShowBomba

                Else

                    ' The labels are cleared before the image and chart are built for the new
                    ' family.
                    BombaFamilia = LabelArray(Z).Text : Call LimpaLabels()

                    CriaImagem() : CriaGraficoBomba()

                    Text = "Selvedor " & "<" & BombaFamilia & ">"

                    Pic1.Visible = True : Panel2.Visible = False
                    Label4.Text = BombaFamilia

                End If

            Else

                ' The family name is rebuilt from BombaTipo character by character, up to and
                ' including the first S when Subm is set or the first V when Vert is set. At most
                ' the first ten characters are examined; for example, BombaTipo BF120S4 gives
                ' BombaFamilia BF120S. If the letter is not among the first ten characters, all
                ' ten become the family. If neither kind flag is set, the family stays empty.
                BombaFamilia = ""

                If Subm = True Then

                    For I = 1 To 10 Step 1
                        BombaFamilia += Mid(BombaTipo, I, 1)
                        If Mid(BombaTipo, I, 1) = "S" Then Exit For
                    Next
                Else

                    If Vert = True Then

                        For I = 1 To 10 Step 1
                            BombaFamilia += Mid(BombaTipo, I, 1)
                            If Mid(BombaTipo, I, 1) = "V" Then Exit For
                        Next
                    End If

                End If
                Call LimpaLabels()

                ' The family is taken from BombaTipo before BombaTipo is replaced by ShowBomba
                ' here, and DadosBombas below then runs with the new BombaTipo.
                CriaImagem() : CriaGraficoBomba() : BombaTipo = ShowBomba
                Text = "Selvedor " & "<" & BombaFamilia & ">"
                Pic1.Visible = True

                Panel2.Visible = False

                Call DadosBombas()

                Label4.Text = ShowBomba

                lblQminAlt.Text = LabQmin & " " & LabHmax
                lblQmaxAlt.Text = LabQmax & " " & LabHmin
                lblHpKw.Text = labHp & " " & Labkw
                lblSaida.Text = LabSaida
                lblDiam.Text = LabDiam
                lblHbomb.Text = LabHBomb
                lblHmot.Text = LabHmot
                lblHGrup.Text = LabHgrup
                lblPeso.Text = LabPeso

            End If

            ' The price button shows when either access flag is set. PanelPreços is only ever
            ' shown at this point, never hidden.
            btnPreço.Visible = AcessaDados Or AcessaPreçosTxt
            If ShowPreço Then PanelPreços.Visible = True
            ' Label37 is shown for the family BF120S and hidden for any other family.
            If BombaFamilia = "BF120S" Then Label37.Visible = True
            If BombaFamilia <> "BF120S" Then Label37.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Empties and hides LabelArray entries 1 to 25; any entry outside that range is left as it is.
    ''' </summary>
    Private Sub LimpaLabels()

        For I = 1 To 25 Step 1
            LabelArray(I).Text = ""
            LabelArray(I).Visible = False
        Next

    End Sub
End Class
