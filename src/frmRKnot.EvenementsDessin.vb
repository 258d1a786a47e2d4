' Handles the mouse, keyboard, wheel and button events of the knot drawing area, which switches
' between a step-by-step mode and a matrix mode where ZTD.DessinMatrice is True.
' btnDessinLibre_Click and btnReprise_Click switch between the modes. Leaving matrix mode reads
' the ColumnRang grid into CodeHP1 and, when enough cells are set, hands over to btnRKnot_Click
' and NoeudFiniToolStripMenuItem_Click. A left drag on PictureBox draws a dashed XOR rectangle
' through MouseDown and MouseMove, and MouseUp then calls CalculRangColonne. A plain click either
' advances the step-by-step drawing or fills a zone of the grid, and keys C and R do the same
' fill; the wheel rescales the spacings those routines read, then redraws.
Imports System.IO.Path
Imports RKnot_Builder.RKnotBuilderGlobal
Imports FonctionDiversC.FonctionC
Partial Public Class frmRKnot

    ''' <summary>
    ''' Tangente30 scales the column spacing into InterRang and InterBight in PictureBox_MouseWheel;
    ''' InterRang then goes to CalculRang together with DeuxInterRangDiv3.
    ''' </summary>
    Private Tangente30, InterRang, InterBight As Double
    ''' <summary>
    ''' Column spacing, changed by the wheel in steps of 3; it also sets ZTC.Zoom as InterColonne /
    ''' 24, so 24 gives a zoom of 1 and 27 gives 1.125.
    ''' </summary>
    Private InterColonne As Integer
    ''' <summary>
    ''' Passed with InterColonne to CalculColonne when a click or the C key fills a column zone in
    ''' matrix mode.
    ''' </summary>
    Private Largeur As Integer


    ''' <summary>
    ''' Serves both btnDessinLibre and btnPasAPas. With DessinMatrice True it leaves matrix mode and
    ''' turns the grid into CodeHP1 codes; otherwise it takes the next rotating save file name and
    ''' calls PassageEnDessinLibre.
    ''' </summary>
    Private Sub btnDessinLibre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDessinLibre.Click, btnPasAPas.Click
        ' Refuses to run when Pgcd of Lead and Bight is not 1 or when no knot type is chosen.
        If Pgcd(ZTC.Lead, ZTC.Bight) <> 1 Or ZTC.TypeKnot = 0 Then
            Warning.SetError(lblWarning, MessageRessource.GetString("Message44"))
            Exit Sub
        End If
        Dim Rang, Indice As Integer
        If ZTD.DessinMatrice = True Then
            ZTD.DessinMatrice = False
            Dim CodeHP As String
            Dim i, j, c1 As Integer
            Dim c, NbCasesRemplies As Integer
            OutilsDessin.Visible = True
            OutilsDessinLibre.Visible = False
            tabDessin.Text = OutilsDessin.Text & " : " & ZTC.NomRKnot & " - " _
                                             & ZTC.NomDesNoeuds(ZTC.TypeKnot)
            NumeroHP = 0
            ' FaireUneSauvegarde runs before the slot index moves on, then Licence.SerialSauve
            ' stores the new index; with MaxSauvegarde 5, slot 4 wraps back to 0.
            FaireUneSauvegarde()
            Rang = Information.RangSauvegarde
            Rang = (Rang + 1) Mod Information.MaxSauvegarde
            Information.RangSauvegarde = Rang
            Licence.SerialSauve()
            txtCodeHP1.Text = ""
            ' ColumnRang(j, r) holds column j from 1 to Lead-1 and row r from 0 to 2*Bight-1, and
            ' a cell counts as set when it is non-zero; each knot type reads it differently.
            Select Case ZTC.TypeKnot
                Case 1
                    c = 0
                    For j = 0 To ZTC.Bight * 2 - 1
                        For i = 1 To ZTC.Lead - 1
                            If ZTC.ColumnRang(i, j) > 0 Then c = c + 1
                        Next
                    Next

                    ' The grid is accepted when every cell or exactly half of the cells are set;
                    ' with Lead 4 and Bight 3 that means 18 or 9 set cells. Otherwise no code is
                    ' built and the knot is not finished.
                    If c = (ZTC.Lead - 1) * ZTC.Bight * 2 Or c = (ZTC.Lead - 1) * ZTC.Bight Then
                        ReDim ZTC.CodeHP1(ZTC.Lead - 1)
                        For i = 1 To ZTC.Lead - 1
                            ' Column i is read at row i Mod (2*Bight): with Bight 3 and Lead 4,
                            ' columns 1, 2 and 3 are read at rows 1, 2 and 3. A value of 1 gives
                            ' "1", and any other value gives "0".
                            c1 = i Mod (ZTC.Bight * 2)
                            CodeHP = IIf(ZTC.ColumnRang(i, c1) = 1, "1 ", "0 ")
                            ' CodeHP1 was just recreated, so each entry starts empty and ends up
                            ' holding one code; the text box gets the same digits without spaces.
                            ZTC.CodeHP1(i) += CodeHP
                            txtCodeHP1.Text &= CodeHP.Trim
                        Next
                        ZTC.NoeudIncomplet = 0
                        btnRKnot_Click(sender, e)
                        NoeudFiniToolStripMenuItem_Click(sender, e)
                    End If
                Case 2
                    c = 0
                    For j = 0 To ZTC.Bight * 2 - 1
                        For i = 1 To ZTC.Lead - 1
                            If ZTC.ColumnRang(i, j) > 0 Then c = c + 1
                        Next
                    Next
                    If c = (ZTC.Lead - 1) * ZTC.Bight * 2 Or c = (ZTC.Lead - 1) * ZTC.Bight Then
                        ' Only the even entries of CodeHP1 receive codes, and each holds two:
                        ' column 2 of row i, then column 1 of row i+1. With Bight 2, entry 0 reads
                        ' (2,0) and (1,1), and entry 2 reads (2,2) and (1,3).
                        ReDim ZTC.CodeHP1(ZTC.Bight * 2 - 1)
                        txtCodeHP1.Text = ""
                        For i = 0 To ZTC.Bight * 2 - 1 Step 2
                            CodeHP = IIf(ZTC.ColumnRang(2, i) = 1, "1 ", "0 ")
                            ZTC.CodeHP1(i) += CodeHP
                            txtCodeHP1.Text &= CodeHP.Trim
                            CodeHP = IIf(ZTC.ColumnRang(1, i + 1) = 1, "1 ", "0 ")
                            ZTC.CodeHP1(i) += CodeHP
                            txtCodeHP1.Text &= CodeHP.Trim
                        Next
                        ZTC.NoeudIncomplet = 0
                        btnRKnot_Click(sender, e)
                        NoeudFiniToolStripMenuItem_Click(sender, e)
                    End If
                Case 3
                    ' Unlike types 1 and 2, this fills the unqualified CodeHP1, not ZTC.CodeHP1,
                    ' with one line of codes per row.
                    ReDim CodeHP1(ZTC.Bight * 2 - 1)
                    txtCodeHP1.Text = ""
                    For i = 0 To CodeHP1.Length - 1
                        For j = 1 To ZTC.Lead - 1
                            If ZTC.ColumnRang(j, i) <> 0 Then
                                CodeHP = IIf(ZTC.ColumnRang(j, i) = 1, "1 ", "0 ")
                                ' NbCasesRemplies starts at 0 and counts the set cells. Completion
                                ' needs (Lead-1)*Bight of them, half the grid.
                                NbCasesRemplies += 1
                            Else
                                ' An empty cell is stored as "2" in CodeHP1 and shown as "-" in
                                ' the text box. With Lead 3, a row whose column 1 holds 1 and
                                ' whose column 2 is empty is stored as "1 2" and shown as "1 -".
                                CodeHP = "2 "
                            End If
                            CodeHP1(i) &= CodeHP
                        Next
                        CodeHP1(i) = CodeHP1(i).Trim
                        txtCodeHP1.Text &= CodeHP1(i).Replace("2", "-") & vbNewLine
                    Next
                    ' Unlike types 1 and 2, a completely filled grid does not count as complete
                    ' here; only exactly half the cells set does.
                    If NbCasesRemplies = (ZTC.Lead - 1) * ZTC.Bight Then
                        ZTC.NoeudIncomplet = 0
                        btnRKnot_Click(sender, e)
                        NoeudFiniToolStripMenuItem_Click(sender, e)
                    End If
            End Select
            ' With NumeroHP back at 0, the next plain click in PictureBox_MouseUp starts a new
            ' step-by-step drawing.
            NumeroHP = 0
            txtHPDessin.Text = "0"
        Else
            Indice = Information.RangSauvegarde
            ' The name uses the current slot before it advances, so successive calls cycle through
            ' MaxSauvegarde file names, numbered 0 to MaxSauvegarde-1, with the .Rkb extension.
            ZTR.NomFichierSauv = Information.RepertoireTravail.Trim() _
                                     & MessageRessource.GetString("Message50") _
                                     & Indice.ToString & ".Rkb"
            Indice = (Indice + 1) Mod Information.MaxSauvegarde
            Information.RangSauvegarde = Indice
            Licence.SerialSauve()
            ' Clearing PasAPasFini lets btnReprise_Click run again, since it refuses while that
            ' flag is non-zero.
            ZTC.PasAPasFini = 0
            PassageEnDessinLibre()
        End If
    End Sub

    ''' <summary>
    ''' Starts a rubber-band selection: both corners are set to the click point, and EtatSouris 1
    ''' marks the button as held for PreviewKeyDown.
    ''' </summary>
    Private Sub PictureBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Warning.Clear()
            PictureBox.Select()
            ZTD.EtatSouris = 1
            ReDim ZTD.X(1), ZTD.Y(1)
            ZTD.X(0) = e.X : ZTD.X(1) = e.X
            ' DrawReversibleFrame works in screen coordinates and inverts pixels, so drawing the
            ' same frame a second time erases it; MouseMove relies on this.
            ZTD.Y(0) = e.Y : ZTD.Y(1) = e.Y
            'GENERATION D'UN RECTANGLE POINTILLE LORS DU CLIC
            ControlPaint.DrawReversibleFrame((PictureBox.RectangleToScreen( _
                                                    New Rectangle(ZTD.X(0), ZTD.Y(0), _
                                                                  ZTD.X(1) - ZTD.X(0), ZTD.Y(1) - ZTD.Y(0)))), _
                                                            PictureBox.BackColor, FrameStyle.Dashed)
            PictureBox.Image = MyBitMap
        End If
    End Sub

    ''' <summary>
    ''' The PostIt flag stops a second post-it form from opening; while the flag is non-zero,
    ''' PictureBox_MouseUp writes pin details into that form at each step.
    ''' </summary>
    Private Sub btnPostIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPostIt.Click
        If ZTC.PostIt = 0 Then
            ZTC.PostIt = 1
            My.Forms.frmRKnotBuilderPostIt.Show()
        End If
    End Sub

    Private Sub btnReprise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReprise.Click
        ' PasAPasFini is tested as a Boolean, so any non-zero value, which is set while a
        ' step-by-step drawing runs, blocks resuming.
        If (ZTC.TypeKnot = 0) Or (ZTC.PasAPasFini) Then
            Warning.SetError(lblWarning, MessageRessource.GetString("Message43"))
            Exit Sub
        End If
        ' Any exception raised below is swallowed without a message.
        Try
            Dim Indice As Integer
            ' Resuming needs ColumnRang dimensioned as in PictureBox_MouseUp, (Lead-1, 2*Bight-1),
            ' which gives Lead*2*Bight cells; Lead 4 and Bight 3 give 24.
            If ZTC.ColumnRang.Length = ZTC.Lead * ZTC.Bight * 2 Then
                OutilsDessinLibre.Visible = True
                OutilsDessin.Visible = False
                tabDessin.Text = btnDessinLibre.Text & " : " & ZTC.NomRKnot & " - " _
                                            & ZTC.NomDesNoeuds(ZTC.TypeKnot)
                ZTD.DessinMatrice = True
                NumeroHP = ZTC.Bight * 2 - 1
                txtHPDessin.Text = NumeroHP.ToString
                ' Only type 3 takes a save file name on resuming, using and advancing the rotating
                ' slot as btnDessinLibre_Click does.
                If ZTC.TypeKnot = 3 Then
                    Indice = Information.RangSauvegarde
                    ZTR.NomFichierSauv = Information.RepertoireTravail.Trim() _
                                             & MessageRessource.GetString("Message50") _
                                             & Indice.ToString & ".Rkb"
                    Indice = (Indice + 1) Mod Information.MaxSauvegarde
                    Information.RangSauvegarde = Indice
                    Licence.SerialSauve()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LongueurCroisementFini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LongueurCroisementFini.Click
        ' sender is late-bound, so this works for any control with a Checked property; checked
        ' stores 1 and unchecked stores 0.
        Information.LongCroiseMax = IIf(sender.checked = True, 1, 0)
    End Sub

    Private Sub OutilsDessin_Click(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles ToolStrip1.Click, OutilsDessin.Click
        ' Clicking the drawing toolbar clears any warning left by a refused action.
        Warning.Clear()
    End Sub
    Private Sub PictureBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox.MouseMove
        Dim AncienneLargeur, AncienneHauteur As Integer
        ' Sous Mono, la molette va au contrôle qui a le focus : le dessin le prend sous la souris.
        PictureBox.Select()
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The previous size is kept before the end corner moves, so the old frame can be drawn
            ' a second time below and thus erased.
            AncienneLargeur = ZTD.X(1) - ZTD.X(0) : AncienneHauteur = ZTD.Y(1) - ZTD.Y(0)
            ZTD.X(1) = e.X
            ZTD.Y(1) = e.Y
            'DESSIN DU RECTANGLE SUIVANT LES MOUVEMENTS DE LA SOURIS
            ControlPaint.DrawReversibleFrame(PictureBox.RectangleToScreen( _
                                                New Rectangle(ZTD.X(0), ZTD.Y(0), _
                                                                ZTD.X(1) - ZTD.X(0), _
                                                                ZTD.Y(1) - ZTD.Y(0))), _
                                                PictureBox.BackColor, FrameStyle.Dashed)
            'SUPPRESSION DE L'ANCIEN RECTANGLE
            ControlPaint.DrawReversibleFrame(PictureBox.RectangleToScreen( _
                                              New Rectangle(ZTD.X(0), ZTD.Y(0), _
                                                            AncienneLargeur, AncienneHauteur)), _
                                            PictureBox.BackColor, FrameStyle.Dashed)
        End If
    End Sub
    ''' <summary>
    ''' A drag ends in CalculRangColonne, while a plain click either advances the step-by-step
    ''' drawing or, in matrix mode, fills a zone. sender.tag = 1 also lets a right button through,
    ''' which widens the step loop up to 2*Bight.
    ''' </summary>
    Private Sub PictureBox_MouseUp(ByVal sender As System.Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Or sender.tag = 1 Then
            Dim TailleColonne, TailleRang As Integer
            ZTD.EtatSouris = 0
            ReDim ZTD.Rang(1), ZTD.Colonne(1)
            If ZTD.X(0) <> ZTD.X(1) Or ZTD.Y(0) <> ZTD.Y(1) Then
                CalculRangColonne()
                Exit Sub
            Else
                ' A plain click is refused when ControlPGCD is not 1, matching the Pgcd check in
                ' btnDessinLibre_Click.
                If ZTC.ControlPGCD <> 1 Then
                    Warning.SetError(lblWarning, MessageRessource.GetString("Message44"))
                    Exit Sub
                End If
            End If
            'PROTECTION DES SOURIS
            If NumeroHP = 0 And ZTD.DessinMatrice = False Then
                Try
                    Dim i As Integer
                    ' Types 0 to 2 are checked against the length of TrameLR, and type 3 against
                    ' the length of TrameNiLR.
                    Select Case ZTC.TypeKnot
                        Case 0
                            i = ZTC.TrameLR.Length
                        Case 1
                            i = ZTC.TrameLR.Length
                        Case 2
                            i = ZTC.TrameLR.Length
                        Case 3
                            i = ZTC.TrameNiLR.Length
                    End Select
                    If controleavantdessinc(ZTC.Lead, ZTC.Bight, ZTC.TypeKnot, i) = 1 Then
                        Warning.SetError(lblWarning, MessageRessource.GetString("Message41"))
                        Exit Sub
                    Else
                        'Dimensionnement des tableaux a l'aide de la Trame
                        ReDim ZTC.ColumnRang(ZTC.Lead - 1, ZTC.Bight * 2 - 1)
                    End If
                    ReInit()
                    TracageCadre()
                Catch exN As Exception
                    Exit Sub
                End Try
            End If
            'REMPLISSAGE DES TABLEAUX ET JEU DE LA COULEUR
            'TEST DES HAMPS POUR DECALAGE DU DESSIN
            'ALIGNEMENT DES INDICATEURS DE COULEUR
            If ZTD.DessinMatrice = False Then
                ' On a left click the loop runs once, for i = NumeroHP; on a right click it runs
                ' from NumeroHP up to 2*Bight.
                Dim Borne As Integer = IIf(e.Button = Windows.Forms.MouseButtons.Right, 2 * ZTC.Bight, NumeroHP)
                LongTrait = Information.LongCroise
                LongTrait = LongTrait * ZTC.Zoom
                ' When NumeroHP is more than one step past RetourArriere, the crossings from
                ' RetourArriere+1 onward are computed first; RetourArriere then records the
                ' current step.
                If NumeroHP - ZTD.RetourArriere > 1 Then CalculCroisement(ZTD.RetourArriere + 1, 0)
                ZTD.RetourArriere = NumeroHP
                For i As Integer = NumeroHP To Borne
                    ' The test is on NumeroHP, not on i. Below 2*Bight the drawing is flagged as
                    ' running and CoordonneesHP is called; at exactly 2*Bight the last crossings
                    ' are computed, the flag is cleared and a beep sounds.
                    If NumeroHP < 2 * ZTC.Bight Then
                        If ZTC.PostIt <> 0 Then ' SI LE POSTIT EST A REMPLIR
                            ' For step i the post-it shows pin i+1, Pins(2*i), Pins(2*i+3) and
                            ' Resultat offset by ZTR.Indicateurlst; for i = 2 that is pin 3,
                            ' Pins(4), Pins(7) and Resultat(4 + Indicateurlst).
                            My.Forms.frmRKnotBuilderPostIt.txtTitre.Text = ZTC.NomRKnot & vbNewLine _
                                        & ZTC.NomDesNoeuds(ZTC.TypeKnot) & vbNewLine & lstResultat.Columns(2).Text
                            My.Forms.frmRKnotBuilderPostIt.txtInfoPin.Text = MessageRessource.GetString("Message46") _
                                 & " : " & (i + 1).ToString & vbNewLine _
                                 & MessageRessource.GetString("Message47") & " : " & ZTC.Pins(i * 2).ToString & vbNewLine
                            My.Forms.frmRKnotBuilderPostIt.txtInfoPin.Text &= MessageRessource.GetString("Message48") _
                            & " : " & ZTC.Pins(i * 2 + 2 + 1).ToString & vbNewLine
                            My.Forms.frmRKnotBuilderPostIt.txtPostit.Text = ZTC.Resultat(i * 2 + ZTR.Indicateurlst)
                        End If
                        ZTC.PasAPasFini = 1
                        CoordonneesHP(0, 1)
                    ElseIf NumeroHP = 2 * ZTC.Bight Then
                        CalculCroisement(NumeroHP, 0)
                        ZTC.PasAPasFini = 0
                        Beep()
                    End If
                Next
            Else
                ' In matrix mode a click fills a column zone for type 1 or a row zone for type 2,
                ' or hands over to DessinLibre for type 3; any error is ignored.
                LongTrait = Information.LongCroise
                LongTrait = LongTrait * ZTC.Zoom
                Try
                    Select Case ZTC.TypeKnot
                        Case 1
                            TailleColonne = CalculColonne(ZTD.X, Largeur, InterColonne, _
                                ZTC.Lead, ZTC.Bight, ZTD.Rang, ZTD.Colonne)
                            ' Type 1 flips Indic before filling and type 2 flips it after, so from
                            ' the same Indic a type 1 click fills with the opposite value.
                            ZTD.Indic = ZTD.Indic Xor 1
                            RemplissageZone(ZTD.Indic)
                        Case 2
                            TailleRang = CalculRang(ZTD.Y, Hauteur, DeuxInterRangDiv3, InterRang, _
                                ZTC.Lead, ZTC.Bight, ZTD.Rang, ZTD.Colonne)
                            RemplissageZone(ZTD.Indic)
                            ZTD.Indic = ZTD.Indic Xor 1
                        Case 3
                            DessinLibre(sender, e)
                    End Select
                Catch ex As Exception
                End Try
            End If
            PictureBox.Image = MyBitMap
        End If
    End Sub
    ''' <summary>
    ''' ToucheClavier records the key only while a mouse button is held (EtatSouris non-zero), and
    ''' is 0 otherwise. In matrix mode, C fills a column zone from ZTD.X and R fills a row zone from
    ''' ZTD.Y; any other key leaves without redrawing.
    ''' </summary>
    Private Sub PictureBox_PreviewKeyDown(ByVal sender As System.Object, _
                                               ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles PictureBox.PreviewKeyDown
        Dim TailleColonne, TailleRang As Integer
        ZTD.ToucheClavier = IIf(ZTD.EtatSouris <> 0, e.KeyValue, 0)
        If ZTD.DessinMatrice = True Then
            Select Case e.KeyValue
                Case Keys.C
                    TailleColonne = CalculColonne(ZTD.X, Largeur, InterColonne, _
                                ZTC.Lead, ZTC.Bight, ZTD.Rang, ZTD.Colonne)
                Case Keys.R
                    TailleRang = CalculRang(ZTD.Y, Hauteur, DeuxInterRangDiv3, InterRang, _
                            ZTC.Lead, ZTC.Bight, ZTD.Rang, ZTD.Colonne)
                Case Else
                    Exit Sub
            End Select
            LongTrait = Information.LongCroise
            LongTrait = LongTrait * ZTC.Zoom
            ' As with type 2 clicks, the zone is filled with the current Indic and Indic is
            ' flipped afterwards, so successive presses fill with alternating values.
            RemplissageZone(ZTD.Indic)
            ZTD.Indic = ZTD.Indic Xor 1
        End If
        PictureBox.Image = MyBitMap
    End Sub


    ''' <summary>
    ''' A negative Delta widens InterColonne by 3 and a positive Delta narrows it by 3; a zero Delta
    ''' leaves everything unchanged and skips the redraw.
    ''' </summary>
    Private Sub PictureBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox.MouseWheel
        Select Case e.Delta
            Case Is < 0
                ' A value above 1000 is pulled back to 1000.
                InterColonne = IIf(InterColonne > 1000, 1000, InterColonne + 3)
            Case 0
                Exit Sub
            Case Is > 0
                InterColonne = IIf(InterColonne > 3, InterColonne - 3, 2)
        End Select
        ' Every spacing follows InterColonne: at 24 the zoom is 1, InterBight is always twice
        ' InterRang, and DeuxInterRangDiv3 is two thirds of InterRang, which is then taken from
        ' Hauteur before the knot is redrawn.
        ZTC.Zoom = InterColonne / 24
        InterRang = InterColonne * Tangente30
        InterBight = (2 * InterColonne) * Tangente30
        DeuxInterRangDiv3 = 2.0 * InterRang / 3.0
        HauteurMoinsDeuxTiers = Hauteur - DeuxInterRangDiv3
        RedessineLeNoeud(0)
    End Sub


End Class
