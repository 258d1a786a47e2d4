' Manages the matrix tab of the knot form: stepping the drawing back one crossing, changing the
' zoom, and building, editing, copying, pasting and auto-saving a grid of rows and columns.
' btnNiRowNiCol_Click turns the text in txtCodeHP1 into the list view lstRowCol and into
' ZTC.SauvMatrice, creates one entry box per grid column and saves through SauvegardeAuto.
' btnRowCol_Click reads the grid back into CodeHP1 and txtCodeHP1 and redraws the knot. Copy and
' paste share ZTC.Copie, whose first entry is the starting row number. The row array and
' ZTR.NomFichierSauv are set up in btnNiRowNiCol_Click, so it has to run before pasting or saving.
Partial Public Class frmRKnot

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Runs only when matrix drawing is off and ZTC.NoeudIncomplet is 0. Not binds tighter than
        ' And here, so both conditions must hold.
        If Not ZTD.DessinMatrice And ZTC.NoeudIncomplet = 0 Then
            ' The stroke length is the configured crossing length scaled by the current zoom.
            LongTrait = Information.LongCroise
            LongTrait = LongTrait * ZTC.Zoom
            ZTC.PasAPasFini = 1
            '--- affichage dans txtHPDessin
            If ZTD.RetourArriere Then Me.txtHPDessin.Text = ZTD.RetourArriere.ToString
            ZTD.RetourArriere = IIf(ZTD.RetourArriere > 0, ZTD.RetourArriere - 1, 0)
            If ZTC.PostIt Then
                frmRKnotBuilderPostIt.txtTitre.Text = ZTC.NomRKnot & ControlChars.CrLf & ZTC.NomDesNoeuds(ZTC.TypeKnot) & ControlChars.CrLf & Me.lstResultat.Columns(2).Text
                ' Pins is read two entries per step. With RetourArriere at 2, the two lines show
                ' Pins(4) and Pins((2+1)*2+1) = Pins(7), and the note comes from Resultat(4 +
                ' ZTR.Indicateurlst).
                frmRKnotBuilderPostIt.txtInfoPin.Text = MessageRessource.GetString("Message46") & " : " & (ZTD.RetourArriere + 1).ToString + ControlChars.CrLf & MessageRessource.GetString("Message47") & " : " & (ZTC.Pins(ZTD.RetourArriere * 2).ToString) & ControlChars.CrLf
                frmRKnotBuilderPostIt.txtInfoPin.Text = frmRKnotBuilderPostIt.txtInfoPin.Text & MessageRessource.GetString("Message48") & " : " & (ZTC.Pins((ZTD.RetourArriere + 1) * 2 + 1).ToString) & ControlChars.CrLf
                frmRKnotBuilderPostIt.txtPostit.Text = ZTC.Resultat(ZTD.RetourArriere * 2 + ZTR.Indicateurlst)
            End If
            ' Works only while NumeroHP is not negative, and each click lowers it by one. The
            ' crossings at RetourArriere+2 and RetourArriere+1 are recomputed before the refreshed
            ' bitmap is shown.
            If NumeroHP >= 0 Then
                GestionNumeroPin(2, NumeroHP)
                NumeroHP -= 1
                CalculCroisement(ZTD.RetourArriere + 2, 0)
                CalculCroisement(ZTD.RetourArriere + 1, 1)
                Me.PictureBox.Image = MyBitMap
            End If
        Else
            ' Otherwise the error provider shows Message41 beside lblWarning and nothing is drawn.
            Warning.SetError(lblWarning, MessageRessource.GetString("Message41"))
        End If
    End Sub

    ''' <summary>
    ''' The four over/under buttons share this handler, and each button's Tag is passed to
    ''' RemplissageZone. Exceptions are swallowed, so a failed fill leaves the picture as it was.
    ''' </summary>
    Private Sub ToolStripOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripOver.Click, ToolStripUnder.Click, ToolStripOverSi.Click, ToolStripUnderSi.Click
        If Not ZTD.DessinMatrice Then Exit Sub
        Try
            RemplissageZone(sender.tag)
            Me.PictureBox.Image = MyBitMap
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtHPDessin_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHPDessin.DoubleClick, txtHPDessin.Click, ToolStripButton2.Click
        ' A click, a double click or ToolStripButton2 resets the counter and the box to 0.
        NumeroHP = 0
        txtHPDessin.Text = "0"
    End Sub

    Private Sub txtHPDessin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHPDessin.KeyDown
        ' Clears the "0" when a key is pressed, so the typed number replaces it.
        If txtHPDessin.Text = "0" Then txtHPDessin.Text = ""
    End Sub

    Private Sub txtHPDessin_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHPDessin.Validated
        ' Val reads the leading number, and text that is not a number gives 0.
        NumeroHP = Val(txtHPDessin.Text)
        ' Values below 2 become 0 and higher ones are lowered by one, then capped at ZTC.Bight*2.
        ' With Bight 3, typing 5 gives 4 and typing 9 gives 8, capped to 6. The box then shows the
        ' stored value, which is one less than the number typed.
        NumeroHP = IIf(NumeroHP < 2, 0, NumeroHP - 1)
        If NumeroHP > ZTC.Bight * 2 Then NumeroHP = ZTC.Bight * 2
        txtHPDessin.Text = NumeroHP.ToString
        RedessineLeNoeud(0)
    End Sub

    Private Sub Zoom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Zoom.MouseDown, ToolStripMenuItem10.MouseDown, ToolStripMenuItem9.MouseDown, ToolStripMenuItem8.MouseDown, ToolStripMenuItem7.MouseDown, ToolStripMenuItem6.MouseDown, ToolStripMenuItem5.MouseDown, ToolStripMenuItem4.MouseDown, ToolStripMenuItem3.MouseDown, ToolStripMenuItem2.MouseDown
        ' Tag 0 restores the base spacing of 24. Tag 1 adds one on a left click, subtracts one on
        ' any other button and never goes below 1. Any other tag is itself the new spacing.
        Select Case sender.tag
            Case 0
                InterColonne = 24
            Case 1
                If e.Button = MouseButtons.Left Then
                    InterColonne += 1
                Else
                    InterColonne -= 1
                End If
                If InterColonne < 1 Then InterColonne = 1
            Case Else
                InterColonne = sender.tag
        End Select
        ' Zoom is relative to the base of 24, e.g. a spacing of 36 gives 1.5. The row, bight and
        ' height values below all derive from the column spacing and must be recomputed together
        ' before the redraw.
        ZTC.Zoom = InterColonne / 24
        InterRang = InterColonne * Tangente30
        InterBight = 2 * InterColonne * Tangente30
        DeuxInterRangDiv3 = 2 * InterRang / 3
        HauteurMoinsDeuxTiers = Hauteur - DeuxInterRangDiv3
        RedessineLeNoeud(0)
    End Sub

    Private Sub btnNiRowNiCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNiRowNiCol.Click
        Dim lstItem As New ListViewItem
        Dim NumColonne As Integer = 1
        Dim i As Integer
        Dim Indice As Integer
        Dim ListeMatrice() As String
        Dim ListeMatriceRC As String = ""
        Dim NbCaractere As Integer
        Dim Rang As Integer = Information.RangSauvegarde
        '--- controle si vide 
        If ZTC.Lead * ZTC.Bight = 0 Then
            Beep()
            Exit Sub
        End If
        ' The grid has one saved string per row, ZTC.Bight*2 rows, indexed from 0.
        ReDim ZTC.SauvMatrice(ZTC.Bight * 2 - 1) '--- preparation pour la sauvegarde 
        Try
            ' The backup file uses the current rank, and the rank then advances modulo
            ' MaxSauvegarde so backups rotate. With MaxSauvegarde 5, rank 4 writes file 4 and the
            ' next build uses 0.
            ZTR.NomFichierSauv = Information.RepertoireTravail.Trim & MessageRessource.GetString("Message50") & Rang.ToString & ".Rkb"
            Rang = ((Rang + 1) Mod Information.MaxSauvegarde)
            Information.RangSauvegarde = Rang
            Licence.SerialSauve()
            tabRKnot.SelectTab(4) '--- onglet affiché avant de bâtir la grille, sinon Mono donne une largeur nulle et cache l'en-tête
            InitlstRowCol()
            NbCaractere = Information.LargeurlstRowCol
            ' Adds Lead-1 columns. When a column is 30 pixels wide or less, the headings wrap 1…9,
            ' 0, 1… so each fits one digit, while wider columns count up without wrapping.
            For i = 1 To ZTC.Lead - 1
                lstRowCol.Columns.Add(NumColonne.ToString.Trim, NbCaractere + 8, HorizontalAlignment.Center) 'en pixel
                If NbCaractere > 30 Then
                    NumColonne += 1
                Else
                    NumColonne = (NumColonne + 1) Mod 10
                End If
            Next i
            '--- Transfert de la matrice dans le tableau dynamique 
            ValiditeMatrice(txtCodeHP1.Text, ListeMatriceRC)
            txtCodeHP1.Text = ListeMatriceRC
            ListeMatrice = Split(txtCodeHP1.Text, vbCrLf)
            ' The grid is filled from the text only when there are at least Bight*2 lines.
            ' Otherwise it is built empty and nothing is saved.
            If ListeMatrice.Length >= ZTC.Bight * 2 Then
                For i = 0 To ZTC.Bight * 2 - 1
                    lstItem = lstRowCol.Items.Add(Microsoft.VisualBasic.Right("     " & i.ToString.Trim, 6)) 'en pixel
                    For Col As Integer = 1 To ZTC.Lead - 1
                        ' A cell may hold a value only where row plus column is even. At row 0,
                        ' column 1 is odd, so any character found there is dropped and lblRowCol
                        ' is shown, while column 2 is kept.
                        Indice = (i + Col) Mod 2
                        ListeMatriceRC = Mid$(ListeMatrice(i), Col, 1).Trim
                        If ListeMatriceRC <> "" And Indice Then
                            ListeMatriceRC = ""
                            lblRowCol.Visible = True
                        End If
                        ' ForeColor belongs to the whole row item, so the parity of the last
                        ' column, Lead-1, decides the colour the row finally gets.
                        If Indice Then
                            lstItem.ForeColor = Color.AliceBlue
                        Else
                            lstItem.ForeColor = Color.Brown
                        End If
                        lstItem.SubItems.Add(ListeMatriceRC)
                        ' Empty cells are stored as " - ", which keeps the saved row
                        ' space-separated. The Trim after the loop removes the outer spaces.
                        If ListeMatriceRC = "" Then ListeMatriceRC = " - "
                        ZTC.SauvMatrice(i) += ListeMatriceRC
                    Next Col
                    ZTC.SauvMatrice(i) = ZTC.SauvMatrice(i).Trim()
                Next i
                SauvegardeAuto()
            Else
                For i = 0 To ZTC.Bight * 2 - 1
                    lstItem = lstRowCol.Items.Add(Microsoft.VisualBasic.Right("     " & i.ToString.Trim, 6)) 'en pixel
                    For Col As Integer = 1 To ZTC.Lead - 1
                        Indice = (i + Col) Mod 2
                        If Indice Then
                            lstItem.ForeColor = Color.AliceBlue
                        Else
                            lstItem.ForeColor = Color.Brown
                        End If
                        lstItem.SubItems.Add("")
                    Next Col
                Next i
            End If
            '--- Creation des controles txt
            lstRowCol.Columns(0).Width = Cont3.Panel1.Width
            Dim Xcb As Integer = 1
            ' One entry box is created per grid column. Each is placed NbCaractere+8 pixels after
            ' the last, the same width as a list column, so the boxes line up under the columns.
            For i = 0 To ZTC.Lead - 2
                Creer_txt(i, Xcb, 2, NbCaractere)
                Xcb = Xcb + NbCaractere + 8
            Next i
            Cont2.Panel2.Controls(1).Select()
            txtRang.Text = "0" '--- si = 0 colonne sinon rang
        Catch ex As System.Exception
            GestionErreur(ex)
        End Try
    End Sub

    Private Sub btnRowCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRowCol.Click
        Dim Indice As Integer
        Dim ZtCol As Integer
        Dim ZtRowCol As Integer

        txtCodeHP1.Text = ""
        ReDim CodeHP1(lstRowCol.Items.Count - 1)
        For ZtRowCol = 0 To lstRowCol.Items.Count - 1
            For ZtCol = 1 To ZTC.Lead - 1
                Indice = (ZtRowCol + ZtCol) Mod 2
                ' An empty cell with odd parity is a legitimate gap and becomes " 2 ". An empty
                ' cell with even parity is reported with its row and column, focus moves to a box
                ' and the method stops, leaving txtCodeHP1 holding only the rows read so far.
                If lstRowCol.Items(ZtRowCol).SubItems(ZtCol).Text = "" And Indice = 1 Then
                    CodeHP1(ZtRowCol) += " 2 "
                ElseIf lstRowCol.Items(ZtRowCol).SubItems(ZtCol).Text = "" And Indice = 0 Then
                    MessageBox.Show(MessageRessource.GetString("Message24") & MessageRessource.GetString("Message25") & ZtRowCol.ToString & MessageRessource.GetString("Message26") & ZtCol.ToString, "Erreur")
                    If Cont2.Panel2.Controls(0).Tag Then
                        Cont2.Panel2.Controls(0).Select()
                    Else
                        Cont2.Panel2.Controls(1).Select()
                    End If
                    Exit Sub
                Else
                    ' A filled cell keeps its character, and spaces in it become " 2 ".
                    CodeHP1(ZtRowCol) += (lstRowCol.Items(ZtRowCol).SubItems(ZtCol).Text.Replace(" ", " 2 "))
                End If
            Next
            CodeHP1(ZtRowCol) = CodeHP1(ZtRowCol).Trim
            ' In the text version the " 2 " placeholders are shown as dashes.
            txtCodeHP1.Text += CodeHP1(ZtRowCol).Replace("2", "-") & ControlChars.CrLf
        Next
        tabRKnot.SelectTab(0)
        ' Switches to the first tab and redraws the knot from the rebuilt code.
        Call btnRKnot_Click(sender, e) '--- Affichage
    End Sub

    Private Sub CopierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierToolStripMenuItem.Click
        CopierMatrice()
    End Sub

    Private Sub CollerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollerToolStripMenuItem.Click
        CollerMatrice()
    End Sub

    Private Sub CopierMatrice()
        Dim Valeur As Integer
        Dim Point As Integer
        Dim strPoint As String
        Dim i As Integer
        Dim objItem As ListView.SelectedListViewItemCollection
        Dim ZT1 As Integer

        ' Copying works only on the grid tab.
        If tabRKnot.SelectedTab.Name <> "TabPage5" Then Exit Sub
        ZT1 = lstRowCol.SelectedIndices.Count
        ' ZTC.Copie gets one slot per selected row plus one. Slot 0 holds the first row number,
        ' and each following slot holds one row with empty cells as "-". Selecting rows 3, 4 and 5
        ' gives {"3", row3, row4, row5}.
        ReDim ZTC.Copie(ZT1)
        If ZT1 <> 0 Then
            objItem = lstRowCol.SelectedItems
            ZTC.Copie(0) = objItem.Item(0).SubItems(0).Text.Trim
            Valeur = ZTC.Copie(0)
            For Point = 0 To ZT1 - 1
                ' The selected rows must be consecutive. On the first gap a message is shown and
                ' Copie is cut back to the rows already copied.
                If objItem(Point).SubItems(0).Text = Valeur Then
                    For i = 1 To ZTC.Lead - 1
                        strPoint = IIf(objItem.Item(Point).SubItems(i).Text = "", "-", objItem(Point).SubItems(i).Text)
                        ZTC.Copie(Point + 1) += strPoint.Trim
                    Next
                    Valeur += 1
                Else
                    MessageBox.Show(MessageRessource.GetString("Message21"), MessageRessource.GetString("Message20"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    ReDim Preserve ZTC.Copie(Point)
                    Exit Sub
                End If
            Next
            objItem = Nothing
        End If
    End Sub

    Private Sub CollerMatrice()
        Dim Debut As Integer
        Dim Fin As Integer
        Dim ZtCol As Integer
        Dim Caractere As String
        Dim ZtRowCol As Integer
        Dim Indicateur As Integer

        Try
            ' Or evaluates every operand, so a Copie that was never created throws here, and the
            ' Catch turns that into a silent exit.
            If tabRKnot.SelectedTab.Name <> "TabPage5" Or lstRowCol.SelectedItems.Count = 0 Or ZTC.Copie.Length = 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        Indicateur = lstRowCol.SelectedItems(0).SubItems(0).Text
        ' The target row must have the same parity as the first copied row, because a row's parity
        ' decides which of its cells may hold values.
        If Indicateur Mod 2 <> ZTC.Copie(0) Mod 2 Then
            MessageBox.Show(MessageRessource.GetString("Message22"), MessageRessource.GetString("Message20"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        Debut = lstRowCol.SelectedItems(0).SubItems(0).Text.Trim
        ' The last target row is Debut plus the number of copied rows minus one, capped at the
        ' grid's last row. Pasting three rows at row 6 fills rows 6 to 8.
        Fin = Debut + (ZTC.Copie.Length - 1) - 1
        ZtCol = 0
        If Fin > ZTC.Bight * 2 - 1 Then Fin = ZTC.Bight * 2 - 1
        For ZtRowCol = Debut To Fin
            ZtCol += 1
            ZTC.SauvMatrice(ZtRowCol) = ""
            For Indicateur = 1 To ZTC.Lead - 1
                ' Each copied character goes into one column, with "-" turned back into an empty
                ' cell. The saved row string is rebuilt the same way as when the grid is built.
                Caractere = Mid(ZTC.Copie(ZtCol), Indicateur, 1)
                If Caractere = "-" Then Caractere = ""
                lstRowCol.Items(ZtRowCol).SubItems(Indicateur).Text = Caractere
                If Caractere = "" Then Caractere = " - "
                ZTC.SauvMatrice(ZtRowCol) += Caractere
            Next
            ZTC.SauvMatrice(ZtRowCol) = ZTC.SauvMatrice(ZtRowCol).Trim
        Next
        SauvegardeAuto()
    End Sub

    Private Sub Creer_txt(ByVal Numcase As Integer, ByVal xcb As Integer, ByVal ycb As Integer, ByVal Larg As Integer)
        Dim objControl As New TextBox()
        With objControl
            .Name = Numcase.ToString
            .Size = New Size(Larg, 20)
            .Location = New Point(xcb, ycb)
            ' Odd-numbered boxes are yellow with Tag 1 and even-numbered boxes are red with Tag 0.
            ' MaJtxtRowCol recolours them for each row, and the click handlers use the Tag to
            ' decide where focus may go.
            If Numcase Mod 2 Then
                .BackColor = Color.LemonChiffon 'jaune
                .Tag = 1
            Else
                .BackColor = Color.IndianRed 'rouge
                .Tag = 0
            End If
            .MaxLength = 1 '---- Permet de saisir qu'un seul caractère
            .Multiline = True
            ' Each box gets its own Font, which InitlstRowCol disposes along with the box.
            .Font = New System.Drawing.Font(Information.FontLstResultat, Information.Taille1, CType(Information.Style1, System.Drawing.FontStyle))
            .ForeColor = Color.Red
            .TextAlign = HorizontalAlignment.Center
            .TabStop = False
            Cont2.Panel2.Controls.Add(objControl)
            AddHandler .MouseClick, AddressOf txt_MouseClick
            AddHandler .KeyDown, AddressOf txt_KeyDown
            AddHandler .KeyPress, AddressOf txt_KeyPress
        End With
    End Sub

    Private Sub InitlstRowCol()
        Dim i As Integer

        lblRowCol.Visible = False
        ' Old entry boxes are removed, and freed with their fonts, before new ones are made for
        ' the new column count.
        For Each Zone As Control In Cont2.Panel2.Controls.Cast(Of Control).ToArray()
            Zone.Dispose() : Zone.Font.Dispose()
        Next
        Cont2.Panel2.Controls.Clear()
        lstRowCol.Items.Clear()
        With lstRowCol
            ' Columns are removed from the end back to index 1, so column 0, which holds the row
            ' numbers, stays.
            For i = .Columns.Count - 1 To 1 Step -1
                .Columns.RemoveAt(i)
            Next
        End With
    End Sub

#Region "Evènements liste lstRowCol"
    Private Sub lstRowCol_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRowCol.DoubleClick
        ' Loads the double-clicked row into the entry boxes. Focus then goes to whichever of the
        ' first two boxes has Tag 1, meaning it can take a value.
        MaJtxtRowCol(lstRowCol.SelectedIndices(0))
        If Cont2.Panel2.Controls(0).Tag Then
            Cont2.Panel2.Controls(0).Select()
        Else
            Cont2.Panel2.Controls(1).Select()
        End If
    End Sub

    Private Sub lstRowCol_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstRowCol.KeyUp
        ' Ctrl+C and Ctrl+V on the list run the same copy and paste as the menu.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.C ' Copier
                    CopierMatrice()
                Case Keys.V ' coller
                    CollerMatrice()
            End Select
        End If
    End Sub
#End Region

    Private Sub MaJtxtRowCol(ByVal Index As Integer)
        Dim Zt1 As Integer
        Dim Indice As Integer

        ' Indice flips the colouring with the row's parity, so Tag 1 marks exactly the boxes whose
        ' cell has an even row plus column. For row 0 that is box 1, which is column 2, and for
        ' row 1 it is box 0, which is column 1.
        Indice = IIf(Index Mod 2, 0, 1)
        Try
            txtRang.Text = lstRowCol.Items(Index).SubItems(0).Text
            For Zt1 = 0 To ZTC.Lead - 2
                'Je n' ai pas trouver d’autre methode !!! sous VB.
                Cont2.Panel2.Controls(Zt1).BackColor = IIf((Zt1 + Indice) Mod 2 = 0, Color.LemonChiffon, Color.IndianRed)
                Cont2.Panel2.Controls(Zt1).Tag = IIf((Zt1 + Indice) Mod 2 = 0, 1, 0)
                Cont2.Panel2.Controls(Zt1).Text = lstRowCol.Items(Index).SubItems(Zt1 + 1).Text
            Next
            ' Saves ZTC.SauvMatrice as it stands, since loading the boxes does not change it.
            SauvegardeAuto()
        Catch ex As System.Exception
            GestionErreur(ex)
        End Try
    End Sub

    Private Sub SauvegardeAuto()
        Dim Ligne As Integer
        Dim StringSauvegarde As String
        Dim NumeroInscription As Integer

        ' The file starts with a header line "Lead Bight TypeKnot", followed by one line per row
        ' with no line break after the last row.
        StringSauvegarde = ZTC.Lead.ToString & " " & ZTC.Bight.ToString & " " & ZTC.TypeKnot.ToString & ControlChars.CrLf
        For Ligne = 0 To ZTC.SauvMatrice.Length - 2
            StringSauvegarde += ZTC.SauvMatrice(Ligne) & ControlChars.CrLf
        Next
        ' A For loop leaves its counter one past the limit, so Ligne is now the last index, or 0
        ' when there is only one row.
        StringSauvegarde += ZTC.SauvMatrice(Ligne)
        Try 'supprime l'ancien fichier
            ' Deleting a file that does not exist throws, and that error is ignored.
            Kill(ZTR.NomFichierSauv)
        Catch ex As System.Exception
        End Try
        'inscription de la matrice
        Try
            NumeroInscription = FreeFile()
            FileOpen(NumeroInscription, ZTR.NomFichierSauv, OpenMode.Binary, OpenAccess.Write, OpenShare.LockWrite)
            FilePut(NumeroInscription, StringSauvegarde)
            FileClose(NumeroInscription)
        Catch ex As System.Exception
            FileClose(NumeroInscription)
            GestionErreur(ex)
            ' On a write failure the working folder falls back to the application folder, and the
            ' same file name is kept there for the next saves.
            Information.RepertoireTravail = My.Application.Info.DirectoryPath
            ' Keeps only the part after the last backslash. A name such as "D:\Work\Sauv3.Rkb"
            ' becomes the application folder followed by "\Sauv3.Rkb".
            ZTR.NomFichierSauv = Information.RepertoireTravail.Trim & "\" & Mid(ZTR.NomFichierSauv, InStrRev(ZTR.NomFichierSauv, "\") + 1)
            Licence.SerialSauve()
        End Try
    End Sub

#Region "Methode generale sur les controles dynamique txt"

    Private Sub txt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Indicateur As Integer
        Dim ZT1 As Integer

        Indicateur = Cont2.Panel2.Controls.IndexOf(sender)
        ' Clicking a Tag 0 box moves focus to the next box, and Mod wraps from the last box back
        ' to the first. With five boxes, a click on box 4 selects box 0.
        If sender.tag = 0 Then
            ZT1 = (Indicateur + 1) Mod Cont2.Panel2.Controls.Count
            Cont2.Panel2.Controls(ZT1).Select()
        End If
    End Sub
#End Region

End Class
