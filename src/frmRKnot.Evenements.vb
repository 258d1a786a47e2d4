Imports FonctionDiversC
Imports System.Threading
Imports System.Text
Partial Public Class frmRKnot

#Region "Evènements"

#Region "Evènements Image"

    Private Sub RKnotImage_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RKnotImage.MouseLeave
        Try
            Select Case RKnotImage.Tag
                Case 0 : RKnotImage.Image = My.Resources.Basketweave_14L_15B
                Case 1 : RKnotImage.Image = My.Resources._17L_4B_1
                Case 2 : RKnotImage.Image = My.Resources.THK_icon_6_1_1
                Case 3 : RKnotImage.Image = My.Resources._14L_15B
                Case 4 : RKnotImage.Image = My.Resources.hERRINGBONE_5_PASS
                Case 5 : RKnotImage.Image = My.Resources.Unusual_1
                Case 6 : RKnotImage.Image = My.Resources.Unusual_4
                Case 7 : RKnotImage.Image = My.Resources.Unusual_2
                Case 8 : RKnotImage.Image = My.Resources.AZTEC_FAN___AZTEC
                Case 9 : RKnotImage.Image = My.Resources.BEVERLEY_13L_9B
                Case 10 : RKnotImage.Image = My.Resources.BotonOriental_10L9B
                Case 11 : RKnotImage.Image = My.Resources.FAN_11L_7B
                Case 12 : RKnotImage.Image = My.Resources.GAUCHO_13L_10B
                Case 13 : RKnotImage.Image = My.Resources.HELIX_17L_10B
                Case 14 : RKnotImage.Image = My.Resources.HELIX_17L_10B_another
                Case 15 : RKnotImage.Image = My.Resources.RINGKNOT_2P
                Case 16 : RKnotImage.Image = My.Resources.SAMUEL_8L_13B
                Case 17 : RKnotImage.Image = My.Resources.SEDGEWICK_16L_9B
                Case 18 : RKnotImage.Image = My.Resources.PerfectHERRINGBONE_11L_9B
                Case 19 : RKnotImage.Image = My.Resources.Jersey_Marina
            End Select
            ' The tooltip text is looked up with the same Tag as the image, so the key runs from
            ' "ToolTipImage0" to "ToolTipImage19".
            THToolTip.SetToolTip(RKnotImage, MessageRessource.GetString("ToolTipImage" + RKnotImage.Tag.ToString))
            ' Each mouse leave moves to the next of the 20 images and wraps around: Tag 19 shows
            ' Jersey_Marina, and then (19 + 1) Mod 20 = 0. The next index is stored in
            ' Information.RKnotImage and saved, so the cycle carries on from there.
            RKnotImage.Tag = (RKnotImage.Tag + 1) Mod 20
            Information.RKnotImage = CType(RKnotImage.Tag, Byte)
            Licence.SerialSauve()
        Catch ErrEx As Exception
            GestionErreur(ErrEx)
        End Try
    End Sub

#End Region

