' Draws the knot's crossing grid on the shared bitmap NouveauDessin, shows it through
' PictureBox.Image, and writes that grid to a save file. ReInit must run before any tracing
' method, because it sets InterRang, InterBight, Hauteur, DeuxInterRangDiv3 and
' HauteurMoinsDeuxTiers, which every point position is derived from. TracageCroisement and
' TracageCroisementDessin both draw strokes and record them in ZTC.ColumnRang as 1 or 2.
' TracageCroisementZoom and case 5 of TracageCroisementDessin redraw from those stored values
' without changing them. RedessineLeNoeud rebuilds the whole picture from ColumnRang, or replays
' the path, and FaireUneSauvegarde turns the same grid into text.
Partial Public Class frmRKnot


    ''' <summary>
    ''' TracageCroisement overwrites the Color and Width of these pens on every call, so settings
    ''' left from an earlier call do not carry over, except the colours when ChoixCouleur is not 0
    ''' to 3.
    ''' </summary>
    Dim CroiseOver As Pen
    Dim CroiseUnder As Pen

#Region "Gestion du dessin"

    ''' <summary>
    ''' Unchecks every entry of one submenu: Index 1 covers items 0 to 5, Index 2 items 0 to 8, and
    ''' Index 3 items 0 to 10. Index 4 and any other value change nothing. Each submenu must hold at
    ''' least that many items, or Item() throws.
    ''' </summary>
    Private Sub EffacementChecked(ByVal Index As Integer)

        Dim MenuParent As ToolStripMenuItem
        Dim MonMenuLocal As ToolStripMenuItem
        Dim CptLocal As Integer
        Select Case Index
            Case 1
                MenuParent = EpaisseurTrait
                For CptLocal = 0 To 5
                    MonMenuLocal = MenuParent.DropDownItems.Item(CptLocal)
                    MonMenuLocal.Checked = False
                Next
            Case 2
                MenuParent = LongueurCroisement
                For CptLocal = 0 To 8
                    MonMenuLocal = MenuParent.DropDownItems.Item(CptLocal)
                    MonMenuLocal.Checked = False
                Next
            Case 3
                MenuParent = EpaisseurCroisement
                For CptLocal = 0 To 10
                    MonMenuLocal = MenuParent.DropDownItems.Item(CptLocal)
                    MonMenuLocal.Checked = False
                Next
            Case 4
        End Select

    End Sub
    ''' <summary>
    ''' Builds the whole text first and then writes it in one piece. The first line is "Lead Bight
    ''' TypeKnot". Then comes one line per row, 0 to 2*Bight-1, each with Lead-1 tokens for columns
    ''' 1 to Lead-1. A stored 0 or 1 becomes " 0" and a 2 becomes " 1". Example: Lead 3, Bight 2
    ''' gives a header and four rows of two tokens each, such as " 0 1".
    ''' </summary>
    Public Sub FaireUneSauvegarde()

        Dim CranLead As Integer
        Dim CranBight As Integer
        Dim Rang As Integer
        Dim Contenu As String
        Dim NumFic As Integer
        Dim ValeurAAjouter As String
        Dim erreur As Exception
        Dim Donnees() As String
        Donnees = New String(5) {}
        Donnees(0) = ZTC.Lead.ToString
        Donnees(1) = " "
        Donnees(2) = ZTC.Bight.ToString
        Donnees(3) = " "
        Donnees(4) = ZTC.TypeKnot.ToString
        Donnees(5) = vbCrLf
        Contenu = String.Concat(Donnees)   ' Initialiser la variable.
        ValeurAAjouter = ""   ' Initialiser la variable.
        ' The file name is the trimmed working folder, the resource text, the rank and ".Rkb". The
        ' status box shows the same name without the first character of the resource text.
        Rang = Information.RangSauvegarde
        ZTR.NomFichierSauv = Information.RepertoireTravail.Trim + MessageRessource.GetString("Message50") + Rang.ToString + ".Rkb"
        ToolStriptxtSauv.Text = Mid(MessageRessource.GetString("Message50"), 2) + Rang.ToString + ".Rkb"

        Try

            For CranBight = 0 To ZTC.Bight * 2 - 1
                For CranLead = 1 To ZTC.Lead - 1
                    Select Case ZTC.ColumnRang(CranLead, CranBight)
                        Case 0, 1
                            ValeurAAjouter = " 0" 'Over
                        Case 2
                            ValeurAAjouter = " 1"  'Under
                        Case Else
                    End Select
                    Contenu &= ValeurAAjouter
                Next
                Contenu &= vbCrLf ' Insérer une valeur dans la variable.

            Next

            ' The old file is deleted before the binary write, so a shorter new content cannot
            ' leave bytes of a longer old file behind. This delete shares the empty Catch with the
            ' text building above, so a missing file does not stop the save.
            Kill(ZTR.NomFichierSauv)

        Catch erreur

        End Try

        ' Obtenir un numéro de fichier inutilisé.
        Try
            ' The file is opened for binary write with writing locked for others. It is closed
            ' right after the single FilePut.
            NumFic = FreeFile()
            ' Ouvrir le fichier FileName en écriture.
            FileOpen(NumFic, ZTR.NomFichierSauv, OpenMode.Binary, OpenAccess.Write, OpenShare.LockWrite)
            FilePut(NumFic, Contenu)
            FileClose(NumFic)

        Catch erreur
            ' On a failed write the file is closed, the working folder falls back to the
            ' application folder and the save name is reduced to that folder.
            FileClose(NumFic)
            GestionErreur(erreur)
            Information.RepertoireTravail = My.Application.Info.DirectoryPath
            ZTR.NomFichierSauv = Information.RepertoireTravail.Trim
            Licence.SerialSauve()

        End Try

        Exit Sub

    End Sub
    ''' <summary>
    ''' Writes pin numbers 12 pixels right of and 10 pixels above path points ZTD.XCar/YCar. Indic 0
    ''' redraws the start pin at point Rang-1 in the background colour, which erases it. Indic 3
    ''' draws that pin in red. Indic 1 draws the end pin at point Rang in red, and Indic 2 erases
    ''' it. Indic 1 and 2 also draw the start pin at point 0 in red when Rang is 1. Rang must lie
    ''' within 1..2*Bight to stay inside the arrays that ReInit sizes.
    ''' </summary>
    Public Sub GestionNumeroPin(ByVal Indic As Integer, ByVal Rang As Integer)

        Dim MonStyleLocal As Font
        Dim PolicePinsCouleurFond As SolidBrush
        Dim DeplacementNumPinx As Integer
        Dim DeplacementNumPiny As Integer
        Dim TraitRang0 As Pen

        MonStyleLocal = New Font("Courrier", 11, FontStyle.Bold)
        DeplacementNumPinx = 12
        DeplacementNumPiny = 10
        PolicePinsCouleurFond = New SolidBrush(Color.FromArgb(Information.CouleurFond))

        Select Case Indic
            Case 0

                NouveauDessin.DrawString(ZTC.Pins(ZTD.NumPinD).ToString, MonStyleLocal, PolicePinsCouleurFond, Largeur + ZTD.XCar(Rang - 1) + DeplacementNumPinx, ZTD.YCar(Rang - 1) - DeplacementNumPiny)

                ' On the first point, the base line across all Lead columns at
                ' HauteurMoinsDeuxTiers is redrawn with a 4-pixel pen.
                If Rang = 1 Then
                    TraitRang0 = New Pen(Color.FromArgb(-404443), 4.0)
                    NouveauDessin.DrawLine(TraitRang0, Largeur, HauteurMoinsDeuxTiers, Largeur + ZTC.Lead * InterColonne, HauteurMoinsDeuxTiers)
                End If

            Case 1
                If Rang = 1 Then
                    NouveauDessin.DrawString(ZTC.Pins(ZTD.NumPinD).ToString, MonStyleLocal, Brushes.Red, Largeur + ZTD.XCar(0) + DeplacementNumPinx, ZTD.YCar(0) - DeplacementNumPiny)

                End If
                NouveauDessin.DrawString(ZTC.Pins(ZTD.NumPinF).ToString, MonStyleLocal, Brushes.Red, Largeur + ZTD.XCar(Rang) + DeplacementNumPinx, ZTD.YCar(Rang) - DeplacementNumPiny)

            Case 2
                If Rang = 1 Then
                    NouveauDessin.DrawString(ZTC.Pins(ZTD.NumPinD).ToString, MonStyleLocal, Brushes.Red, Largeur + ZTD.XCar(0) + DeplacementNumPinx, ZTD.YCar(0) - DeplacementNumPiny)

                End If
                NouveauDessin.DrawString(ZTC.Pins(ZTD.NumPinF).ToString, MonStyleLocal, PolicePinsCouleurFond, Largeur + ZTD.XCar(Rang) + DeplacementNumPinx, ZTD.YCar(Rang) - DeplacementNumPiny)

            Case 3
                NouveauDessin.DrawString(ZTC.Pins(ZTD.NumPinD).ToString, MonStyleLocal, Brushes.Red, Largeur + ZTD.XCar(Rang - 1) + DeplacementNumPinx, ZTD.YCar(Rang - 1) - DeplacementNumPiny)
                If Rang = 1 Then
                    TraitRang0 = New Pen(Color.FromArgb(-404443), 4.0)
                    NouveauDessin.DrawLine(TraitRang0, Largeur, HauteurMoinsDeuxTiers, Largeur + ZTC.Lead * InterColonne, HauteurMoinsDeuxTiers)

                End If

        End Select
        MonStyleLocal.Dispose() : PolicePinsCouleurFond.Dispose()
        ' TraitRang0 is created only for Indic 0 or 3 with Rang 1, so it is disposed only when it
        ' exists.
        If TraitRang0 IsNot Nothing Then TraitRang0.Dispose()

    End Sub

    ''' <summary>
    ''' Y is the height of the top row limit. Example: HauteurMoinsDeuxTiers 388, Bight 3
    ''' (DeuxBightMoinsUnTiers 5.333) and InterRang 18 give Y = 292. A red segment 2 pixels wider
    ''' than a stroke on each side is drawn at Y. Then a 4-pixel band 3 pixels above it is painted
    ''' in the background colour.
    ''' </summary>
    Public Sub Gomme(ByVal x As Integer)
        Dim Y As Integer
        Dim Cadre As Pen
        Dim GommeFausseCouleur As Pen

        Y = CInt(HauteurMoinsDeuxTiers - DeuxBightMoinsUnTiers * InterRang)

        Cadre = New Pen(Color.Red, EpaisseurCadre)
        NouveauDessin.DrawLine(Cadre, x - LongTrait - 2, Y, x + LongTrait + 2, Y)

        GommeFausseCouleur = New Pen(Color.FromArgb(Information.CouleurFond), 4)
        NouveauDessin.DrawLine(GommeFausseCouleur, x - LongTrait - 1, Y - 3, x + LongTrait + 1, Y - 3)
        Cadre.Dispose() : GommeFausseCouleur.Dispose()

    End Sub
    ''' <summary>
    ''' Switches the form to free drawing and starts from an empty grid. ReDim without Preserve
    ''' gives a Lead by 2*Bight ColumnRang that is all zeros, and both frame arrays shrink to a
    ''' single element.
    ''' </summary>
    Public Sub PassageEnDessinLibre()

        Dim CptHP As Integer

        ZTD.DessinMatrice = True
        ZTC.NoeudIncomplet = 1 ' on lui affecte un nombre pour passer sur un test par défaut
        OutilsDessinLibre.Visible = True
        OutilsDessin.Visible = False
        tabDessin.Text = btnDessinLibre.Text + " : " + ZTC.NomRKnot + " - " + ZTC.NomDesNoeuds(ZTC.TypeKnot)

        ReInit()
        TracageCadre()
        ZTC.TrameNiLR = New Integer(0, 0) {}
        ZTC.TrameLR = New Integer(0) {}
        ReDim ZTC.ColumnRang(0 To ZTC.Lead - 1, 0 To ZTC.Bight * 2 - 1)

        LongTrait = Information.LongCroise
        LongTrait = CInt(LongTrait * ZTC.Zoom)
        ' ReInit has just set NumeroHP to 0, so this loop calls CoordonneesHP 2*Bight times; Bight
        ' 3 gives six calls. VB evaluates the bounds only once, before the first pass.
        For CptHP = NumeroHP To ZTC.Bight * 2 - 1
            CoordonneesHP(0, 0)

        Next CptHP

    End Sub
    ''' <summary>
    ''' Has two paths. In free drawing, or when NoeudIncomplet is non-zero, it rebuilds from
    ''' ColumnRang: it resets, computes 2*Bight points, draws the frame, then replays each stored
    ''' crossing greater than 0 through TracageCroisementZoom. Otherwise it clears, draws the frame
    ''' and replays the path through CoordonneesHP, then CalculCroisement.
    ''' </summary>
    Public Sub RedessineLeNoeud(ByVal Indic As Integer)

        Dim CptBight As Integer
        Dim CptLead As Integer
        Dim ValCptLeadCptBight As Integer
        Dim CptHP As Integer
        Dim CptNumero As Integer
        Dim CptBoucle As Integer
        Dim erreur As Exception

        ' NoeudIncomplet is an integer, so any non-zero value selects the rebuild path.
        If ZTD.DessinMatrice Or ZTC.NoeudIncomplet Then

            Try
                ReInit()
                NouveauDessin.Clear(Color.FromArgb(Information.CouleurFond))
                LongTrait = Information.LongCroise
                LongTrait = CInt(LongTrait * ZTC.Zoom)

                For CptNumero = NumeroHP To ZTC.Bight * 2 - 1
                    CoordonneesHP(0, 0)
                Next CptNumero
                TracageCadre()
                For CptBight = 0 To ZTC.Bight * 2 - 1
                    For CptLead = 1 To ZTC.Lead - 1
                        ValCptLeadCptBight = ZTC.ColumnRang(CptLead, CptBight)
                        If ValCptLeadCptBight > 0 Then
                            TracageCroisementZoom(CptLead, CptBight, ValCptLeadCptBight)
                        End If
                    Next
                Next

            Catch erreur

            End Try

            ' After a rebuild of an incomplete knot, the point counter is reset to 0 and the box
            ' shows "0".
            If ZTC.NoeudIncomplet Then
                NumeroHP = 0
                Me.txtHPDessin.Text = "0"
            End If

        Else
            Try
                NouveauDessin.Clear(Color.FromArgb(Information.CouleurFond))
                TracageCadre()
                ' A non-zero Indic replays all 2*Bight points; zero replays only the NumeroHP
                ' points reached so far.
                CptHP = CInt(IIf(Indic, ZTC.Bight * 2, NumeroHP))
                LongTrait = Information.LongCroise
                ' The stroke length is forced to 13 before zoom only when Indic And
                ' Information.LongCroiseMax is non-zero.
                If Indic And Information.LongCroiseMax Then
                    LongTrait = 13
                End If

                LongTrait = CInt(LongTrait * ZTC.Zoom)
                NumeroHP = 0
                For CptBoucle = 1 To CptHP
                    ' This guard stops the calls once NumeroHP has reached 2*Bight, even if CptHP
                    ' is larger.
                    If NumeroHP < ZTC.Bight * 2 Then
                        CoordonneesHP(Indic, 0)
                    End If
                Next CptBoucle
                ' Crossings are computed only once at least two points exist. The second argument
                ' is 2 when Indic is non-zero, else 0.
                If NumeroHP > 1 Then
                    CalculCroisement(NumeroHP, IIf(Indic <> 0, 2, 0))
                End If
            Catch erreur
                GestionErreur(erreur)

            End Try
        End If

        PictureBox.Image = MyBitMap
        Exit Sub

    End Sub
    ''' <summary>
    ''' Derives the layout from InterColonne and the picture height, clears the bitmap, and resets
    ''' the path start. InterBight is always twice InterRang. Example: Height 402 and InterRang 18
    ''' give Hauteur 400, DeuxInterRangDiv3 12 and HauteurMoinsDeuxTiers 388.
    ''' </summary>
    Public Sub ReInit()

        InterRang = InterColonne * Tangente30
        InterBight = 2 * InterColonne * Tangente30
        NumeroHP = 0
        Me.txtHPDessin.Text = ""
        GrandXArrivee = 0
        GrandXDepart = 0
        GrandYArrivee = 0
        GrandYDepart = 0

        DeuxInterRangDiv3 = 2 * InterRang / 3
        Hauteur = PictureBox.Height - 2
        HauteurMoinsDeuxTiers = CInt(Hauteur - DeuxInterRangDiv3)
        ' 1/3 is a floating division, so for Bight 3 this is 5.333.
        DeuxBightMoinsUnTiers = ZTC.Bight * 2 - 1 + 1 / 3
        ' XCar and YCar hold 2*Bight+1 points, indices 0 to 2*Bight.
        ReDim ZTD.XCar(0 To ZTC.Bight * 2)
        ReDim ZTD.YCar(0 To ZTC.Bight * 2)
        NouveauDessin.Clear(Color.FromArgb(Information.CouleurFond))
        PictureBox.Image = MyBitMap

    End Sub
    ''' <summary>
    ''' Applies crossing type Sens to every cell of the selected rectangle, rows
    ''' ZTD.Rang(0)..Rang(1) and columns ZTD.Colonne(0)..Colonne(1), and records each one. Cells
    ''' whose column and row parities differ are skipped inside TracageCroisementDessin.
    ''' </summary>
    Public Sub RemplissageZone(ByVal Sens As Integer)

        Dim CranLead As Integer
        Dim CranBight As Integer

        ' A first column of 0 means no selection, so nothing is filled and the counter is left
        ' unchanged.
        If ZTD.Colonne(0) = 0 Then Exit Sub
        For CranBight = ZTD.Rang(0) To ZTD.Rang(1)
            For CranLead = ZTD.Colonne(0) To ZTD.Colonne(1)
                TracageCroisementDessin(CranLead, CranBight, Sens, 0)
            Next
        Next
        ' The counter goes up by 10 after each call that gets past the check above, even when the
        ' ranges are empty.
        ZTC.CptPourSauvegarde += 10

    End Sub
    ''' <summary>
    ''' Sets the crossing for column Colonne and row Rang according to ZTC.TypeKnot, records it in
    ''' ColumnRang as CroisementLR+1, and draws one stroke. The point sits at x =
    ''' Colonne*InterColonne + Largeur and y = Hauteur - DeuxInterRangDiv3 - Rang*InterRang.
    ''' ChoixCouleur picks the pen colours: 0 or 2 the first pair, 1 the second pair, 3 yellow and
    ''' green-yellow.
    ''' </summary>
    Public Sub TracageCroisement(ByVal RangHP As Integer, ByVal Colonne As Integer, ByVal Rang As Integer, ByVal ChoixCouleur As Integer)

        Dim AbscisseHP As Integer
        Dim OrdonneeHP As Integer
        Dim PariteHP As Integer
        Dim YCor As Integer
        Dim CarreHP As Integer
        Dim CarreY As Integer
        Dim CroisementLR As Integer
        Dim CranLead As Integer
        Dim CranBight As Integer

        AbscisseHP = Colonne * InterColonne + Largeur
        OrdonneeHP = CInt(Hauteur - DeuxInterRangDiv3 - Rang / 2 * InterBight)
        CarreHP = Colonne Mod 2
        CarreY = Rang Mod 2
        ' PariteHP picks which pen each diagonal uses; for the same RangHP the two diagonals use
        ' opposite pens.
        PariteHP = RangHP Mod 2 ' on peut avoir RangHP = valeurs 2 ou 3
        CroisementLR = 2
        ' YCor is the half-height of a stroke. Example: LongTrait 20 gives 12, so the stroke spans
        ' 40 by 24 pixels.
        YCor = CInt(LongTrait * 0.577)
        ' With SansCroisement set, the method returns before anything is recorded or drawn.
        If ZTD.SansCroisement Then Exit Sub

        If ChoixCouleur = 0 Or ChoixCouleur = 2 Then
            CroiseOver.Color = Color.FromArgb(Information.Couleur1Over)
            CroiseUnder.Color = Color.FromArgb(Information.Couleur1Under)
        ElseIf ChoixCouleur = 1 Then
            CroiseOver.Color = Color.FromArgb(Information.Couleur2Over)
            CroiseUnder.Color = Color.FromArgb(Information.Couleur2Under)
        ElseIf ChoixCouleur = 3 Then
            CroiseOver.Color = Color.Yellow
            CroiseUnder.Color = Color.GreenYellow

        End If

        CroiseOver.Width = CSng(Information.LargeurCroise)
        CroiseOver.Width *= ZTC.Zoom
        CroiseUnder.Width = CSng(Information.LargeurCroise)
        CroiseUnder.Width *= ZTC.Zoom

        Select Case ZTC.TypeKnot  'Recherche le type de R-Knot

            Case 0, 1
                ' Calcul en diagonale 
                CroisementLR = CInt(IIf(ZTC.TrameLR(Colonne) Xor ZTR.Indicateurlst, 0, 1))
                For CranBight = 0 To ZTC.Bight * 2 - 1
                    ZTC.ColumnRang(Colonne, CranBight) = CroisementLR + 1
                Next

            Case 2
                '      Calcul horizontal
                If CarreHP = 0 And CarreY = 0 Or CarreHP <> 0 And CarreY <> 0 Then
                    If ZTC.TrameLR(Rang) = 0 And ZTR.Indicateurlst = 0 _
                    Or ZTC.TrameLR(Rang) And ZTR.Indicateurlst Then
                        CroisementLR = 1
                    Else
                        If ZTC.TrameLR(Rang) And ZTR.Indicateurlst = 0 _
                        Or ZTC.TrameLR(Rang) = 0 And ZTR.Indicateurlst Then
                            CroisementLR = 0
                        End If
                    End If
                End If

                For CranLead = 1 To ZTC.Lead - 1
                    ZTC.ColumnRang(CranLead, Rang) = CroisementLR + 1
                Next

            Case 3
                If CarreHP <> 0 And CarreY <> 0 Or CarreHP = 0 And CarreY = 0 Then
                    If ZTC.TrameNiLR(Rang, Colonne) = 0 And ZTR.Indicateurlst = 0 _
                    Or ZTC.TrameNiLR(Rang, Colonne) And ZTR.Indicateurlst Then
                        CroisementLR = 1
                    Else
                        If ZTC.TrameNiLR(Rang, Colonne) And ZTR.Indicateurlst = 0 _
                         Or ZTC.TrameNiLR(Rang, Colonne) = 0 And ZTR.Indicateurlst Then
                            CroisementLR = 0
                        End If
                    End If
                Else
                    ' A cell with mismatched parity beeps unless its frame value is 2. It then
                    ' stores 3, because CroisementLR is still 2.
                    If ZTC.TrameNiLR(Rang, Colonne) <> 2 Then Beep()
                End If
                ZTC.ColumnRang(Colonne, Rang) = CroisementLR + 1

        End Select

        ' Case 0 draws a stroke rising to the right; case 1 draws one falling to the right. Screen
        ' y grows downward. Value 2 draws nothing.
        Select Case CroisementLR

            Case 0
                If PariteHP Then
                    NouveauDessin.DrawLine(CroiseOver, AbscisseHP - LongTrait, OrdonneeHP + YCor, AbscisseHP + LongTrait, OrdonneeHP - YCor)
                Else
                    NouveauDessin.DrawLine(CroiseUnder, AbscisseHP - LongTrait, OrdonneeHP + YCor, AbscisseHP + LongTrait, OrdonneeHP - YCor)
                End If

            Case 1

                If PariteHP Then
                    NouveauDessin.DrawLine(CroiseUnder, AbscisseHP - LongTrait, OrdonneeHP - YCor, AbscisseHP + LongTrait, OrdonneeHP + YCor)
                Else
                    NouveauDessin.DrawLine(CroiseOver, AbscisseHP - LongTrait, OrdonneeHP - YCor, AbscisseHP + LongTrait, OrdonneeHP + YCor)
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Draws a crossing chosen by the user at one grid cell. First it erases the stroke in the
    ''' background colour, then redraws it with Trait, then draws the crossing stroke over it. Types
    ''' 1 and 3 record 2, and types 0 and 2 record 1. Type 5 redraws the stored value only.
    ''' </summary>
    Public Sub TracageCroisementDessin(ByVal Colonne As Integer, ByVal Rang As Integer, ByVal TypeCroisement As Integer, ByVal SansEnregistrement As Integer)

        Dim AbscisseHP As Integer
        Dim OrdonneeHP As Integer
        Dim CarreHP As Integer
        Dim CarreY As Integer
        Dim Y As Integer
        Dim GrandX As Integer
        Dim GrandY As Integer
        Dim GommeFausseCouleur As Pen
        Dim CroiseOverLocal As Pen
        AbscisseHP = Colonne * InterColonne + Largeur
        OrdonneeHP = CInt(Hauteur - DeuxInterRangDiv3 - Rang / 2 * InterBight)
        CarreHP = Colonne Mod 2
        CarreY = Rang Mod 2

        ' Only cells whose column and row have the same parity carry a crossing; the others are
        ' ignored.
        If (CarreHP Xor CarreY) <> 0 Then Exit Sub
        ' This is one pixel below the line Gomme redraws, so a stroke whose top end reaches that
        ' line triggers Gomme.
        Y = CInt(HauteurMoinsDeuxTiers - DeuxBightMoinsUnTiers * InterRang + 1)
        GommeFausseCouleur = New Pen(Color.FromArgb(Information.CouleurFond), CSng(Information.LargeurCroise * ZTC.Zoom))

        CroiseOverLocal = New Pen(Color.FromArgb(Information.Couleur1Over), CSng(Information.LargeurCroise * ZTC.Zoom))

        GrandX = CInt(Information.LongCroise * ZTC.Zoom)
        ' 0.577 gives the stroke its slope. Example: LongCroise 10 at zoom 1.5 gives GrandX 15 and
        ' GrandY 9.
        GrandY = CInt(GrandX * 0.577)

        ' Types 2 and 3 only fill empty cells. CShort(True) is -1, so the And is non-zero exactly
        ' when the cell already holds a value, and the method then leaves without drawing.
        If CShort(TypeCroisement = 2 Or TypeCroisement = 3) And ZTC.ColumnRang(Colonne, Rang) Then GommeFausseCouleur.Dispose() : CroiseOverLocal.Dispose() : Exit Sub

        Select Case TypeCroisement

            Case 1, 3
                NouveauDessin.DrawLine(GommeFausseCouleur, AbscisseHP - GrandX, OrdonneeHP + GrandY, AbscisseHP + GrandX, OrdonneeHP - GrandY)
                NouveauDessin.DrawLine(Trait, AbscisseHP - GrandX, OrdonneeHP + GrandY, AbscisseHP + GrandX, OrdonneeHP - GrandY)

                ' Pour effacer l'affichage avec la gomme et ne pas avoir de trou dans le trait si ConnexCar se trouve sous le trait
                If OrdonneeHP - GrandY < Y Then
                    Gomme(AbscisseHP)
                End If
                NouveauDessin.DrawLine(CroiseOverLocal, AbscisseHP - GrandX, OrdonneeHP - GrandY, AbscisseHP + GrandX, OrdonneeHP + GrandY)
                ' Nothing is recorded when SansEnregistrement is non-zero, so a pure redraw leaves
                ' ColumnRang as is. The value 2 here and 1 below must match the stroke directions in
                ' TracageCroisementZoom and in case 5.
                If SansEnregistrement = 0 Then ZTC.ColumnRang(Colonne, Rang) = 2

            Case 0, 2
                NouveauDessin.DrawLine(GommeFausseCouleur, AbscisseHP - GrandX, OrdonneeHP - GrandY, AbscisseHP + GrandX, OrdonneeHP + GrandY)
                NouveauDessin.DrawLine(Trait, AbscisseHP - GrandX, OrdonneeHP - GrandY, AbscisseHP + GrandX, OrdonneeHP + GrandY)
                ' Pour effacer l'affichage avec la gomme et ne pas avoir de trou dans le trait si ConnexCar se trouve sous le trait
                If OrdonneeHP - GrandY < Y Then
                    Gomme(AbscisseHP)
                End If
                NouveauDessin.DrawLine(CroiseOverLocal, AbscisseHP - GrandX, OrdonneeHP + GrandY, AbscisseHP + GrandX, OrdonneeHP - GrandY)
                If SansEnregistrement = 0 Then ZTC.ColumnRang(Colonne, Rang) = 1

            Case 5 ' utilisé par la sauvegarde

                ' Si on tracée un Over
                If ZTC.ColumnRang(Colonne, Rang) = 2 Then
                    NouveauDessin.DrawLine(CroiseOverLocal, AbscisseHP - GrandX, OrdonneeHP - GrandY, AbscisseHP + GrandX, OrdonneeHP + GrandY)
                Else
                    ' si on tracée un Under
                    If ZTC.ColumnRang(Colonne, Rang) = 1 Then
                        NouveauDessin.DrawLine(CroiseOverLocal, AbscisseHP - GrandX, OrdonneeHP + GrandY, AbscisseHP + GrandX, OrdonneeHP - GrandY)
                    End If
                End If

        End Select
        GommeFausseCouleur.Dispose() : CroiseOverLocal.Dispose()
        PictureBox.Image = MyBitMap
    End Sub
    ''' <summary>
    ''' Replays one stored crossing at the current zoom with a fresh pen. It only draws: nothing is
    ''' erased and ColumnRang is not changed. Value 1 draws the rising stroke and 2 the falling one;
    ''' any other value draws nothing.
    ''' </summary>
    Public Sub TracageCroisementZoom(ByVal Colonne As Integer, ByVal Rang As Integer, ByVal TypeCroisement As Integer)

        Dim AbscisseHP As Integer
        Dim OrdonneeHP As Integer
        Dim CarreHP As Integer
        Dim CarreY As Integer
        Dim GrandX As Integer
        Dim GrandY As Integer
        Dim CroiseOverLocal As Pen

        AbscisseHP = Colonne * InterColonne + Largeur
        OrdonneeHP = CInt(Hauteur - DeuxInterRangDiv3 - Rang / 2 * InterBight)
        CarreHP = Colonne Mod 2
        CarreY = Rang Mod 2

        ' Cells with mismatched parity are skipped, which matches the cells
        ' TracageCroisementDessin can record.
        If (CarreHP Xor CarreY) <> 0 Then Exit Sub

        CroiseOverLocal = New Pen(Color.FromArgb(Information.Couleur1Over), CSng(Information.LargeurCroise * ZTC.Zoom))

        GrandX = CInt(Information.LongCroise * ZTC.Zoom)
        GrandY = CInt(GrandX * 0.577)
        Select Case TypeCroisement

            Case 1
                NouveauDessin.DrawLine(CroiseOverLocal, AbscisseHP - GrandX, OrdonneeHP + GrandY, AbscisseHP + GrandX, OrdonneeHP - GrandY)

            Case 2
                NouveauDessin.DrawLine(CroiseOverLocal, AbscisseHP - GrandX, OrdonneeHP - GrandY, AbscisseHP + GrandX, OrdonneeHP + GrandY)
        End Select
        CroiseOverLocal.Dispose()

    End Sub
#End Region

#Region "Racines et élargissements"
    ''' <summary>
    ''' Copies the Lead and Bight of the chosen root or enlargement into the main boxes, using the
    ''' button's Tag (0 to 3). Any other Tag leaves them unchanged. The knot is rebuilt only when
    ''' ZTC.ControlPGCD is 1: RaZ(1) runs first, then the same handler as the main build button,
    ''' then the focus moves to lblBight.
    ''' </summary>
    Private Sub btnRacine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRacineTypeI.Click, btnRacineTypeII.Click, btnEnlargGauche.Click, btnEnlargDroite.Click

        ' sender is typed Object, so Tag is read late-bound and compared with integer cases.
        Select Case sender.tag

            Case 0
                txtLead.Text = txtEnlargRootLeadI.Text
                txtBight.Text = txtEnlargRootBightI.Text

            Case 1
                txtLead.Text = txtEnlargRootLeadII.Text
                txtBight.Text = txtEnlargRootBightII.Text

            Case 2
                txtLead.Text = txtEnlargLeadDroite.Text
                txtBight.Text = txtEnlargBightDroite.Text

            Case 3
                txtLead.Text = txtEnlargLeadGauche.Text
                txtBight.Text = txtEnlargBightGauche.Text

        End Select
        txtPGCD.Text = ZTC.ControlPGCD.ToString
        If ZTC.ControlPGCD = 1 Then
            RaZ(1)
            btnRKnot_Click(btnRKnot, e)
            lblBight.Select()

        End If
    End Sub
#End Region

End Class
