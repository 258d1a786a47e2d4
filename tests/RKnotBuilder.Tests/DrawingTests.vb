Imports FonctionDiversC
Imports RKnot_Builder.RKnotBuilderGlobal

''' <summary>
''' Cadre du dessin, miniature, saisie au clavier, enregistrement, FonctionC, zoom gardé après la
''' miniature et pas à pas du type 3.
''' </summary>
Public Class DrawingTests

    ' Tape le texte dans la zone comme le clavier : un message WM_CHAR par caractère.
    Private Sub Taper(ByVal Zone As Control, ByVal Texte As String)
        ' Control.WndProc is protected, so it is looked up by reflection; reading Zone.Handle
        ' below makes sure the control has a window handle before each message is built.
        Dim WndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each c As Char In Texte
            ' Each character goes out as its UTF-16 code in WParam with LParam zero, so the
            ' control's own key handling filters it exactly as a typed key.
            WndProc.Invoke(Zone, New Object() {Message.Create(Zone.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
            ' A condition that is never true makes Attendre simply pump messages for 20 ms,
            ' letting filtering and any focus move caused by vbCr finish before the next
            ' character.
            Attendre(Function() False, 20)
        Next
    End Sub

    ' Clic gauche sur le dessin, comme la souris : appui puis relâchement au même point.
    Private Sub Cliquer(ByVal f As frmRKnot, ByVal X As Integer, ByVal Y As Integer)
        Dim Clic As New MouseEventArgs(MouseButtons.Left, 1, X, Y, 0)
        For Each Nom In {"OnMouseDown", "OnMouseUp"}
            ' The protected OnMouseDown and OnMouseUp of the PictureBox are called in that order
            ' with the same arguments, so the form's handlers see one click at (X, Y) with no real
            ' mouse.
            GetType(Control).GetMethod(Nom, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.PictureBox, New Object() {Clic})
        Next
    End Sub

    Private Function Dessin(ByVal f As frmRKnot) As Bitmap
        ' Passing through tab 0 makes the switch to tab 5 a real change even when tab 5 was
        ' already showing, so the drawing is produced again; the 200 ms pump lets it finish before
        ' the image is read.
        f.tabRKnot.SelectTab(0)
        f.tabRKnot.SelectTab(5)
        Attendre(Function() False, 200)
        Return CType(f.PictureBox.Image, Bitmap)
    End Function

    <Fact>
    Public Sub Saisie_LesZonesNePrennentQueLeursTouches()
        Dim f = Principale()
        f.NouveauToolStripButton.PerformClick()
        f.radRKnot1.PerformClick()
        ' "2x0" loses the letter and keeps "20"; the carriage return is expected to move focus to
        ' the Bight field, as checked next.
        Taper(f.txtLead, "2x0" & vbCr)
        Assert.Equal("20", f.txtLead.Text)
        Assert.True(f.txtBight.Focused)
        Taper(f.txtBight, "2-7" & vbCr)
        Assert.Equal("27", f.txtBight.Text)
        ' Once both fields are entered, the pattern array holds one entry per Lead, 20 here.
        Assert.Equal(20, ZTC.TrameLR.Length)
        f.radRKnot2.PerformClick()
        ' The row-code field keeps only 0 and 1, so "1a02" becomes "10".
        Taper(f.txtCodeHP1, "1a02")
        Assert.Equal("10", f.txtCodeHP1.Text)
    End Sub

    <Fact>
    Public Sub Cadre_LaZoneCopieeContientLeCadreEtLeQuadrillageSeBascule()
        Dim f = Principale()
        f.K61.PerformClick() ' 15 Lead x 8 Bight, type 1
        Dim Image = Dessin(f)
        ' x2 and y2 serve here as width and height, not as corner coordinates.
        Dim Zone As New Rectangle(ZTC.x1, ZTC.y1, ZTC.x2, ZTC.y2)
        Assert.True(New Rectangle(Point.Empty, Image.Size).Contains(Zone))
        ' Rangée à mi-hauteur du cadre : bords rouges en x = 2 et x = 2 + 15 × 24.
        Dim Milieu As Integer = ZTC.y1 + ZTC.y2 \ 2
        ' Collects every x on the middle row whose pixel is pure red; the first and last are the
        ' frame's left and right edges.
        Dim Rouges = Enumerable.Range(0, Image.Width).Where(Function(x) Image.GetPixel(x, Milieu).ToArgb = Color.Red.ToArgb).ToList()
        Assert.InRange(Rouges.First, 1, 3)
        Assert.InRange(Rouges.Last, 361, 363)
        ' The copied width must reach 20 to 60 pixels past the right red edge found above.
        Assert.InRange(ZTC.x2, 363 + 20, 363 + 60)
        ' The first red pixel down column 200 is the top of the frame.
        Dim Haut = Enumerable.Range(0, Image.Height).First(Function(y) Image.GetPixel(200, y).ToArgb = Color.Red.ToArgb)
        Assert.InRange(Haut, ZTC.y1 + 1, ZTC.y1 + 20)
        ' The specific ARGB value must appear somewhere in column 200 below the top edge.
        Assert.Contains(Enumerable.Range(Haut, Image.Height - Haut), Function(y) Image.GetPixel(200, y).ToArgb = -404443)
        ' Quadrillage : une ligne grise à la colonne 1 (x = 26).
        Dim Quadrillage = Function() Enumerable.Range(Haut + 2, 20).Any(Function(y) CType(f.PictureBox.Image, Bitmap).GetPixel(26, y).ToArgb = Color.Gray.ToArgb)
        ' The state before toggling is recorded rather than assumed, so the test holds whichever
        ' grid setting the shared form starts with.
        Dim Avant = Quadrillage()
        f.QuadrillageToolStripMenuItem.PerformClick()
        Assert.NotEqual(Avant, Quadrillage())
        ' A second click restores the grid setting for the tests that follow on the same form.
        f.QuadrillageToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub Miniature_LePetitNoeudRemplaceLImageDExemple()
        Dim f = Principale()
        f.tabRKnot.SelectTab(0)
        f.K61.PerformClick() ' 15 Lead x 8 Bight, type 1
        Dim Image = CType(f.RKnotImage.Image, Bitmap)
        Assert.Equal(f.RKnotImage.Size, Image.Size)
        Dim Couleurs = (From x In Enumerable.Range(0, Image.Width) From y In Enumerable.Range(0, Image.Height) Select Image.GetPixel(x, y)).ToList()
        ' At least one clearly red pixel and one near-black pixel must exist, so a plain
        ' placeholder picture would fail.
        Assert.Contains(Couleurs, Function(c) c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80)
        Assert.Contains(Couleurs, Function(c) c.R < 60 AndAlso c.G < 60 AndAlso c.B < 60)
    End Sub

    <Fact>
    Public Sub Enregistrer_PuisOuvrirRendLeMemeNoeud_EtSansNoeudRienNEstEcrit()
        Dim f = Principale()
        ' A GUID in "N" format (32 hex digits, no hyphens) keeps each run's file name unique.
        Dim Fichier = IO.Path.Combine(IO.Path.GetTempPath(), "Essai" & Guid.NewGuid.ToString("N") & ".Rkb")
        f.NouveauToolStripButton.PerformClick()
        ' The Using block disposes the answering timer once the command returns, so it cannot
        ' answer a later dialog.
        Using Repondre(Fichier)
            f.EnregistrerToolStripButton.PerformClick()
        End Using
        ' With no knot computed, saving writes nothing and the warning carries Message41.
        Assert.False(IO.File.Exists(Fichier))
        Assert.Equal(MessageDivers("Message41"), f.Warning.GetError(f.lblWarning))

        f.radRKnot2.PerformClick()
        f.txtLead.Text = "20" : f.txtBight.Text = "27" : f.txtCodeHP1.Text = "1100110011001100110"
        f.btnRKnot.PerformClick()
        Dim Lecture = f.txtResultat.Text
        Assert.NotEqual("", Lecture)
        Using Repondre(Fichier)
            f.EnregistrerToolStripMenuItem.PerformClick()
        End Using
        ' The saved file holds "Lead Bight Type" on the first line and the row code on the second;
        ' choosing radRKnot2 gives type 1.
        Assert.Equal("20 27 1" & vbCrLf & "1100110011001100110", IO.File.ReadAllText(Fichier))

        f.NouveauToolStripButton.PerformClick()
        Using Repondre(Fichier)
            f.OuvrirToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal({"20", "27", "1"}, {f.txtLead.Text, f.txtBight.Text, ZTC.TypeKnot.ToString})
        ' After New and Open, the computed reading text must match the one produced before saving.
        Assert.Equal(Lecture, f.txtResultat.Text)
        IO.File.Delete(Fichier)
    End Sub

    <Fact>
    Public Sub Pgcd_DiviseurCommun()
        Assert.Equal(1L, FonctionC.Pgcd(20, 27))
        Assert.Equal(6L, FonctionC.Pgcd(12, 18))
        ' A zero operand returns the other operand, and Pgcd(0, 0) gives 0.
        Assert.Equal(7L, FonctionC.Pgcd(7, 0))
        Assert.Equal(0L, FonctionC.Pgcd(0, 0))
    End Sub

    <Fact>
    Public Sub ControleAvantDessin_TailleDeLaTrameSelonLeType()
        Assert.Equal(1, FonctionC.controleavantdessinc(1, 5, 0, 1))
        Assert.Equal(1, FonctionC.controleavantdessinc(5, 1, 0, 5))
        ' With Lead 5 and Bight 3, the fourth argument 5 (type 1), 6 (type 2, 2 × Bight) and 30
        ' (type 3, 2 × Lead × Bight) give 0, while 1 gives 1.
        Assert.Equal(0, FonctionC.controleavantdessinc(5, 3, 1, 5))
        Assert.Equal(1, FonctionC.controleavantdessinc(5, 3, 1, 1))
        Assert.Equal(0, FonctionC.controleavantdessinc(5, 3, 2, 6))
        Assert.Equal(0, FonctionC.controleavantdessinc(5, 3, 3, 30))
        Assert.Equal(1, FonctionC.controleavantdessinc(5, 3, 3, 1))
    End Sub

    <Fact>
    Public Sub DessinLibre_UnClicRemplitLaColonneOuLeRangSousLaSouris()
        Dim f = Principale()
        ' Type 1 (15 x 8) : clic sur la colonne 4, x = 2 + 4 × 24.
        f.K61.PerformClick()
        Dessin(f)
        f.btnDessinLibre.PerformClick()
        ' x = 2 + 4 × 24 + 5 = 103 falls five pixels right of column 4's line; y = 100 only needs
        ' to be inside the drawing.
        Cliquer(f, 2 + 4 * 24 + 5, 100)
        For r = 0 To 15
            ' Only even rows of column 4 are filled, since crossings sit where column plus row is
            ' even; columns 3 and 5 stay empty.
            Assert.Equal(r Mod 2 = 0, ZTC.ColumnRang(4, r) <> 0)
            Assert.Equal(0, ZTC.ColumnRang(3, r) + ZTC.ColumnRang(5, r))
        Next
        ' Type 2 (17 x 12) : clic sur le rang 5, y = Hauteur - 2/3 InterRang - 5 InterRang.
        f.K62.PerformClick()
        Dessin(f)
        f.btnDessinLibre.PerformClick()
        ' The row spacing is 24 × tan 30°, about 13.86 px.
        Dim InterRang = 24 * Math.Tan(Math.PI / 6)
        ' y = Height − 2 − 13.86 × (5 + 2/3), about Height − 80.5, which lands on row 5.
        Cliquer(f, 200, CInt(f.PictureBox.Height - 2 - InterRang * (2 / 3 + 5)))
        For c = 1 To 16
            ' In row 5, only the odd columns from 1 to 16 are filled, and rows 4 and 6 stay empty.
            Assert.Equal(c Mod 2 = 1, ZTC.ColumnRang(c, 5) <> 0)
            Assert.Equal(0, ZTC.ColumnRang(c, 4) + ZTC.ColumnRang(c, 6))
        Next
    End Sub

    ' Croisements dessinés : centres (colonne et rang de même parité) à la couleur Over 1 ou Under 1.
    Private Function Croisements(ByVal f As frmRKnot, ByVal Image As Bitmap, ByVal InterColonne As Integer) As Integer
        Dim InterRang = InterColonne * Math.Tan(Math.PI / 6)
        ' Columns run from 1 to Lead − 1 and rows from 0 to 2 × Bight − 1, keeping only even
        ' column + row. For 17 × 4 that gives 16 × 8 / 2 = 64 centres, and for 14 × 15 it gives 13
        ' × 30 / 2 = 195.
        Return (From c In Enumerable.Range(1, ZTC.Lead - 1) From r In Enumerable.Range(0, 2 * ZTC.Bight) Where (c + r) Mod 2 = 0
                Select Image.GetPixel(2 + c * InterColonne, CInt(f.PictureBox.Height - 2 - InterRang * (2 / 3 + r))).ToArgb) _
                .Count(Function(p) p = Information.Couleur1Over OrElse p = Information.Couleur1Under)
    End Function

    <Fact>
    Public Sub Zoom_GardeApresLaMiniature_LeNoeudFiniALesCroisements()
        Dim f = Principale()
        ' Zoom items are pressed through ToolStripItem's protected OnMouseDown with a left-button
        ' press at (0, 0).
        Dim Appui = Sub(Article As ToolStripItem) GetType(ToolStripItem).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Article, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Appui(f.ToolStripMenuItem7) ' Zoom 50 %
        Try
            f.K60.PerformClick() ' 17 Lead x 4 Bight, type 0
            Dim Image = Dessin(f)
            Assert.Equal(0.5, ZTC.Zoom)
            ' At 50 % zoom the column spacing is 24 × 0.5 = 12, and all 64 crossing centres must
            ' carry an Over or Under colour.
            Assert.Equal(64, Croisements(f, Image, 12))
        Finally
            ' Zoom goes back to 100 % even if an assertion fails, because the form is shared by
            ' all tests.
            Appui(f.ToolStripMenuItem9) ' Zoom 100 %
        End Try
    End Sub

    <Fact>
    Public Sub PasAPas_Type3_LaGrillePleineDonneLeNoeudSansAvertissement()
        Dim f = Principale()
        f.K63.PerformClick() ' 14 Lead x 15 Bight, type 3
        Dessin(f)
        f.btnDessinLibre.PerformClick()
        ' Toute la grille choisie d'un glissé de la souris, puis remplie en Over.
        For Each Pas In {Tuple.Create("OnMouseDown", 0), Tuple.Create("OnMouseMove", 1), Tuple.Create("OnMouseUp", 1)}
            ' Item2 is 0 for the press and 1 for the move and release, so the drag goes from (0,
            ' 0) to the opposite corner and covers the whole grid.
            GetType(Control).GetMethod(Pas.Item1, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.PictureBox, New Object() {New MouseEventArgs(MouseButtons.Left, 1, Pas.Item2 * (f.PictureBox.Width - 1), Pas.Item2 * (f.PictureBox.Height - 1), 0)})
        Next
        f.ToolStripOver.PerformClick()
        f.btnPasAPas.PerformClick()
        ' An empty error string means the warning label shows nothing.
        Assert.Equal("", f.Warning.GetError(f.lblWarning))
        Assert.Equal(13 * 15, Croisements(f, CType(f.PictureBox.Image, Bitmap), 24))
        ' Les 30 demi-passes une à une : les arrivées sur le bord gauche (Bight > Lead) sont gardées
        ' en x = 0, hors de la marge Largeur, comme celles du bord droit en x = 14 × 24.
        For Pas = 1 To 30 : Cliquer(f, 100, 100) : Next
        ' XCar holds the starting point plus 30 half-passes, 31 values in all: even indices are 0
        ' and odd ones are 14 × 24 = 336.
        Assert.Equal(Enumerable.Range(0, 31).Select(Function(k) If(k Mod 2 = 0, 0, 14 * 24)), ZTD.XCar)
    End Sub

    ' Couleur du fond : la couleur choisie est gardée ; Annuler dans le dialogue n'y touche pas.
    <Fact>
    Public Sub CouleurDuFond_ChoisiePuisAnnuleeResteLaMeme()
        Dim f = Principale()
        Dim Avant = Information.CouleurFond
        Try
            f.DessinCouleur.Color = Color.Navy
            ' The color dialog has no editable combo box, so Repondre just sets its DialogResult,
            ' OK here, and the preset Navy is taken.
            Using Repondre("")
                f.CouleurFondToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal(Color.Navy.ToArgb, Information.CouleurFond)
            f.DessinCouleur.Color = Color.Olive
            Using Repondre("", DialogResult.Cancel)
                f.CouleurFondToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal(Color.Navy.ToArgb, Information.CouleurFond)
        Finally
            Information.CouleurFond = Avant
            ' The original colour is restored and the settings are written back, so the file on
            ' disk matches what the test found.
            Call New RKnotSerial().SerialSauve()
        End Try
    End Sub

End Class