#Region " Evènements Cadres (menus, bouton...) "

    ''' <summary>
    ''' Runs before a tab opens. It hides both drawing toolbars first, so only the case for the
    ''' drawing tab turns either one back on.
    ''' </summary>
    Private Sub tabRKnot_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tabRKnot.Selecting
        OutilsDessin.Visible = False : OutilsDessinLibre.Visible = False
        THToolTip.InitialDelay = 50 : THToolTip.AutoPopDelay = 10000
        ' When Lead and Bight are not coprime, only tab 0 may open. For Lead 4 and Bight 6 the
        ' divisor is 2, so the switch is cancelled and it beeps.
        If FonctionC.Pgcd(ZTC.Lead, ZTC.Bight) <> 1 Then Beep() : e.Cancel = (e.TabPageIndex <> 0) : Exit Sub
        Select Case e.TabPageIndex
            Case 0
                tabDessin.Text = ZTR.NomTabDessin
            Case 1 : EditionToolStripMenuItem1.Enabled = True : DonnéesToolStripMenuItem.Enabled = False
            Case 2 : If ZTR.Information = 0 And ZTC.Lead And ZTC.Bight Then Me.Enabled = False
                ' Mono ne remet l'en-tête de lstResultat au-dessus de ses lignes qu'en la mettant en page visible
                ' (CalculTHK la change onglet caché) : la mise en page est refaite une fois l'onglet affiché.
                BeginInvoke(New MethodInvoker(AddressOf lstResultat.EndUpdate))
            Case 3 : EditionToolStripMenuItem1.Enabled = False : DonnéesToolStripMenuItem.Enabled = True
            Case 5
                Try
                    Dim CheckPassage As Integer = ZTC.ColumnRang.Length
                    Select Case ZTC.TypeKnot
                        ' A grid whose length is 1 is never filled, so for knot types 1 to 3 the
                        ' form switches to free drawing.
                        Case 1, 2, 3 : If CheckPassage = 1 Then PassageEnDessinLibre()
                    End Select
                    THToolTip.InitialDelay = 2000 : THToolTip.AutoPopDelay = 20000
                Catch ex As Exception
                End Try
                If ZTD.DessinMatrice Then
                    tabDessin.Text = btnDessinLibre.Text + " : " + ZTC.NomRKnot + " - " + ZTC.NomDesNoeuds(ZTC.TypeKnot)
                Else
                    tabDessin.Text = OutilsDessin.Text + " : " + ZTC.NomRKnot + " - " + ZTC.NomDesNoeuds(ZTC.TypeKnot)
                End If
                If ZTC.TypeKnot = 0 Then OutilsDessin.Visible = True Else OutilsDessin.Visible = Not ZTD.DessinMatrice : OutilsDessinLibre.Visible = ZTD.DessinMatrice
                NoeudFiniToolStripMenuItem_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' The sender's Tag chooses both which setting changes and which TabTailles entry it gets. Tags
    ''' 1 to 6 set the line width, 7 to 15 the crossing length and 16 to 26 the crossing width. For
    ''' example, tag 9 gives length 6 and tag 20 gives width 6.
    ''' </summary>
    Private Sub Taille1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Taille30.Click
        Dim TabTailles() As Integer = {0, 1, 2, 3, 4, 5, 6, 4, 5, 6, 7, 8, 9, 10, 11, 13, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12}
        Try
            Dim ValTag = sender.tag
            If ValTag >= 1 AndAlso ValTag <= 6 Then
                EffacementChecked(1) : Information.LargeurTrait = TabTailles(sender.tag)
                sender.checked = True
            ElseIf ValTag >= 7 AndAlso ValTag <= 15 Then
                EffacementChecked(2) : Information.LongCroise = TabTailles(sender.tag)
                sender.checked = True
            ElseIf ValTag >= 16 AndAlso ValTag <= 26 Then
                ' The crossing width is stored unscaled in Information, but the pen width is
                ' multiplied by the current zoom.
                EffacementChecked(3) : Information.LargeurCroise = TabTailles(sender.tag) : Croise.Width = TabTailles(sender.tag) : Croise.Width *= ZTC.Zoom
                sender.checked = True
            ElseIf ValTag = 30 Then 'Valeurs par défaut
                For M As Integer = 1 To 3
                    EffacementChecked(M)
                Next
                Information.LargeurTrait = 1 : Information.LongCroise = 8 : Information.LargeurCroise = 6
                CType(EpaisseurTrait.DropDownItems(0), ToolStripMenuItem).Checked = True
                CType(LongueurCroisement.DropDownItems(4), ToolStripMenuItem).Checked = True
                CType(EpaisseurCroisement.DropDownItems(4), ToolStripMenuItem).Checked = True
            End If
            ' This runs for every tag, including one that matches no range. The crossing length is
            ' rescaled, the settings are saved and the knot is redrawn.
            LongTrait = Information.LongCroise : LongTrait *= ZTC.Zoom : Licence.SerialSauve() : RedessineLeNoeud(0)
        Catch ErrEx As Exception
            GestionErreur(ErrEx)
        End Try
    End Sub

#End Region

#Region " Evènements Timer "

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' écran d'accueil
        Label9.Visible = True
        ' Each timer disables itself and enables the next, so Timer, Timer1 and Timer2 each fire
        ' once, in that order.
        Timer.Enabled = False : Timer1.Enabled = True
        'Démarrage du Thread
        DemarrageThreadRKnot()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False : MenuStrip1.Enabled = True : MainLayoutPanel.Visible = False : Timer2.Enabled = True
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        ' XORs the two hex strings as numbers and stores the result in hex. Equal values such as
        ' "1F" and "1F" give "0".
        ZTR.Gestion(2) = Hex(Val("&h" & ZTR.Gestion(0)) Xor Val("&h" & ZTR.Gestion(1)))
        ' Info becomes 1 only when the XOR is "0", and the thread then receives 0. Any other
        ' result gives Info 0 and argument 1.
        ZTC.Info = IIf(ZTR.Gestion(2) = "0", 1, 0)
        NouveauThread = New Thread(AddressOf ValidRKnot)
        NouveauThread.Name = "ValidRKnot" : NouveauThread.Start(IIf(ZTR.Gestion(2) = "0", 0, 1))
    End Sub

    ''' <summary>
    ''' Polls until DebutThread is nonzero. It then clears the flag and stops itself, so the handler
    ''' is attached and DemarrageCtrlCode runs only once.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' a lancer pour controler le Thread
        If ZTR.DebutThread <> 0 Then
            ZTR.DebutThread = 0
            Timer3.Enabled = False
            AddHandler GestionThread.FinDuThread, AddressOf FinDuThreadEventHandler
            DemarrageCtrlCode()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Moves the edit position two entries forward or back around a ring of 4*Bight entries. Adding
    ''' Bight*4 before Mod keeps it from going negative: for Bight 3, index 0 with -2 gives (12 - 2)
    ''' Mod 12 = 10, and index 10 with +2 gives 0.
    ''' </summary>
    Private Sub TraitementSuivPrec(ByVal Bouton As String)
        ' With Bight 0 the ring would have no size and Mod would divide by zero, so nothing
        ' happens.
        If ZTC.Bight = 0 Then Exit Sub
        Dim Increment As Integer
        Try
            If Bouton = "btnEditionSuivant" Then Increment = 2 Else Increment = -2
            ZTC.IndexEditionHP = (ZTC.Bight * 4 + (ZTC.IndexEditionHP + Increment)) Mod (ZTC.Bight * 4)
            ' An odd rank fills the B boxes and an even rank fills the H boxes. VisibleTxtEdition
            ' then shows the matching set.
            If ZTC.RangHP(ZTC.IndexEditionHP) Mod 2 Then ' quand c'est impair => Un biais est faisable
                txtEditionPINB.Text = ZTC.Pins(ZTC.IndexEditionHP).ToString
                ' Indices 0 and 1 have no entry two places back, so the previous pin is left
                ' blank.
                If ZTC.IndexEditionHP > 1 Then txtEditionPINPrecH.Text = ZTC.Pins(ZTC.IndexEditionHP - 2) Else txtEditionPINPrecH.Text = ""
                ' Reads Pins two entries ahead of the current index. At the highest odd index,
                ' 4*Bight-1, that is entry 4*Bight+1.
                txtEditionPINSuivH.Text = ZTC.Pins(ZTC.IndexEditionHP + 2)
                VisibleTxtEdition(0)
            Else
                txtEditionPINH.Text = ZTC.Pins(ZTC.IndexEditionHP).ToString
                If ZTC.IndexEditionHP > 1 Then txtEditionPINPrecB.Text = ZTC.Pins(ZTC.IndexEditionHP - 2) Else txtEditionPINPrecB.Text = ""
                txtEditionPINSuivB.Text = ZTC.Pins(ZTC.IndexEditionHP + 2)
                VisibleTxtEdition(1)
            End If
            txtEditionHP.Text = ZTC.RangHP(ZTC.IndexEditionHP) : txtEdition.Text = ZTC.Resultat(ZTC.IndexEditionHP)
            ' Selecting all the text lets the whole entry be reset to black.
            txtEdition.SelectAll() : txtEdition.SelectionColor = Color.Black
        Catch ex As Exception
            GestionErreur(ex)
        End Try
    End Sub

#Region " Evènements txtBight(Taille de la Grille) "

    Private Sub txtBight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBight.Click
        RaZ(1) : txtBight.Text = ""
    End Sub

    Private Sub txtBight_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBight.GotFocus
        If ZTC.Lead = 0 Then txtLead.Select()
        Dim ValTot As Long = 0
        If ZTC.Info = 0 Then
            Do : ValTot += 1 : Loop
        End If
    End Sub

    ''' <summary>
    ''' Only digits, Backspace and Enter pass. Any other key is swallowed by setting it to Chr(0).
    ''' </summary>
    Private Sub txtBight_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBight.KeyPress
        Dim Control As String = "0123456789" & vbBack & vbCr
        If InStr(Control, CStr(e.KeyChar)) > 0 Then
            If e.KeyChar = Chr(Keys.Enter) Then
                ' Enter is accepted when the box is not empty and Reponse is nonzero, or when
                ' Reponse is 0 and the value is above 26.
                If (Not txtBight.Text = "" And ZTR.Reponse) Or (Val(txtBight.Text) > 26 And ZTR.Reponse = 0) Then
                    ' A Bight of 0 or 1 is rejected and the box is emptied.
                    If ZTC.Bight <= 1 Then txtBight.Text = "" : e.KeyChar = Chr(0) : Exit Sub
                    ' Initialisation fills ControlPGCD, the divisor shared by Lead and Bight,
                    ' which decides the next step.
                    Initialisation(txtLead.Text, txtBight.Text) : txtPGCD.Text = ZTC.ControlPGCD.ToString
                    If ZTC.ControlPGCD = 1 Then
                        ' Changing Enter to Escape stops the box from handling it. For knot type 0
                        ' the knot is computed at once; for other types focus moves on to the HP
                        ' code.
                        e.KeyChar = Chr(Keys.Escape) : RaZ(1)
                        If ZTC.TypeKnot = 0 Then btnRKnot_Click(sender, e) Else txtCodeHP1.Select()
                    Else
                        MsgBox(MessageRessource.GetString("Erreur4"), MsgBoxStyle.Information, MessageRessource.GetString("Erreur0"))
                        e.KeyChar = Chr(0)
                    End If
                Else
                    e.KeyChar = Chr(0)
                End If
            End If
        Else
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub txtBight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBight.TextChanged
        ' Val reads leading digits only, so "12a" gives 12. Text with no number gives 0, and the
        ' box is then emptied.
        ZTC.Bight = Val(txtBight.Text)
        If ZTC.Bight = 0 Then txtBight.Text = ""
    End Sub

