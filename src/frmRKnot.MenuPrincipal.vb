' Handles keyboard entry in a grid of one-character boxes inside Cont2.Panel2, and the form's main
' menu. The 0 and 1 keys and the arrow keys move focus past boxes whose Tag is 0. Enter writes the
' current row into ZTC.SauvMatrice and lstRowCol, then moves to the next row. The menu handlers
' copy text or part of the drawing to the clipboard, switch tabs, and keep font choices in
' Information through Licence.SerialSauve. Opening an .Rkb file parses its header, fills ZTC and
' the form's fields, then rebuilds the knot through radRKnot1_Click and btnRKnot_Click.
Partial Public Class frmRKnot


#Region "Gestion Titulaire"

#End Region

#Region "TextBox"

    ''' <summary>
    ''' The sender's index in Cont2.Panel2.Controls serves as its position, so the order of that
    ''' collection is the order of the columns.
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        Dim index As Integer = Cont2.Panel2.Controls.IndexOf(CType(sender, Control))
        Dim k As Integer
        Dim Champ As String = ""
        Dim NumeroRang As Integer
        Dim i As Integer

        Select Case e.KeyChar

            Case "0"c, "1"c

                lblRowCol.Visible = False
                ' The box is emptied before the key goes on to the control, so the typed digit
                ' replaces the old value instead of being appended to it.
                Cont2.Panel2.Controls.Item(index).Text = ""
                'passage au champs  suivant
                index = (index + 1) Mod Cont2.Panel2.Controls.Count

                ' tant que l'on tombe sur un champs vide(Tag= 0), 
                While (Cont2.Panel2.Controls.Item(index).Tag = 0)
                    ' Example: with 8 boxes, moving on from box 7 wraps to box 0, and each box
                    ' with Tag 0 is stepped over.
                    index = (index + 1) Mod (Cont2.Panel2.Controls.Count)
                End While
                'selectionne le champs
                Cont2.Panel2.Controls.Item(index).Select()

            Case ControlChars.Cr

                e.Handled = True '--- sinon Mono tape le retour dans la case
                ' The row number is read from txtRang by implicit conversion. Rows run from 0 to 2
                ' × ZTC.Bight − 1.
                NumeroRang = txtRang.Text
                ZTC.SauvMatrice(NumeroRang) = ""
                ' Reads the first ZTC.Lead − 1 boxes. Each value goes into column i + 1 of the
                ' row's list item, and column 0 is left alone. The value is also appended to the
                ' saved string, where an empty box becomes " - ". Example: boxes "1", "" and "0"
                ' give "1 - 0".
                For i = 0 To ZTC.Lead - 2
                    ' k is the parity of the row plus the column, and it decides below which boxes
                    ' can be edited.
                    k = (NumeroRang + i) Mod 2
                    Champ = Cont2.Panel2.Controls.Item(i).Text
                    lstRowCol.Items(NumeroRang).SubItems(i + 1).Text = Champ
                    If Champ = "" Then Champ = " - "
                    ZTC.SauvMatrice(NumeroRang) = ZTC.SauvMatrice(NumeroRang) & Champ

                    Cont2.Panel2.Controls.Item(i).Text = ""
                    ' couleur
                    Cont2.Panel2.Controls.Item(i).BackColor = IIf(k, Color.IndianRed, Color.LemonChiffon)
                    ' Odd parity paints the box IndianRed with Tag 0, so the focus loops skip it.
                    ' Even parity paints it LemonChiffon with Tag 1. Example: for row 2, box 0
                    ' gets k = 0 and can be edited, while box 1 gets k = 1 and is skipped.
                    Cont2.Panel2.Controls.Item(i).Tag = IIf(k, 0, 1)
                Next

                ' Trim removes the spaces of a leading or trailing " - ". For example, boxes "1"
                ' and "" build "1 - ", which is stored as "1 -".
                ZTC.SauvMatrice(NumeroRang) = ZTC.SauvMatrice(NumeroRang).Trim
                'passage a la ligne ou la colonne suivante
                NumeroRang = (NumeroRang + 1) Mod (ZTC.Bight * 2)
                ' The row counter wraps: with Bight = 3, pressing Enter on row 5 moves to row 0.
                txtRang.Text = NumeroRang
                MaJtxtRowCol(NumeroRang)

                ' selection du premier champs modifiable
                If Cont2.Panel2.Controls.Item(0).Tag Then
                    Cont2.Panel2.Controls.Item(0).Select()
                Else
                    ' Box 1 is selected without checking its Tag.
                    Cont2.Panel2.Controls.Item(1).Select()
                End If

            Case Else
                ' Any other character is overwritten in the event arguments, so it is not typed
                ' into the box as it was.
                e.KeyChar = ""
        End Select

    End Sub

    ''' <summary>
    ''' Moves focus between grid boxes with the Left and Right arrows. It wraps at both ends and
    ''' steps over boxes whose Tag is 0. Up and every other key return before the Select call,
    ''' leaving focus where it is.
    ''' </summary>
    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

        Dim index As Integer = Cont2.Panel2.Controls.IndexOf(CType(sender, Control))

        Select Case e.KeyData

            Case Keys.Left
                index -= 1
                ' Example: Left from box 0 of 8 boxes wraps to box 7.
                index = IIf(index = -1, Cont2.Panel2.Controls.Count - 1, index)
                While (Cont2.Panel2.Controls.Item(index).Tag = 0)
                    index -= 1
                    index = IIf(index = -1, Cont2.Panel2.Controls.Count - 1, index)
                End While

            Case Keys.Right
                index = (index + 1) Mod Cont2.Panel2.Controls.Count
                While (Cont2.Panel2.Controls.Item(index).Tag = 0)
                    index = (index + 1) Mod (Cont2.Panel2.Controls.Count)
                End While

            Case Keys.Up
                Exit Sub

            Case Else
                Exit Sub
        End Select

        Cont2.Panel2.Controls.Item(index).Select()

    End Sub

    ''' <summary>
    ''' Clicking the row number moves focus to the first grid box, or to box 1 when box 0 has Tag 0,
    ''' the same rule used after Enter.
    ''' </summary>
    Private Sub txtRang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRang.Click
        If Cont2.Panel2.Controls.Item(0).Tag Then
            Cont2.Panel2.Controls.Item(0).Select()
        Else
            Cont2.Panel2.Controls.Item(1).Select()
        End If
    End Sub

