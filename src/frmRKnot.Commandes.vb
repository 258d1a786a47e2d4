' Handles the main window's commands: startup, shutdown, resizing, colour and option menus,
' loading stored knots, choosing the knot type, flipping the results list and drawing the finished
' crossing. Settings live in Information and are saved through Licence.SerialSauve after changes
' and on exit. ZTC, ZTR and ZTD carry the current knot, result and drawing state that the handlers
' share. Handlers call one another: loading a knot goes through radRKnot1_Click and then
' btnRKnot_Click, both closing events call btnFin_Click, and the colour handler ends with a redraw
' through RedessineLeNoeud. Most handlers wrap their work in Try and pass any exception to
' GestionErreur.
Imports System.Text
Imports System.Threading
Imports System.Drawing.Imaging
Imports System.Resources

Partial Public Class frmRKnot

#Region "Déclaration des constantes et des variables"

    ''' <summary>
    ''' Source of the localised texts, looked up by key with GetString for list rows, labels,
    ''' tooltips and warnings.
    ''' </summary>
    Dim MessageRessource As ResourceManager
    ''' <summary>
    ''' Worker whose FinDuThread event is subscribed to in frmRKnot_Load, and only when the licence
    ''' name, first name and email are all filled in.
    ''' </summary>
    Dim GestionThread As RKnotThread
    ''' <summary>
    ''' Its SerialSauve is called after settings change and on exit, so the values kept in
    ''' Information are persisted.
    ''' </summary>
    Dim Licence As RKnotSerial
    ' Mémorise la hauteur du dessin 
    Dim Hauteur As Integer
    ' Mémorise le 2/3 de l'interrangée -1 s'il y a un quadrillage
    Dim DeuxInterRangDiv3 As Double
    ''' <summary>
    ''' Drawing height minus DeuxInterRangDiv3, recomputed on each resize; the Double result is
    ''' rounded when stored in this Integer.
    ''' </summary>
    Dim HauteurMoinsDeuxTiers As Integer
    ' Mémorise le numero de l'Hp en cours de dessin
    Dim NumeroHP As Integer
    ' longueur des traits au départ
    Dim LongTrait As Integer
    ''' <summary>
    ''' Pen whose colour follows Couleur1Over: set by case 4 of the colour handler, and black on
    ''' reset to defaults.
    ''' </summary>
    Dim Croise As System.Drawing.Pen
    ''' <summary>
    ''' Pen whose colour follows CouleurTrait: set by case 3 of the colour handler, and green on
    ''' reset to defaults.
    ''' </summary>
    Dim Trait As System.Drawing.Pen
    ''' <summary>
    ''' Bitmap assigned to PictureBox once NoeudFiniToolStripMenuItem_Click has drawn the crossing.
    ''' </summary>
    Dim MyBitMap As Bitmap

#End Region

    ''' <summary>
    ''' Stores the current widths of the three result columns so they are saved with the other
    ''' settings, then End stops the whole application; both form-closing events route here, so
    ''' closing the window always exits.
    ''' </summary>
    Private Sub btnFin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFin.Click
        Try
            Information.LargeurCol1 = Me.lstResultat.Columns(0).Width
            Information.LargeurCol2 = Me.lstResultat.Columns(1).Width
            Information.LargeurCol3 = Me.lstResultat.Columns(2).Width
            Licence.SerialSauve()
        Catch ex As Exception
            ' A failure while saving is reported, but End below still runs, so the program exits
            ' either way.
            GestionErreur(ex)
        End Try
        End
    End Sub

    Private Sub btnInversionResultat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstResultat.ColumnClick, btnInversionResultat.Click
        ' *********************************************************************************************************
        ' Sous-programme qui permet de switcher sur Over Under aussitot après le croisement
        ' et l'edition des chiffres ronds
        ' *********************************************************************************************************
        Dim Cpt As Integer = 1
        Dim Itm As New ListViewItem
        Dim Irang As Integer

        Try
            ' Xor 1 flips the flag between 0 and 1, so each button click or column-header click
            ' switches view. When the flag is nonzero the rows come from the odd offsets and the
            ' Over/Under counts in the header are swapped.
            ZTR.Indicateurlst = ZTR.Indicateurlst Xor 1
            lstResultat.Items.Clear()

            ' ZTC.Resultat is read in groups of four; each group gives two rows, from offsets 0
            ' and 2 in the normal view or 1 and 3 in the flipped one, with Pins read at the same
            ' index. Example: a length of 12 gives Irang 0, 4 and 8, and six rows numbered 1 to 6,
            ' because Cpt keeps counting across groups.
            For Irang = 0 To ZTC.Resultat.Length - 1 Step 4
                If ZTR.Indicateurlst Then
                    If Irang = 0 Then
                        ' The header is written once, on the first group, and ZTC.Indicateur
                        ' records which view is shown (1 flipped, 0 normal).
                        lstResultat.Columns(2).Text = "Over : " & (ZTC.CptTotal - ZTC.CptOver).ToString & "  Under : " & ZTC.CptOver.ToString
                        ZTC.Indicateur = 1
                    End If

                    Itm = lstResultat.Items.Add(ZTC.Pins(Irang + 1))
                    Itm.SubItems.Add(MessageRessource.GetString("Message1") & Cpt.ToString)
                    Itm.SubItems.Add(ZTC.Resultat(Irang + 1))
                    ' The first row of each pair is coloured chocolate; the second keeps the
                    ' list's default colour.
                    Itm.ForeColor = Color.Chocolate
                    Cpt += 1
                    Itm = lstResultat.Items.Add(ZTC.Pins(Irang + 3))
                    Itm.SubItems.Add(MessageRessource.GetString("Message1") & Cpt.ToString)
                    Itm.SubItems.Add(ZTC.Resultat(Irang + 3))
                    Cpt += 1
                Else
                    If Irang = 0 Then
                        lstResultat.Columns(2).Text = "Over : " & ZTC.CptOver.ToString & "  Under : " & (ZTC.CptTotal - ZTC.CptOver).ToString
                        ZTC.Indicateur = 0
                    End If
                    Itm = lstResultat.Items.Add(ZTC.Pins(Irang))
                    Itm.SubItems.Add(MessageRessource.GetString("Message1") & Cpt.ToString)
                    Itm.SubItems.Add(ZTC.Resultat(Irang))
                    Itm.ForeColor = Color.Chocolate
                    Cpt += 1
                    Itm = lstResultat.Items.Add(ZTC.Pins(Irang + 2))
                    Itm.SubItems.Add(MessageRessource.GetString("Message1") & Cpt.ToString)
                    Itm.SubItems.Add(ZTC.Resultat(Irang + 2))
                    Cpt += 1
                End If
            Next Irang

            ' initialisation des autres zones
            txtEdition.Text = ""
            ' After every toggle the edit fields are emptied and the crossing state is reset by
            ' RaZtxtPin and ReInit.
            txtEditionHP.Text = ""
            txtEditionNomRKnot.Text = ""

            'initialisation des variables après le croisement
            RaZtxtPin()
            ReInit()
        Catch ex As Exception
            GestionErreur(ex)
        End Try

    End Sub

    Private Sub CouleurFondToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurDefautMenuItem.Click, CouleurFondToolStripMenuItem.Click, QuadrillageToolStripMenuItem.Click, CouleurTraitToolStripMenuItem.Click, CouleurOver1.Click, CouleurOver2.Click, CouleurUnder2.Click, CouleurUnder1.Click, btnQuadrillage.Click, btnQuadrillage1.Click, SansCroisementToolStripMenuItem.Click
        '*******************************************
        'CHOIX DES COULEURS
        '*******************************************

        Dim ValTag As Integer
        Try
            ' Tag values: 1 restores defaults, 2 background, 3 line, 4 and 5 first over/under, 6
            ' and 7 second over/under, 8 grid, 9 no-crossing mode. The late-bound Tag is converted
            ' to Integer here.
            ValTag = sender.tag
            ' Tags 2 to 7 take a colour from the dialog; Cancel there changes nothing. Tag 1 restores
            ' the defaults, and 8 and 9 toggle options without the dialog.
            If ValTag > 1 And ValTag < 8 AndAlso DessinCouleur.ShowDialog() <> DialogResult.OK Then Exit Sub

            Select Case ValTag
                Case 1
                    ' Defaults are ARGB integers with full alpha, and the pens Croise and Trait
                    ' are reset to match Couleur1Over and CouleurTrait.
                    Information.CouleurFond = &HFFD3F1C7
                    Information.Couleur1Over = &HFF000000
                    Information.Couleur1Under = &HFF000000
                    Information.Couleur2Over = &HFFFF0000
                    Information.Couleur2Under = &HFF008000
                    Information.CouleurTrait = &HFF008000
                    Croise.Color = System.Drawing.Color.FromArgb(&HFF000000)
                    Trait.Color = System.Drawing.Color.FromArgb(&HFF008000)
                ' Only cases 3 and 4 also change a pen; the other colours are only stored in
                ' Information and reach the picture through the redraw below.
                Case 2 : Information.CouleurFond = DessinCouleur.Color.ToArgb()
                Case 3
                    Information.CouleurTrait = DessinCouleur.Color.ToArgb()
                    Trait.Color = System.Drawing.Color.FromArgb(Information.CouleurTrait)
                Case 4
                    Information.Couleur1Over = DessinCouleur.Color.ToArgb()
                    Croise.Color = System.Drawing.Color.FromArgb(Information.Couleur1Over)
                Case 5 : Information.Couleur1Under = DessinCouleur.Color.ToArgb()
                Case 6 : Information.Couleur2Over = DessinCouleur.Color.ToArgb()
                Case 7 : Information.Couleur2Under = DessinCouleur.Color.ToArgb()
                Case 8
                    ' Xor 1 flips the 0/1 option, and IIf turns the nonzero value into the menu
                    ' item's Checked state.
                    Information.Quadrillage = Information.Quadrillage Xor 1
                    QuadrillageToolStripMenuItem.Checked = IIf(Information.Quadrillage, True, False)
                Case 9
                    ZTD.SansCroisement = ZTD.SansCroisement Xor 1
                    SansCroisementToolStripMenuItem.Checked = IIf(ZTD.SansCroisement, True, False)
            End Select

            ' Any tag, even one outside 1 to 9, reaches this save and full redraw; only Cancel in
            ' the colour dialog skips them.
            Licence.SerialSauve()
            RedessineLeNoeud(0)
        Catch ex As Exception
            GestionErreur(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Both closing events delegate to btnFin_Click, which saves the settings and then ends the
    ''' application.
    ''' </summary>
    Private Sub frmRKnot_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        btnFin_Click(sender, e)
    End Sub

    Private Sub frmRKnot_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        btnFin_Click(sender, e)
    End Sub

    Private Sub frmRKnot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*********************************************************************************
        'PROGRAMME PRINCIPAL
        '*********************************************************************************

        Try
            ' Non-short-circuit And evaluates all three fields. When all three are non-blank, the
            ' menu gets Message33 and Tag 1, the thread end event is wired and DemarrageCtrlCode
            ' runs; otherwise ZTR.SansModif is set to 1.
            If Information.LicenceNom.Trim <> "" And Information.LicencePrenom.Trim <> "" And Information.LicenceEmail.Trim <> "" Then
                DemandeToolStripMenuItem.Text = MessageRessource.GetString("Message33")
                DemandeToolStripMenuItem.Tag = 1
                AddHandler GestionThread.FinDuThread, AddressOf FinDuThreadEventHandler

                ' Label9's original text is kept in its Tag.
                Label9.Tag = Label9.Text
                DemarrageCtrlCode()
            Else
                ZTR.SansModif = 1
            End If

            Me.Text = Me.Text & " - V" & My.Application.Info.Version.ToString

            ' donne le focus au Textbox
            txtLead.Select()
            ' Largeurs des zones des barres d'outils du dessin (Mono n'y applique pas leur Size)
            txtHPDessin.TextBox.MinimumSize = txtHPDessin.Size : ToolStriptxtSauv.TextBox.MinimumSize = ToolStriptxtSauv.Size

            ' Info holds U then O, and Info1 the same two letters in the reverse order.
            Info(0) = "U"
            Info(1) = "O"
            Info1(0) = "O"
            Info1(1) = "U"

            ' donne le nom des différents type de noeuds
            ReDim ZTC.NomDesNoeuds(3)
            ' The ReDim above gives four slots, indexes 0 to 3, matching the values of
            ' ZTC.TypeKnot, filled from the captions of the four type radio buttons.
            ZTC.NomDesNoeuds(0) = radRKnot1.Text
            ZTC.NomDesNoeuds(1) = radRKnot2.Text
            ZTC.NomDesNoeuds(2) = radRKnot3.Text
            ZTC.NomDesNoeuds(3) = radRKnot4.Text

            ' The drawing tab's original caption is kept so K01_Click can restore it when another
            ' tab is selected.
            ZTR.NomTabDessin = tabDessin.Text

            Label16.Text = "Version : " & My.Application.Info.Version.ToString
            Label18.Text = My.Application.Info.ProductName
            Timer.Enabled = True
            DemarrageThreadRKnotBuilder()
            ' TypDemarrage picks the initial knot type; the chosen radio button is passed as
            ' sender so radRKnot1_Click reads its Tag. A value outside 0 to 3 selects no type
            ' here.
            Select Case Information.TypDemarrage
                Case 0
                    radRKnot1.Checked = True : radRKnot1_Click(radRKnot1, e)
                Case 1
                    radRKnot2.Checked = True : radRKnot1_Click(radRKnot2, e)
                Case 2
                    radRKnot3.Checked = True : radRKnot1_Click(radRKnot3, e)
                Case 3
                    radRKnot4.Checked = True : radRKnot1_Click(radRKnot4, e)
            End Select
            ' Zoom starts at 1 before the drawing area is first set up.
            ZTC.Zoom = 1
            RKnotImage_MouseLeave(sender, e)

            ' Définition des zones de texte
            THToolTip.ToolTipTitle = MessageRessource.GetString("ToolTipTitle")
            ' Fonts are rebuilt from the saved name, size and style for each of the four text
            ' areas.
            lstResultat.Font = New System.Drawing.Font(Information.FontLstResultat.Trim, Information.Taille1, CType(Information.Style1, System.Drawing.FontStyle))
            txtEdition.Font = New System.Drawing.Font(Information.FonttxtEdition.Trim, Information.Taille2, CType(Information.Style2, System.Drawing.FontStyle))
            txtResultat.Font = New System.Drawing.Font(Information.FonttxtResultat.Trim, Information.Taille3, CType(Information.Style3, System.Drawing.FontStyle))
            lstRowCol.Font = New System.Drawing.Font(Information.FontlstRowCol, Information.Taille4, CType(Information.Style4, System.Drawing.FontStyle))

            ' Widths are restored here; btnFin_Click writes them back on exit.
            lstResultat.Columns(0).Width = Information.LargeurCol1
            lstResultat.Columns(1).Width = Information.LargeurCol2
            lstResultat.Columns(2).Width = Information.LargeurCol3

            ' rajoute dans menu
            K60.Text &= "    --    " & radRKnot1.Text
            ' Menu entries K60 to K63 get the four knot-type names appended after a separator.
            K61.Text &= "    --    " & radRKnot2.Text
            K62.Text &= "    --    " & radRKnot3.Text
            K63.Text &= "    --    " & radRKnot4.Text

            If Information.PleinEcran Then Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            LongueurCroisementFini.Checked = Information.LongCroiseMax
            QuadrillageToolStripMenuItem.Checked = IIf(Information.Quadrillage, True, False)
            SansCroisementToolStripMenuItem.Checked = False

            CréationItemMenu()
            ' Two elements each, indexes 0 and 1.
            ReDim ZTD.X(1)
            ReDim ZTD.Y(1)

            ' On a first run with no working folder saved, the program folder is used and saved at
            ' once.
            If Information.RepertoireTravail = "" Then
                Information.RepertoireTravail = My.Application.Info.DirectoryPath()
                Licence.SerialSauve()
            End If

        Catch ex As Exception
            GestionErreur(ex)
        End Try

    End Sub

    Private Sub frmRKnot_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Met à jour la dimension de la zone edition
        txtEdition.Height = tabRKnot.Height - 110

        ' tableau des résultats
        lstRowCol.Columns(0).Width = Cont3.Panel1.Width

        ' Mémorise la hauteur du dessin si on change la grandeur de la page
        PictureBox.Height = tabRKnot.Height - 34
        ' Example: a tab height of 534 gives a picture of 500 and Hauteur 498; with
        ' DeuxInterRangDiv3 at 10.5 the difference 487.5 is stored as 488, since VB rounds halves
        ' to even.
        Hauteur = PictureBox.Height - 2
        HauteurMoinsDeuxTiers = Hauteur - DeuxInterRangDiv3

        ' Redessine le noeud
        RedessineLeNoeud(0)
    End Sub

    Private Sub K01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K01.Click, K02.Click, K03.Click, K04.Click, K10.Click, K11.Click, K12.Click, K13.Click, K14.Click, K15.Click, K16.Click, K17.Click, K18.Click, K19.Click, K20.Click, K21.Click, K24.Click, K25.Click, K26.Click, K27.Click, K28.Click, K29.Click, K05.Click, K06.Click, K07.Click, K08.Click, K47.Click, K44.Click, K45.Click, K48.Click, K40.Click, K46.Click, K41.Click, K42.Click, K43.Click, K60.Click, K61.Click, K62.Click, K63.Click
        '*********************************************************************************
        'LECTURE DES NOEUDS DANS LE TABLEAU
        '*********************************************************************************
        Dim k As Integer
        Dim i As Integer
        Dim j As Integer

        ' Knot is read in groups of four: lead, bight, sequence (for type 3 a start index into
        ' Matrice) and type. Menu Tag n selects group n, e.g. Tag 2 reads Knot(8) to Knot(11).
        Dim Mult As Integer = sender.tag * 4

        ' The previous knot's incomplete and free-drawing flags are cleared before loading.
        ZTC.NoeudIncomplet = 0
        ZTD.DessinMatrice = False
        OutilsDessinLibre.Visible = False
        ' Tab 5 is the drawing tab; its caption names the tool, knot and type, and is refreshed
        ' again after the knot is built.
        If tabRKnot.SelectedIndex = 5 Then
            tabDessin.Text = OutilsDessin.Text & " : " & ZTC.NomRKnot & " - " & ZTC.NomDesNoeuds(ZTC.TypeKnot)
            OutilsDessin.Visible = True
        Else
            tabDessin.Text = ZTR.NomTabDessin
            OutilsDessin.Visible = False
        End If

        NumeroHP = 0
        txtCodeHP1.Text = ""
        Try
            txtLead.Text = Knot(Mult)
            txtBight.Text = Knot(Mult + 1)
            ZTC.TypeKnot = Knot(Mult + 3)

            ' lecture des lignes de codes du nouveau
            If ZTC.TypeKnot = 3 Then
                ' For type 3, 2 × Bight lines are copied from Matrice starting at the stored
                ' index. Example: Bight 3 and index 40 copy Matrice(40) to Matrice(45) into
                ' CodeHP1(0) to CodeHP1(5).
                ReDim CodeHP1((Knot(Mult + 1) * 2) - 1)
                j = 0
                For i = Knot(Mult + 2) To Knot(Mult + 2) + ((Knot(Mult + 1) * 2) - 1)
                    CodeHP1(j) = Matrice(i)
                    j += 1
                Next i
                ' The lines are joined with CRLF, then the token 2 is replaced by spaces in three
                ' passes: with spaces on both sides, then followed by a space, then preceded by a
                ' space.
                txtCodeHP1.Text = Join(CodeHP1, vbCrLf).Replace(" 2 ", " ")
                txtCodeHP1.Text = txtCodeHP1.Text.Replace("2 ", " ")
                txtCodeHP1.Text = txtCodeHP1.Text.Replace(" 2", " ")
            Else
                txtCodeHP1.Text = Knot(Mult + 2)
            End If

            ' Traitement des cases à cocher
            Select Case ZTC.TypeKnot
                Case 0 : radRKnot1.Checked = True
                Case 1 : radRKnot2.Checked = True
                Case 2 : radRKnot3.Checked = True
                Case 3 : radRKnot4.Checked = True
            End Select
            ' Tag is set to -1 so radRKnot1_Click neither takes TypeKnot from the menu Tag nor
            ' calls RaZ(1) on the fields just loaded. It is restored before btnRKnot_Click builds
            ' the knot.
            k = sender.tag
            sender.tag = -1
            radRKnot1_Click(sender, e)
            sender.tag = k
            btnRKnot_Click(sender, e)
            ' Focus and caret go to the end of the sequence box.
            txtCodeHP1.Select()
            txtCodeHP1.SelectionStart = txtCodeHP1.Text.Length

            ' If btnRKnot_Click left DessinMatrice set, the caption names the free-drawing tool;
            ' otherwise it names the drawing tools.
            If tabRKnot.SelectedIndex = 5 Then
                If ZTD.DessinMatrice Then
                    tabDessin.Text = btnDessinLibre.Text & " : " & ZTC.NomRKnot & " - " & ZTC.NomDesNoeuds(ZTC.TypeKnot)
                Else
                    tabDessin.Text = OutilsDessin.Text & " : " & ZTC.NomRKnot & " - " & ZTC.NomDesNoeuds(ZTC.TypeKnot)
                End If
            End If
        Catch ex As Exception
            GestionErreur(ex)
        End Try

        ' ReInit is outside the Try, so it also runs when loading failed.
        ReInit()
    End Sub

    Private Sub lstResultat_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstResultat.DoubleClick
        ' A double click on a result row switches to edit mode.
        BasculageEnEdition()
    End Sub

    Private Sub ManuelUtilisateur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Manuel1.Click, Manuel2.Click
        ' *********************************************************************************************************
        ' Sous-programme qui lance la fenetre avec affichage du manuel utilisateur
        ' *********************************************************************************************************
        Dim NomDuFichier As String

        ' Langage 0 selects the French files, any other value the English ones; Tag 1 picks the
        ' user manual, any other tag the registering manual.
        If Information.Langage = 0 Then
            NomDuFichier = IIf(sender.tag = 1, "RKnot Builder-FR.Pdf", "RKnot Builder Registering-FR.Pdf")

        Else
            NomDuFichier = IIf(sender.tag = 1, "RKnot Builder-EN.Pdf", "RKnot Builder Registering-EN.Pdf")
        End If
        ' lancement du manuel utilisateur
        Try
            ' The manual is taken from the program folder, whatever the current directory. Any
            ' failure shows Message49 instead of an error.
            System.Diagnostics.Process.Start(System.IO.Path.Combine(My.Application.Info.DirectoryPath, NomDuFichier))
        Catch ex As Exception
            MessageBox.Show(MessageRessource.GetString("Message49"), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub NoeudFiniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoeudFini.Click, btnNoeudFini.Click
        ' **********************************************
        ' Crée le croisement avec filet
        ' **********************************************

        Dim Matrix As Integer
        Dim i As Integer


        ' contrôle si le PGCD est différent de 1 alors le noeud est une projection d'un noeud réel
        If (FonctionDiversC.FonctionC.Pgcd(ZTC.Lead, ZTC.Bight) <> 1) Or ZTC.NoeudIncomplet Then
            Warning.SetError(lblWarning, MessageRessource.GetString("Message41"))
            Exit Sub
        End If
        ' A free-drawn matrix cannot be finished this way and gives Message42 instead.
        If ZTD.DessinMatrice Then
            Warning.SetError(lblWarning, MessageRessource.GetString("Message42"))
            Exit Sub
        End If

        Try
            ' initialisation des variables
            If ZTC.TypeKnot = 3 Then
                ' Type 3 is checked against the length of TrameNiLR, the others against TrameLR. A
                ' return of 1 from controleavantdessinc aborts before any state is reset.
                Matrix = ZTC.TrameNiLR.Length
            Else
                Matrix = ZTC.TrameLR.Length
            End If

            If FonctionDiversC.FonctionC.controleavantdessinc(ZTC.Lead, ZTC.Bight, ZTC.TypeKnot, Matrix) = 1 Then Exit Sub

            ' mise à blanc des variables avant le croisement
            ReInit()

            ' traçage du cadre de saisie
            TracageCadre()

            ' initialisation des variables avant le croisement
            ZTC.ColumnRang = New Byte((ZTC.Lead - 1), (2 * ZTC.Bight - 1)) {}


            ' 13 when the maximum-length option is on, otherwise the saved LongCroise; the value
            ' is then scaled by the zoom. Example: LongCroise 8 at zoom 2 gives 16.
            LongTrait = IIf(Information.LongCroiseMax, 13, Information.LongCroise)
            LongTrait = LongTrait * ZTC.Zoom

            ' Runs 2 × Bight times, the column count of ColumnRang (Lead rows by 2 × Bight
            ' columns). i is only a counter, and CoordonneesHP gets the same arguments on each
            ' pass.
            For i = 0 To 2 * ZTC.Bight - 1
                ' Création des coordonnées de l'HP
                CoordonneesHP(1, 0)
            Next i

            ' ***************************
            'Dessin du croisement
            ' ***************************
            CalculCroisement(NumeroHP, 2)

            ' After CalculCroisement draws with the current NumeroHP, the step-by-step flag is
            ' cleared and the finished bitmap is displayed.
            ZTC.PasAPasFini = 0

            PictureBox.Image = MyBitMap

        Catch ex As Exception
            GestionErreur(ex)
        End Try


    End Sub

    Private Sub NouveauToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NouveauToolStripButton.Click
        ' RaZ(0) clears the whole entry, then the first tab is shown with focus on the lead box.
        RaZ(0)
        tabRKnot.SelectTab(0)
        txtLead.Select()
    End Sub

    Private Sub radRKnot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radRKnot1.Click, radRKnot4.Click, radRKnot3.Click, radRKnot2.Click
        ' ********************************
        'AFFICHAGE DES CELLULES CONCERNEES
        ' ********************************

        Try
            ' Tag -1, set by K01_Click, marks a call that keeps the knot just loaded. Any other
            ' Tag becomes the knot type, and RaZ(1) clears the entries.
            If sender.tag <> -1 Then
                ZTC.TypeKnot = sender.Tag
                RaZ(1)
            End If


            ' si la configuration n'est pas complète alors la fenêtre est désactivée
            If (Val("&h" & ZTR.Gestion(0)) Xor Val("&h" & ZTR.Gestion(1))) Then
                ' Both Gestion strings are read as hexadecimal; when their values differ, the Xor
                ' is nonzero and the whole window is disabled.
                Me.Enabled = False
            End If

            ' traitement des items du type de noeud
            btnNiRowNiCol.Visible = False
            ' Buttons are re-enabled first, so a type chosen earlier cannot leave them disabled.
            btnRKnot.Enabled = True
            btnDessinLibre.Enabled = True

            ' Type 0 has no sequence box and no free drawing. Types 1 and 2 show the box with
            ' their own label and tooltip. Type 3 also shows btnNiRowNiCol but disables btnRKnot.
            Select Case ZTC.TypeKnot
                Case 0
                    lblSequence1.Visible = False
                    txtCodeHP1.Visible = False
                    btnDessinLibre.Enabled = False
                Case 1
                    THToolTip.SetToolTip(Me.txtCodeHP1, MessageRessource.GetString("ToolTiptxtCodeHP12"))
                    lblSequence1.Visible = True
                    txtCodeHP1.Visible = True
                    lblSequence1.Text = MessageRessource.GetString("Message17")

                Case 2
                    THToolTip.SetToolTip(Me.txtCodeHP1, MessageRessource.GetString("ToolTiptxtCodeHP13"))
                    lblSequence1.Text = MessageRessource.GetString("Message18")
                    lblSequence1.Visible = True
                    txtCodeHP1.Visible = True

                Case 3
                    btnNiRowNiCol.Visible = True
                    THToolTip.SetToolTip(Me.txtCodeHP1, MessageRessource.GetString("ToolTiptxtCodeHP14"))
                    lblSequence1.Text = MessageRessource.GetString("Message19")
                    lblSequence1.Visible = True
                    txtCodeHP1.Visible = True
                    btnRKnot.Enabled = False
            End Select

            ' Any free-drawn matrix is dropped when the type is chosen again.
            ZTD.DessinMatrice = False

            ' donne le focus à la première zone de saisie vide
            If txtLead.Text = "" Then
                ' Focus goes to the first empty box among lead and bight, otherwise to the
                ' sequence box.
                txtLead.Select()
            ElseIf txtBight.Text = "" Then
                txtBight.Select()
            Else
                txtCodeHP1.Select()
            End If
            ReInit()
        Catch ex As Exception
            GestionErreur(ex)
        End Try
    End Sub


End Class