#End Region

#Region " Evènements txtLead(Hauteur de la Grille) "

    Private Sub txtLead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLead.Click
        RaZ(0)
    End Sub

    Private Sub txtLead_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLead.KeyPress
        Dim Control As String = "0123456789" & vbBack & vbCr : Warning.Clear()
        If InStr(Control, CStr(e.KeyChar)) > 0 Then
            If e.KeyChar = Chr(Keys.Enter) Then
                ' Lead is accepted when it is above 1 with Reponse set, or above 19 with Reponse
                ' 0. Otherwise the box is cleared.
                If (ZTC.Lead > 1 And ZTR.Reponse) Or (ZTC.Lead > 19 And ZTR.Reponse = 0) Then
                    e.KeyChar = Chr(Keys.Escape) : txtBight.Select()
                Else : txtLead.Text = "" : e.KeyChar = Chr(0)
                End If
            End If
        Else : e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub txtLead_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLead.TextChanged
        ZTC.Lead = Val(txtLead.Text)
        If ZTC.Lead = 0 Then txtLead.Text = ""
    End Sub

#End Region

#Region " Evènements txtCodeHP1(HP du Noeud choisi) "
    Private Sub txtCodeHP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodeHP1.Click
        If ZTC.Lead = 0 Then txtLead.Select() : Exit Sub
        If ZTC.Bight = 0 Then txtBight.Select() : Exit Sub
        Dim ControlePGCD As Integer
        ' Checks again that Lead and Bight are coprime. If not, Bight and the HP code are both
        ' cleared so they must be typed again.
        ControlePGCD = FonctionC.Pgcd(ZTC.Lead, ZTC.Bight)
        txtPGCD.Text = CStr(ControlePGCD)
        If ControlePGCD <> 1 Then
            txtBight.Text = "" : txtCodeHP1.Text = ""
            MsgBox(MessageRessource.GetString("Erreur4"), MsgBoxStyle.Information, MessageRessource.GetString("Erreur0")) : txtBight.Select()
        End If
    End Sub

    Private Sub txtCodeHP1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodeHP1.GotFocus
        If ZTC.Lead = 0 Then txtLead.Select() : Exit Sub
        If ZTC.Bight = 0 Then txtBight.Select() : Exit Sub
        ' Initialisation runs every time the box gets focus, so the knot always follows the
        ' current Lead and Bight. Type 0 needs no code, so its knot is computed and focus goes
        ' back to txtBight.
        Initialisation(txtLead.Text, txtBight.Text)
        If ZTC.TypeKnot = 0 And txtCodeHP1.Visible Then btnRKnot_Click(sender, e) : txtBight.Select()
    End Sub

    Private Sub txtCodeHP1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodeHP1.KeyPress
        ' Only 0, 1, Backspace and Enter are allowed, and only once a knot type above 0 is chosen.
        ' Type 0 blocks every key.
        Dim Control As String = "01" & vbBack & vbCr
        If ZTC.TypeKnot > 0 Then
            If InStr(Control, CStr(e.KeyChar)) > 0 Then
                If e.KeyChar = Chr(Keys.Enter) Then
                    e.KeyChar = Chr(Keys.Escape)
                    ' Enter recomputes the knot only for types 1 and 2, and then moves the caret
                    ' to the end. For type 3, Enter is just swallowed.
                    If ZTC.TypeKnot = 1 Or ZTC.TypeKnot = 2 Then
                        btnRKnot_Click(sender, e) : txtCodeHP1.SelectionStart = txtCodeHP1.Text.Length
                    End If
                End If
            Else : e.KeyChar = Chr(0)
            End If
        Else : e.KeyChar = Chr(0)
        End If
    End Sub