#End Region

#Region "MenuPrincipal"

#Region "Menu Principal"

 
    ''' <summary>
    ''' Shows the configuration dialog modally, then applies its full-screen setting: a nonzero
    ''' Information.PleinEcran maximizes the form, and zero returns it to normal size.
    ''' </summary>
    Private Sub ConfigurationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurationToolStripMenuItem.Click, ToolStripConf.Click

        Dim ParamConfig As New frmRKnotConfiguration
        ParamConfig.ShowDialog()

        If Information.PleinEcran <> 0 Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If

    End Sub

    Private Sub CopierDessinItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierDessinItem.Click

        Dim b As Bitmap
        Try
            ' Rectangle takes x, y, width and height, so ZTC.x2 and ZTC.y2 give the width and
            ' height of the area cut from MyBitMap.
            Dim rect As Rectangle = New Rectangle(ZTC.x1, ZTC.y1, ZTC.x2, ZTC.y2)
            b = MyBitMap.Clone(rect, System.Drawing.Imaging.PixelFormat.DontCare)
            ' Any exception is swallowed, so a failed copy shows nothing to the user and the
            ' clipboard stays as it was.
            Clipboard.SetDataObject(b)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub CopierToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierToolStripMenuItem1.Click, CopierToolStripButton.Click

        ' What gets copied depends on the open tab, and other tabs copy nothing. The True argument
        ' keeps the data on the clipboard after the application exits.
        Select Case tabRKnot.SelectedIndex
            Case 1 'résultats
                ' Line feeds in the selection become CR LF, so pasted text keeps its line breaks.
                Clipboard.SetDataObject(txtResultat.SelectedText.Replace(Chr(10), vbCrLf), True)
            Case 2 'résultats
                ' Only the first selected list item is copied, as its columns 1 and 2 joined by
                ' three spaces. Nothing happens when no item is selected.
                If lstResultat.SelectedItems.Count Then _
                    Clipboard.SetDataObject(lstResultat.SelectedItems(0).SubItems(1).Text & "   " & lstResultat.SelectedItems(0).SubItems(2).Text, True)
            Case 3 'edition
                Clipboard.SetDataObject(txtEdition.SelectedText.Replace(Chr(10), vbCrLf), True)
        End Select

    End Sub

    Private Sub DemandeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DemandeToolStripMenuItem.Click
        frmRKnotBuilderLicence.Tag = sender.tag
        ' The licence form is shown modelessly, so this handler goes straight on to reset
        ' ZTR.DebutThread and start Timer3.
        frmRKnotBuilderLicence.Show()
        ZTR.DebutThread = 0
        Timer3.Enabled = True
    End Sub

    Private Sub DonnéesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonnéesToolStripMenuItem.Click
        ' Translate As Resultats
        tabRKnot.SelectTab(1)
        ' The data and edition menu items are toggled, so only the item leading to the other tab
        ' is enabled.
        EditionToolStripMenuItem1.Enabled = True
        DonnéesToolStripMenuItem.Enabled = False
    End Sub

    Private Sub EditionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditionToolStripMenuItem.Click, EditionToolStripMenuItem1.Click
        tabRKnot.SelectTab(3)
        EditionToolStripMenuItem1.Enabled = False
        DonnéesToolStripMenuItem.Enabled = True
    End Sub


    ''' <summary>
    ''' Switches the selected text of txtEdition between red and black, from the menu or on a
    ''' double-click, then collapses the selection. A selection that mixes colours does not report
    ''' red, so it turns red.
    ''' </summary>
    Private Sub FaitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaitToolStripMenuItem.Click, txtEdition.DoubleClick
        If txtEdition.SelectionColor = Color.Red Then
            txtEdition.SelectionColor = Color.Black
        Else
            txtEdition.SelectionColor = Color.Red
        End If
        txtEdition.SelectionLength = 0
    End Sub

    Private Sub OuvrirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OuvrirToolStripButton.Click, OuvrirToolStripMenuItem.Click

        Dim NumFile As Integer
        Dim Erreur As Integer
        Dim TagAppelant As Integer
        Dim infos() As String

        Dim Contenu As System.IO.FileInfo
        Dim Fichier As String

        Dim TexteDuFichier() As String

        Dim LeadFichier As Integer
        Dim BightFichier As Integer
        Dim TypeFichier As Integer


        RKnotOuvrir.InitialDirectory = Information.RepertoireTravail.Trim
        RKnotOuvrir.Filter = "RKnot Builder|*.Rkb"
        RKnotOuvrir.FileName = ""

        If RKnotOuvrir.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Contenu = New System.IO.FileInfo(RKnotOuvrir.FileName)

            ' initialisation du buffer
            Fichier = New String(Chr(0), CInt(Contenu.Length))
            Try
                ' lecture du fichier

                NumFile = FreeFile()
                ' LockWrite lets other programs read the file but not write to it while it is
                ' open.
                FileOpen(NumFile, RKnotOuvrir.FileName, OpenMode.Binary, OpenAccess.Read, OpenShare.LockWrite)
                ' FileGet into a string reads as many characters as the string already holds, so
                ' the buffer sized to the file length receives the whole file in one call.
                FileGet(NumFile, Fichier)
                FileClose(NumFile)

            Catch ex As Exception
                ' The file number is closed here as well, so a failed read does not leave it open.
                ' The handler then ends without changing the form.
                FileClose(NumFile)
                MsgBox(ex.Message & " " & RKnotOuvrir.FileName, MsgBoxStyle.Critical, "Stop")
                Exit Sub
            End Try
            TexteDuFichier = Split(Fichier, vbCrLf)
            ' The separators -, ;, :, / and tab become spaces, then runs of four, three and two
            ' spaces are shortened. Example: "12;5 - 3" becomes "12 5   3" and then "12 5 3",
            ' which gives three fields.
            TexteDuFichier(0) = TexteDuFichier(0).Replace("-", " ")
            TexteDuFichier(0) = TexteDuFichier(0).Replace(";", " ")
            TexteDuFichier(0) = TexteDuFichier(0).Replace(":", " ")
            TexteDuFichier(0) = TexteDuFichier(0).Replace("/", " ")
            TexteDuFichier(0) = TexteDuFichier(0).Replace(Chr(9), " ")
            TexteDuFichier(0) = TexteDuFichier(0).Replace("    ", " ")
            TexteDuFichier(0) = TexteDuFichier(0).Replace("   ", " ")
            TexteDuFichier(0) = TexteDuFichier(0).Replace("  ", " ")
            infos = Split(TexteDuFichier(0), " ")
            ' Exactly three fields are required. Val turns a non-numeric field into 0, so a zero
            ' or non-numeric Lead or Bight rejects the file. Example: the header "7 4 3" gives
            ' Lead 7, Bight 4 and type 3.
            If infos.Length = 3 Then
                LeadFichier = Val(infos(0))
                BightFichier = Val(infos(1))
                TypeFichier = Val(infos(2))

                If (LeadFichier = 0 Or BightFichier = 0) Then Erreur = 1
            Else
                Erreur = 1
            End If

            If Erreur = 0 Then

                ' The caller's Tag is kept in TagAppelant while Tag holds the knot type, and it is
                ' restored once the type is read, whether the file is accepted or not.
                TagAppelant = sender.Tag
                sender.Tag = TypeFichier

                Select Case TypeFichier

                    Case 0 'TYPE_RKNOT1
                        radRKnot1.Checked = True
                        ' Every accepted type checks its radio button and then runs
                        ' radRKnot1_Click, with sender carrying the file type in its Tag.
                        radRKnot1_Click(sender, e)

                    Case 1 'TYPE_RKNOT2
                        radRKnot2.Checked = True
                        radRKnot1_Click(sender, e)
                        txtCodeHP1.Text = TexteDuFichier(1)

                    Case 2 ' TYPE_RKNOT3
                        radRKnot3.Checked = True
                        radRKnot1_Click(sender, e)
                        txtCodeHP1.Text = TexteDuFichier(1)

                    Case 3 ' TYPE_RKNOT4
                        radRKnot4.Checked = True
                        radRKnot1_Click(sender, e)
                        ReDim CodeHP1(BightFichier * 2 - 1)
                        ReDim ZTC.ColumnRang(LeadFichier - 1, BightFichier * 2 - 1)
                        Try
                            For i As Integer = 1 To CodeHP1.Length
                                ' Each pattern line is stored with "-" written as "2", and
                                ' displayed with "2" turned back into "-".
                                CodeHP1(i - 1) = TexteDuFichier(i).Replace("-", "2")
                                txtCodeHP1.Text &= TexteDuFichier(i).Replace("2", "-") & vbCrLf
                            Next

                            ' Every line after the header is split on single spaces and the token
                            ' at position 0 is skipped. Tokens from position 1 fill index j of
                            ' grid row i − 1: "-" as 0, "1" as 2 and "0" as 1. Any other token
                            ' leaves its cell unchanged.
                            For i As Integer = 1 To TexteDuFichier.Length - 1
                                infos = Split(TexteDuFichier(i), " ")
                                For j As Integer = 1 To infos.Length - 1
                                    Select Case infos(j)
                                        Case "-"
                                            ZTC.ColumnRang(j, i - 1) = 0
                                        Case "1"
                                            ZTC.ColumnRang(j, i - 1) = 2
                                        Case "0"
                                            ZTC.ColumnRang(j, i - 1) = 1
                                    End Select
                                Next
                            Next
                            ' Missing lines or a line too wide throw, and the file is then
                            ' rejected like a bad header.
                            ZTC.Lead = LeadFichier : ZTC.Bight = BightFichier : CalculTableDesC() : CalculRow()
                            CalculTrame()
                            RedessineLeNoeud(1)
                        Catch ex As Exception
                            Erreur = 1
                        End Try
                    Case Else
                        Erreur = 1
                End Select
                sender.Tag = TagAppelant
                If Erreur = 0 Then
                    ' Lead, Bight and the type are copied into the form and ZTC.TypeKnot only when
                    ' the file was accepted.
                    txtLead.Text = LeadFichier
                    txtBight.Text = BightFichier
                    ZTC.TypeKnot = TypeFichier

                    ' On tab 4, a type 3 file also runs btnNiRowNiCol_Click. On tab 5, the drawing
                    ' state is reset and the tab caption shows the knot name and the name of its
                    ' type.
                    If tabRKnot.SelectedIndex = 4 And ZTC.TypeKnot = 3 Then
                        btnNiRowNiCol_Click(sender, e)
                    End If
                    If tabRKnot.SelectedIndex = 5 Then
                        ZTC.NoeudIncomplet = 0
                        ZTD.DessinMatrice = False
                        If tabRKnot.SelectedIndex = 5 Then
                            tabDessin.Text = OutilsDessin.Text & " : " & ZTC.NomRKnot & " - " & ZTC.NomDesNoeuds(ZTC.TypeKnot)
                            OutilsDessin.Visible = True
                        Else
                            tabDessin.Text = ZTR.NomTabDessin
                            OutilsDessin.Visible = False
                        End If
                        NumeroHP = 0
                    End If
                    ' btnRKnot_Click runs for every accepted file, and the handler then exits so
                    ' the error message below is not shown.
                    btnRKnot_Click(sender, e)
                    Exit Sub
                End If
            End If
            ' This point is reached only for a rejected header, pattern or an unknown type.
            txtCodeHP1.Text = ""
            MsgBox(MessageRessource.GetString("Message51"), MsgBoxStyle.Critical, MessageRessource.GetString("Message45"))
        End If
    End Sub

    ''' <summary>
    ''' Opens a font dialog for the control on the current tab, starting from the saved font. Tab 1
    ''' uses Taille3/Style3 for txtResultat, tab 2 uses Taille1/Style1 for lstResultat, and tab 3
    ''' uses Taille2/Style2 for txtEdition. On other tabs the dialog starts from its default font,
    ''' and OK only saves the settings.
    ''' </summary>
    Private Sub PoliceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PoliceToolStripMenuItem.Click

        Dim DialoguePolice As New System.Windows.Forms.FontDialog
        Select Case tabRKnot.SelectedIndex

            Case 1 ' Resultats

                DialoguePolice.Font = New Font(Information.FonttxtResultat.Trim, Information.Taille3, CType(Information.Style3, System.Drawing.FontStyle))

            Case 2 ' RKnot Graphics

                DialoguePolice.Font = New Font(Information.FontLstResultat.Trim, Information.Taille1, CType(Information.Style1, System.Drawing.FontStyle))

            Case 3 ' Edition 
                DialoguePolice.Font = New Font(Information.FonttxtEdition.Trim, Information.Taille2, CType(Information.Style2, System.Drawing.FontStyle))
        End Select

        Try

            ' On OK the chosen font is applied and its name, size and style are stored in
            ' Information. Licence.SerialSauve and GestionThread.Verif(1, Information.Ctrl) then
            ' run, followed by a final SerialSauve.
            If DialoguePolice.ShowDialog = Windows.Forms.DialogResult.OK Then
                Select Case tabRKnot.SelectedIndex

                    Case 1 'Resultats
                        txtResultat.Font = DialoguePolice.Font
                        Information.FonttxtResultat = DialoguePolice.Font.Name
                        Information.Taille3 = DialoguePolice.Font.Size
                        Information.Style3 = DialoguePolice.Font.Style
                        Licence.SerialSauve()
                        GestionThread.Verif(1, Information.Ctrl)

                    Case 2 'RKnot Graphics
                        lstResultat.Font = DialoguePolice.Font
                        Information.FontLstResultat = DialoguePolice.Font.Name
                        Information.Taille1 = DialoguePolice.Font.Size
                        Information.Style1 = DialoguePolice.Font.Style
                        Licence.SerialSauve()
                        GestionThread.Verif(1, Information.Ctrl)

                    Case 3 'Edition
                        txtEdition.Font = DialoguePolice.Font
                        Information.FonttxtEdition = DialoguePolice.Font.Name
                        Information.Taille2 = DialoguePolice.Font.Size
                        Information.Style2 = DialoguePolice.Font.Style
                        Licence.SerialSauve()
                        GestionThread.Verif(1, Information.Ctrl)

                End Select
                Licence.SerialSauve()
            End If

        Catch ex As Exception
            ' Exceptions from the dialog and the saving steps go to GestionErreur. The Font built
            ' before the Try is not covered.
            GestionErreur(ex)
        End Try

    End Sub

    Private Sub QuitterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem.Click
        ' Quitting from the menu takes the same path as the end button.
        btnFin_Click(sender, e)
    End Sub

    Private Sub TailleFontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TailleFontToolStripMenuItem.Click

        ' Applies one font to all three text areas. The dialog starts from the lstResultat
        ' settings, and OK writes the same name, size and style into all three Information groups
        ' before saving.
        Dim DialoguePolice As New System.Windows.Forms.FontDialog With {.Font = New Font(Information.FontLstResultat.Trim, Information.Taille1, CType(Information.Style1, System.Drawing.FontStyle))}

        Try
            If DialoguePolice.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' Resultats
                txtResultat.Font = DialoguePolice.Font
                Information.FonttxtResultat = DialoguePolice.Font.Name
                Information.Taille3 = DialoguePolice.Font.Size
                Information.Style3 = DialoguePolice.Font.Style

                'RKnot Graphics
                lstResultat.Font = DialoguePolice.Font
                Information.FontLstResultat = DialoguePolice.Font.Name
                Information.Taille1 = DialoguePolice.Font.Size
                Information.Style1 = DialoguePolice.Font.Style

                'Edition
                txtEdition.Font = DialoguePolice.Font
                Information.FonttxtEdition = DialoguePolice.Font.Name
                Information.Taille2 = DialoguePolice.Font.Size
                Information.Style2 = DialoguePolice.Font.Style
                Licence.SerialSauve()
                GestionThread.Verif(1, Information.Ctrl)

                Licence.SerialSauve()
            End If

        Catch ex As Exception
            GestionErreur(ex)

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Recomputes the drawing spacing from InterColonne and Tangente30, then redraws with
    ''' RedessineLeNoeud(0). The later values depend on InterRang, so it is computed first. Example:
    ''' if InterColonne × Tangente30 is 15, then InterBight is 30, DeuxInterRangDiv3 is 10 and
    ''' HauteurMoinsDeuxTiers is Hauteur − 10.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' interrang
        InterRang = InterColonne * Tangente30
        ' interbight
        InterBight = 2 * InterColonne * Tangente30
        ' Deux interrang div 3
        DeuxInterRangDiv3 = 2 * InterRang / 3
        ' Hauteur moins deux tiers
        HauteurMoinsDeuxTiers = Hauteur - DeuxInterRangDiv3
        RedessineLeNoeud(0)

    End Sub

    ''' <summary>
    ''' Shows ZTC's delta, pin step and LB values in their text boxes and passes the text of the two
    ''' pin boxes to TraitementPins. ZTC.PinStep must hold at least two entries.
    ''' </summary>
    Public Sub AffichageDivers()
        txtDeltaC.Text = ZTC.DeltaC.ToString
        txtDeltaP.Text = ZTC.DeltaP.ToString
        txtPinStep1.Text = ZTC.PinStep(0).ToString
        txtPinStep2.Text = ZTC.PinStep(1).ToString
        TraitementPins(txtPins.Text, txtPins1.Text)
        txtMod.Text = ZTC.PlusLB.ToString
        txtModN.Text = ZTC.MoinsLB.ToString
    End Sub

#End Region

End Class
