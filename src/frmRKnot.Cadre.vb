Imports FonctionDiversC
Partial Public Class frmRKnot

    ''' <summary>
    ''' Trace le cadre du noeud dans NouveauDessin, déjà effacé par l'appelant : les deux bords du
    ''' haut du cadre jusqu'en bas, le haut du cadre en rouge (2 px, repeint par Gomme), la ligne du
    ''' rang 0 (4 px, repeinte par GestionNumeroPin) et, avec Quadrillage à 1, une ligne fine par
    ''' colonne et par rang. ZTC.x1, y1, x2, y2 reçoivent la zone du cadre et des numéros de pins
    ''' en x, y, largeur, hauteur (copie du dessin, miniature, clics du dessin libre).
    ''' </summary>
    Public Sub TracageCadre()
        Dim Droite As Integer = Largeur + ZTC.Lead * InterColonne
        Dim Haut As Integer = CInt(HauteurMoinsDeuxTiers - DeuxBightMoinsUnTiers * InterRang)
        Dim Cadre As New Pen(Color.Red, EpaisseurCadre)
        Dim Grille As New Pen(Color.Gray, 1)
        Dim Rang0 As New Pen(Color.FromArgb(-404443), 4)
        Dim Cpt As Integer

        If Information.Quadrillage = 1 Then
            For Cpt = 1 To ZTC.Lead - 1
                NouveauDessin.DrawLine(Grille, Largeur + Cpt * InterColonne, Haut, Largeur + Cpt * InterColonne, HauteurMoinsDeuxTiers)
            Next
            For Cpt = 1 To ZTC.Bight * 2 - 1
                NouveauDessin.DrawLine(Grille, Largeur, CInt(HauteurMoinsDeuxTiers - Cpt * InterRang), Droite, CInt(HauteurMoinsDeuxTiers - Cpt * InterRang))
            Next
        End If
        NouveauDessin.DrawLine(Cadre, Largeur, Haut, Largeur, Hauteur)
        NouveauDessin.DrawLine(Cadre, Droite, Haut, Droite, Hauteur)
        NouveauDessin.DrawLine(Cadre, Largeur, Haut, Droite, Haut)
        NouveauDessin.DrawLine(Rang0, Largeur, HauteurMoinsDeuxTiers, Droite, HauteurMoinsDeuxTiers)
        Cadre.Dispose() : Grille.Dispose() : Rang0.Dispose()

        ' Les numéros de pins s'écrivent jusqu'à une quarantaine de pixels à droite du cadre et
        ' un peu au-dessus de son haut ; la zone reste dans MyBitMap.
        ZTC.x1 = 0
        ZTC.y1 = Math.Max(0, Haut - 14)
        ZTC.x2 = Math.Min(MyBitMap.Width, Droite + 48)
        ZTC.y2 = Math.Min(MyBitMap.Height, Hauteur + 2) - ZTC.y1
    End Sub

    ''' <summary>
    ''' Appelée par btnRKnot_Click après le tracé du petit noeud en noir sur blanc au zoom 1 : la zone
    ''' du cadre est copiée de MyBitMap, réduite à la taille de RKnotImage sans déformation et
    ''' affichée à la place des images d'exemple. Une zone invalide laisse l'image en place.
    ''' </summary>
    Public Sub Miniature()
        Try
            Dim Zone As Bitmap = MyBitMap.Clone(New Rectangle(ZTC.x1, ZTC.y1, ZTC.x2, ZTC.y2), MyBitMap.PixelFormat)
            Dim Echelle As Double = Math.Min(RKnotImage.Width / Zone.Width, RKnotImage.Height / Zone.Height)
            Dim Image As New Bitmap(RKnotImage.Width, RKnotImage.Height)
            Dim Dessin As Graphics = Graphics.FromImage(Image)
            Dessin.Clear(Color.White)
            Dessin.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            Dessin.DrawImage(Zone, CInt((Image.Width - Zone.Width * Echelle) / 2), CInt((Image.Height - Zone.Height * Echelle) / 2), _
                             CInt(Zone.Width * Echelle), CInt(Zone.Height * Echelle))
            Dessin.Dispose()
            RKnotImage.Image = Image
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enregistre le noeud calculé dans un fichier .Rkb que OuvrirToolStripMenuItem_Click relit :
    ''' "Lead Bight Type", puis le code pour les types 1 et 2 ou les 2 × Bight lignes de CodeHP1
    ''' ("-" pour 2) pour le type 3. Sans noeud calculé, rien n'est écrit.
    ''' </summary>
    Private Sub EnregistrerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnregistrerToolStripMenuItem.Click, EnregistrerToolStripButton.Click
        Dim NomAuto As String
        Dim LignesAuto() As String
        Dim Matrix As Integer

        ' Trames absentes tant que rien n'a été calculé ni remis à zéro : Matrix reste à 0.
        Try
            Matrix = IIf(ZTC.TypeKnot = 3, ZTC.TrameNiLR.Length, ZTC.TrameLR.Length)
        Catch ex As Exception
        End Try
        If FonctionC.controleavantdessinc(ZTC.Lead, ZTC.Bight, ZTC.TypeKnot, Matrix) = 1 Then
            Warning.SetError(lblWarning, MessageRessource.GetString("Message41"))
            Exit Sub
        End If

        RKnotSauvegarde.InitialDirectory = Information.RepertoireTravail.Trim
        RKnotSauvegarde.Filter = "RKnot Builder|*.Rkb"
        RKnotSauvegarde.FileName = ""
        If RKnotSauvegarde.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' SauvegardeAuto écrit SauvMatrice dans NomFichierSauv ; les deux sont rendus ensuite à la
        ' sauvegarde automatique.
        NomAuto = ZTR.NomFichierSauv : LignesAuto = ZTC.SauvMatrice
        ZTR.NomFichierSauv = RKnotSauvegarde.FileName
        If ZTC.TypeKnot = 3 Then
            ZTC.SauvMatrice = Split(Join(CodeHP1, vbCrLf).Replace("2", "-"), vbCrLf)
        Else
            ZTC.SauvMatrice = New String() {IIf(ZTC.TypeKnot = 0, "", ZTC.CodeHP1Chaine)}
        End If
        SauvegardeAuto()
        ZTR.NomFichierSauv = NomAuto : ZTC.SauvMatrice = LignesAuto
    End Sub

End Class