#End Region

#Region " Evènements txtResultat(Zone textuelle du Noeud choisi) "

    Private Sub txtEdition_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEdition.MouseWheel
        Try
            ' A wheel turned up (positive Delta) steps back and a wheel turned down steps forward.
            ' Each event moves one pair of entries.
            Dim NomBoutonSelectionne As String = IIf(e.Delta > 0, "btnEditionPrecedent", "btnEditionSuivant")
            TraitementSuivPrec(NomBoutonSelectionne) : txtEdition.SelectionLength = 0
        Catch ErrEx As Exception
            GestionErreur(ErrEx)
        End Try
    End Sub

    Private Sub txtResultat_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResultat.DoubleClick, btnInverse.Click
        ' Toggles between 0 and 1 on either a double-click or btnInverse, and shows the reversed
        ' text when the value is 1.
        ZTR.Indicateurtxt = ZTR.Indicateurtxt Xor 1 ' Pour l'affichage de texte simple ou inversé
        If ZTR.Indicateurtxt Then txtResultat.Text = ZTC.EcritureInverse Else txtResultat.Text = ZTC.Ecriture
    End Sub

    Private Sub txtResultat_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtResultat.KeyPress
        ' Every key is swallowed, so the result box cannot be typed into.
        e.KeyChar = Chr(0)
    End Sub

#End Region

#Region "Evènements Dessin"
    Private Sub btnDessinInversion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDessinInversion.Click
        ' An incomplete knot cannot be inverted, so a warning is shown instead.
        If ZTC.NoeudIncomplet Then Warning.SetError(lblWarning, MessageRessource.GetString("Message41")) : Exit Sub
        btnInversionResultat_Click(sender, e)
        ' Clearing PasAPasFini after the redraw lets btnReprise resume again.
        RedessineLeNoeud(1) : ZTC.PasAPasFini = 0
    End Sub
#End Region

#End Region

End Class
