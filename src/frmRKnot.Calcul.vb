' Builds an RKnot from the Lead and Bight typed by the user and shows the results, with helpers
' for resetting the form, checking the HP1 code and starting worker threads. btnRKnot_Click
' validates the sizes and fills ZTC.CodeHP1 according to ZTC.TypeKnot. It then runs
' TraitementDelta, the C search, CalculTrame and CalculTHK in that order, draws the knot, and
' switches to the edit tab through BasculageEnEdition. State passes through the shared ZTC, ZTR,
' ZTD and Information globals rather than through parameters. The thread starters forward a boxed
' argument to GestionThread, and completion comes back through FinDuThreadEventHandler.
Imports System.Threading
Imports RKnot_Builder.RKnotBuilderGlobal

Partial Public Class frmRKnot

    ''' <summary>
    ''' Stops early if Lead or Bight is 1 or less or ControlPGCD exceeds 1, and beeps eleven times.
    ''' On the error path it still reaches the final NoeudFiniToolStripMenuItem_Click; for small
    ''' knots that handler runs twice.
    ''' </summary>
    Private Sub btnRKnot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRKnot.Click
        'TypeKnot 0 ou Modifie un RKnot ou construit un RKnot+ ou RKnot-
        'TypeKnot 1 construit un Rknot 
        'TypeKnot 2 Construction d'un RKnot en imposant l'image /2ieme ligne du Codbi
        'TypeKnot 3 Retrouve un RKnot ayant Bp, Lp, Bt, Lt imposés
        '           on ne séléctionne une trame possible que parmi celle ayant pour 
        '           Clead et Cbight respectivement égaux à l'inverse de la racine de (Delta^2 - 1)
        '           Calcul du code knot ainsi obtenu
        Dim Erreur As Integer
        ' C is first the HP1 fill counter and then the index passed to CalculC, so its value after
        ' the search loop is what NbFreeRun is derived from.
        Dim C, J, i As Int64

        Initialisation(txtLead.Text, txtBight.Text)

        txtPGCD.Text = ZTC.ControlPGCD.ToString

        Warning.Clear()
        If ZTC.Bight <= 1 Or ZTC.ControlPGCD > 1 Or ZTC.Lead <= 1 Then
            Warning.SetError(lblLead, MessageRessource.GetString("Erreur4"))
            txtBight.Text = ""
            For i = 0 To 10
                Beep()
            Next
            Exit Sub
        End If

        ReInit()

        ' sender.tag is read late-bound, so any control routed here must carry a numeric Tag; tags
        ' 1, 9, 23 and 33 bypass the size check below.
        Select Case sender.tag

            Case 1, 9, 23, 33

            Case Else
                ' When ZTR.Reponse is 0, only knots with Lead of at least 20 and Bight of at least
                ' 27 get past this point; anything smaller clears both inputs through RaZ(0).
                If ZTR.Reponse = 0 And (ZTC.Lead < 20 Or ZTC.Bight < 27) Then
                    txtBight.Text = ""
                    txtLead.Text = ""
                    Warning.SetError(lblLead, MessageRessource.GetString("Message40"))
                    RaZ(0)
                    txtLead.Select()
                    Beep()
                    Exit Sub
                End If
        End Select

        ' Default HP1 code alternates starting at 1 and leaves element 0 unused: for Lead 5,
        ' elements 1 to 4 are 1, 0, 1, 0.
        If (ZTC.TypeKnot = 0) Then
            ReDim ZTC.CodeHP1(ZTC.Lead - 1)
            For C = 1 To ZTC.Lead - 1
                ZTC.CodeHP1(C) = C Mod 2
            Next C
        ElseIf (ZTC.TypeKnot = 1) Then
            ' TypeKnot 1 takes Lead - 1 digits from the user; a nonzero Erreur (1 or 3) from the
            ' check is kept and reported below.
            ControleSaisieCodeHP1(Erreur)
            If Erreur = 0 Then
                ReDim ZTC.CodeHP1(ZTC.Lead - 1)
                For J = 1 To ZTC.Lead - 1
                    ' Mid is 1-based, so character J lands in element J. When Erreur is 0,
                    ' ControleSaisieCodeHP1 has already cut CodeHP1Chaine to exactly Lead - 1
                    ' digits.
                    ZTC.CodeHP1(J) = Val(Mid(ZTC.CodeHP1Chaine, J, 1))
                Next J
            End If
        ElseIf (ZTC.TypeKnot = 2) Then
            ' TypeKnot 2 needs Bight * 2 digits, and any check failure is reported as error 2
            ' whatever code the check returned. TypeKnot 3 skips input checks and keeps Erreur at
            ' 0.
            ControleSaisieCodeHP1(Erreur)
            If Erreur = 0 Then
                ReDim ZTC.CodeHP1(ZTC.Bight * 2)
                For J = 1 To ZTC.Bight * 2
                    ZTC.CodeHP1(J) = Val(Mid(ZTC.CodeHP1Chaine, J, 1))
                Next J
            Else
                Erreur = 2
            End If
        End If

        If Erreur = 0 Then

            tabRKnot.TabPages(2).Text = ZTC.NomRKnot

            TraitementDelta()

            AffichageDivers()

            'Calcul des paramètres Bight, Lead et Noeud 
            C = 0
            ' Tries C = 0, 1, 2… until CalculC returns nonzero; C ends one past the successful
            ' index, so success at index 2 leaves C = 3 and NbFreeRun = (3 - 1) * 2 = 4.
            Do
                ZTC.C = CalculC(ZTC.Lead, ZTC.Bight, C)
                C += 1
                'Boucle sur la valeur de C plus grande a trouver
            Loop While ZTC.C = 0
            ZTC.NbFreeRun = (C - 1) * 2
            ' Only a positive result is displayed; zero cannot reach here, and a negative value
            ' leaves the box empty.
            If ZTC.C > 0 Then
                txtCodeC.Text = ZTC.C.ToString
            Else
                txtCodeC.Text = ""
            End If
            CalculTrame()

            ' CalculTHK can set Erreur, which gates the list edit step further down.
            CalculTHK(Erreur)

            '_________________________________________________________________________
            'Affichage du Graphisme
            '_________________________________________________________________________
            ZTD.DessinMatrice = False

            ' Small knots are drawn once with black strands on white, no grid, column spacing 24
            ' and zoom 1. The saved settings are then restored. Miniature runs before Zoom is
            ' restored, so it still sees zoom 1.
            If ZTC.Bight <= 23 And ZTC.Lead <= 31 Then
                Dim SauveCouleurFond As Int32
                Dim SauveQuadrillage As Int32
                Dim SauveCouleur1Over As Int32
                Dim SauveCouleur1Under As Int32
                Dim SauveInterColonne As Int32
                Dim SauveZoom As Double

                SauveCouleurFond = Information.CouleurFond
                SauveQuadrillage = Information.Quadrillage
                SauveCouleur1Over = Information.Couleur1Over
                SauveCouleur1Under = Information.Couleur1Under
                SauveInterColonne = InterColonne
                SauveZoom = ZTC.Zoom
                Information.Couleur1Over = Color.Black.ToArgb
                Information.Couleur1Under = Color.Black.ToArgb
                Information.CouleurFond = Color.White.ToArgb
                Information.Quadrillage = 0
                InterColonne = 24
                ZTC.Zoom = 1
                ReInit()
                NoeudFiniToolStripMenuItem_Click(sender, e)

                Information.CouleurFond = SauveCouleurFond
                Information.Quadrillage = SauveQuadrillage
                Information.Couleur1Over = SauveCouleur1Over
                Information.Couleur1Under = SauveCouleur1Under
                InterColonne = SauveInterColonne
                Miniature()
                ZTC.Zoom = SauveZoom
            Else
                RKnotImage_MouseLeave(sender, e)
            End If

            ZTC.PasAPasFini = 1
            '_________________________________________________________________________

            If Erreur = 0 Then
                ' BasculageEnEdition only acts when a row is selected; otherwise it just clears
                ' the pin boxes.
                lstResultat.Items(0).SubItems(0).Tag = "0"
                BasculageEnEdition()
                lstResultat.Columns(1).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                lstResultat.Columns(2).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
            End If
        Else
            ' Codes 1 and 3 come from ControleSaisieCodeHP1 (too few digits, no 0/1 digit); code 2
            ' comes from the TypeKnot 2 branch.
            Select Case Erreur
                Case 1
                    MsgBox(MessageRessource.GetString("Erreur1"), vbOKOnly + vbInformation, MessageRessource.GetString("Erreur0"))
                Case 2
                    MsgBox(MessageRessource.GetString("Erreur2"), vbOKOnly + vbInformation, MessageRessource.GetString("Erreur0"))
                Case 3
                    MsgBox(MessageRessource.GetString("Erreur3"), vbOKOnly + vbInformation, MessageRessource.GetString("Erreur0"))
                Case 4
                    MsgBox("Texte à venir, on ne doit jamais passer là !!", vbOKOnly + vbInformation, MessageRessource.GetString("Erreur0"))
            End Select
        End If

        NoeudFiniToolStripMenuItem_Click(sender, e)

    End Sub
    ''' <summary>
    ''' Result, rank and text arrays are sized Bight * 4. i starts at 2 because TmpStr(0) and
    ''' TmpStr(1) already hold the headers, and each calculator continues writing from it.
    ''' CalculTableDesC, CalculIndexNumber and CalculRow run before the UO calculator chosen by
    ''' TypeKnot.
    ''' </summary>
    Public Sub CalculTHK(ByRef Erreur As Int32)
        Dim Hp1 As Int64
        Dim i As Int32
        Dim Cpt As Int32
        Dim QMax, QMin, LMax, LMin As Int64
        Dim TmpStr() As String
        Dim itm As New ListViewItem

        Hp1 = 1
        ReDim ZTC.Resultat(ZTC.Bight * 4 - 1)
        ReDim ZTC.RangHP(ZTC.Bight * 4 - 1)
        i = 2
        ReDim TmpStr(ZTC.Bight * 4 - 1)
        lstResultat.Items.Clear()


        TmpStr(0) = MessageRessource.GetString("Message15")
        TmpStr(1) = MessageRessource.GetString("Message15")


        CalculTableDesC()

        CalculIndexNumber()

        CalculRow()

        Select Case ZTC.TypeKnot
            Case 0, 1
                CalculUO(TmpStr, i, Erreur)
            Case 2
                CalculDesUoRowCoded(TmpStr, i, Erreur)
            Case 3
                CalculDesUoNiRowNiCol(TmpStr, i, Erreur)
        End Select

        If Erreur = 0 Then

            Entete(txtPeriodique.Text, txtComplementaire.Text, TmpStr, i)

            CalculUxOy(TmpStr, i)

            ' Each group of four result slots yields two list rows with consecutive HP numbers:
            ' slots 0 and 2 when Over dominates, slots 1 and 3 otherwise. Bight 3 gives 12 slots,
            ' groups at 0, 4 and 8, and rows HP 1 to 6.
            For Cpt = 0 To ZTC.Resultat.Length - 1 Step 4

                ' CptTotal / 2 is a floating division, so with CptTotal 7 a CptOver of 4 (≥ 3.5)
                ' picks the Over side. A tie also picks Over.
                If ZTC.CptOver >= ZTC.CptTotal / 2 Then
                    ZTR.Indicateurlst = 0
                    ' ZTC.Indicateur records which side was chosen, and BasculageEnEdition adds it
                    ' as an offset into Pins.
                    If Cpt = 0 Then ZTC.Indicateur = 0
                    itm = lstResultat.Items.Add(ZTC.Pins(Cpt))

                    itm.SubItems.Add(MessageRessource.GetString("Message1") + Hp1.ToString)
                    itm.SubItems.Add(ZTC.Resultat(Cpt))
                    itm.ForeColor = Color.Chocolate
                Else
                    ZTR.Indicateurlst = 1
                    If Cpt = 0 Then ZTC.Indicateur = 1
                    itm = lstResultat.Items.Add(ZTC.Pins(Cpt + 1))
                    itm.SubItems.Add(MessageRessource.GetString("Message1") + Hp1.ToString)
                    itm.SubItems.Add(ZTC.Resultat(Cpt + 1))
                    itm.ForeColor = Color.Chocolate
                End If

                ' Both slots of a pair store the same HP number, so RangHP(4) = RangHP(5) = 3 and
                ' RangHP(6) = RangHP(7) = 4. The edit step relies on this to tell odd from even HP
                ' rows.
                ZTC.RangHP(Cpt) = Hp1
                ZTC.RangHP(Cpt + 1) = Hp1
                Hp1 += 1
                If ZTC.CptOver >= ZTC.CptTotal / 2 Then
                    itm = lstResultat.Items.Add(ZTC.Pins(Cpt + 2))
                    itm.SubItems.Add(MessageRessource.GetString("Message1") + Hp1.ToString)
                    itm.SubItems.Add(ZTC.Resultat(Cpt + 2))
                Else
                    itm = lstResultat.Items.Add(ZTC.Pins(Cpt + 3))
                    itm.SubItems.Add(MessageRessource.GetString("Message1") + Hp1.ToString)
                    itm.SubItems.Add(ZTC.Resultat(Cpt + 3))
                End If
                ZTC.RangHP(Cpt + 2) = Hp1
                ZTC.RangHP(Cpt + 3) = Hp1
                Hp1 += 1
            Next

            ' The text result and column header follow the same Over/Under choice as the rows,
            ' swapping the counts when Under dominates.
            If ZTC.CptOver >= ZTC.CptTotal / 2 Then
                txtResultat.Text = ZTC.Ecriture : ZTR.Indicateurtxt = 0
                lstResultat.Columns(2).Text = "Over : " + ZTC.CptOver.ToString + "  Under : " + (ZTC.CptTotal - ZTC.CptOver).ToString
            Else
                txtResultat.Text = ZTC.EcritureInverse : ZTR.Indicateurtxt = 1
                lstResultat.Columns(2).Text = "Over : " + (ZTC.CptTotal - ZTC.CptOver).ToString + "  Under : " + ZTC.CptOver.ToString
            End If
            txtNbOver.Text = ZTC.CptOver.ToString
            txtNbUnder.Text = (ZTC.CptTotal - ZTC.CptOver).ToString
        Else
            ZTC.CodeHP1Chaine = ""
            txtCodeHP1.Text = ""
        End If


        ' Enlargement boxes are always cleared first, so knot types other than 0 never show values
        ' left from an earlier build.
        txtEnlargLeadDroite.Text = ""
        txtEnlargBightDroite.Text = ""
        txtEnlargLeadGauche.Text = ""
        txtEnlargBightGauche.Text = ""

        txtEnlargRootLeadI.Text = ""
        txtEnlargRootBightI.Text = ""
        txtEnlargRootLeadII.Text = ""
        txtEnlargRootBightII.Text = ""

        If ZTC.TypeKnot = 0 Then

            Enlarging_UP(ZTC.Lead, ZTC.Bight, QMax, LMax, QMin, LMin)


            ' Displays enlargements as offsets added to the current Lead and Bight, only when both
            ' offsets are positive.
            If QMax > 0 And LMax > 0 Then
                txtEnlargLeadDroite.Text = (LMax + ZTC.Lead).ToString
                txtEnlargBightDroite.Text = (QMax + ZTC.Bight).ToString
            End If


            If QMin > 0 And LMin > 0 Then
                txtEnlargLeadGauche.Text = (LMin + ZTC.Lead).ToString
                txtEnlargBightGauche.Text = (QMin + ZTC.Bight).ToString
            End If

            ' After Racine, the root pair is shown from LMax/QMax when LMax is positive and
            ' otherwise from LMin/QMin.
            Racine(LMax, LMin, QMax, QMin)
            If LMax > 0 Then
                txtEnlargRootLeadI.Text = LMax.ToString
                txtEnlargRootBightI.Text = QMax.ToString
            Else
                txtEnlargRootLeadII.Text = LMin.ToString
                txtEnlargRootBightII.Text = QMin.ToString
            End If
        End If
    End Sub
    ''' <summary>
    ''' After CalculDelta, Complementaire(j) = DeltaC * j Mod Bight for j = 0 to Lead - 1, and
    ''' Periodique is the same sequence reversed. Lead 4, Bight 5, DeltaC 2 gives 0, 2, 4, 1 and 1,
    ''' 4, 2, 0.
    ''' </summary>
    Public Sub TraitementDelta()
        Dim index As Integer
        Dim i As Integer = 0
        Dim j As Int64
        Dim TmpTxt() As String

        CalculDelta()

        ReDim ZTC.Complementaire(ZTC.Lead - 1)
        ReDim ZTC.Periodique(ZTC.Lead - 1)
        ZTC.Complementaire(0) = 0
        ZTC.Periodique(0) = 0
        i = ZTC.Lead - 1
        ReDim TmpTxt(ZTC.Lead - 1)
        For j = 0 To ZTC.Lead - 1
            ZTC.Complementaire(j) = (ZTC.DeltaC * j) Mod ZTC.Bight
            TmpTxt(j) = ZTC.Complementaire(j).ToString
            ZTC.Periodique(i) = ZTC.Complementaire(j)
            i -= 1
        Next

        txtComplementaire.Text = Join(TmpTxt, "  -  ")
        ' Rebuilds the reversed text into the same buffer, with index starting at 0, producing the
        ' Periodique display.
        For j = ZTC.Complementaire.Length - 1 To 0 Step -1
            TmpTxt(index) = ZTC.Complementaire(j).ToString
            index += 1
        Next
        txtPeriodique.Text = Join(TmpTxt, "  -  ")

    End Sub
    ''' <summary>
    ''' The HP number comes from the selected row's second column with the Message1 prefix removed.
    ''' It maps to the Pins index (HP - 1) * 2 + Indicateur; HP 3 with Indicateur 1 gives index 5.
    ''' </summary>
    Private Sub BasculageEnEdition()
        Dim Indicateur As Int32

        RaZtxtPin()  'Vidage des txtPin en cours

        If lstResultat.SelectedItems.Count <> 0 Then

            txtEditionHP.Text = Replace(lstResultat.SelectedItems(0).SubItems(1).Text, MessageRessource.GetString("Message1"), "")
            ZTC.IndexEditionHP = CInt((Val(txtEditionHP.Text) - 1) * 2 + ZTC.Indicateur)

            txtEditionNomRKnot.Text = ZTC.NomRKnot

            Indicateur = 0
            ' RangHP gives the HP number at that index: odd numbers fill the B pin with
            ' neighbouring H pins, and even numbers fill the H pin with neighbouring B pins.
            ' Neighbours sit two slots away in Pins.
            If ZTC.RangHP(ZTC.IndexEditionHP) Mod 2 = 0 Then
                Indicateur = 1
            End If

            If Indicateur = 0 Then
                txtEditionPINB.Text = lstResultat.SelectedItems(0).SubItems(0).Text

                ' Indexes 0 and 1 have no previous pin two slots back, so that box is left empty.
                If ZTC.IndexEditionHP > 1 Then
                    txtEditionPINPrecH.Text = ZTC.Pins(ZTC.IndexEditionHP - 2)
                Else
                    txtEditionPINPrecH.Text = ""
                End If

                txtEditionPINSuivH.Text = ZTC.Pins(ZTC.IndexEditionHP + 2)

                VisibleTxtEdition(Indicateur)

            Else
                txtEditionPINH.Text = lstResultat.SelectedItems(0).SubItems(0).Text

                If ZTC.IndexEditionHP > 1 Then
                    txtEditionPINPrecB.Text = ZTC.Pins(ZTC.IndexEditionHP - 2)
                Else
                    txtEditionPINPrecB.Text = ""
                End If

                txtEditionPINSuivB.Text = ZTC.Pins(ZTC.IndexEditionHP + 2)

                VisibleTxtEdition(Indicateur)

            End If

            ' Edition du Name du RKnot

            txtEdition.Text = lstResultat.SelectedItems(0).SubItems(2).Text
            ' Moves to the edit tab and puts focus in the name box so the user can type
            ' immediately.
            tabRKnot.SelectTab(3)
            txtEdition.Select()

        End If

    End Sub
    ''' <summary>
    ''' Retour is 0 on success, 1 when fewer valid digits than needed were found, or 3 when the text
    ''' has no 0 or 1 at all. Extra digits beyond Lead - 1 (TypeKnot 1) or Bight * 2 (other types)
    ''' are dropped by Mid.
    ''' </summary>
    Private Sub ControleSaisieCodeHP1(ByRef Retour As Integer)
        Dim Retour1 As String
        Dim i, longueur As Int32

        Retour1 = ""
        Retour = 0
        'Validité des data
        ValiditeCodeHp1(txtCodeHP1.Text, Retour1)

        If Retour1 <> "" Then
            If ZTC.TypeKnot = 1 Then
                longueur = ZTC.Lead - 1
            Else
                longueur = ZTC.Bight * 2
            End If
            ZTC.CodeHP1Chaine = Mid(Retour1, 1, longueur)
            If ZTC.CodeHP1Chaine.Length = longueur Then
                txtCodeHP1.Text = ZTC.CodeHP1Chaine
            Else
                txtCodeHP1.Text = Retour1
                Retour = 1
            End If

            ' On success the digits are shown dash-separated, and CodeHP1 gets a leading "0" so
            ' digit n sits at index n. With Lead 4, "1 0x1" becomes "1 - 0 - 1" and
            ' {"0","1","0","1"}.
            If Retour = 0 Then
                ZTC.CodeHP1Tiret = Mid(ZTC.CodeHP1Chaine, 1, 1)

                For i = 2 To ZTC.CodeHP1Chaine.Length
                    ZTC.CodeHP1Tiret = ZTC.CodeHP1Tiret + " - " + Mid(ZTC.CodeHP1Chaine, i, 1)
                Next
                CodeHP1 = Split("0" + " - " + ZTC.CodeHP1Tiret, " - ")
                txtCodeHP1.Text = ZTC.CodeHP1Tiret
            End If
        Else
            txtCodeHP1.Text = ""
            Retour = 3
        End If


    End Sub
    ''' <summary>
    ''' Thread entry points receive an Object because Thread.Start passes one argument; each
    ''' converts it and forwards to GestionThread.
    ''' </summary>
    Private Sub DebutCtrlCode(ByVal Info As Object)
        Dim Infox As String

        Infox = CStr(Info)

        GestionThread.CtrlCode(Infox)

    End Sub
    Private Sub DebutThreadRknotBuilder(ByVal Rang As Object)
        Dim Compteur As Int32

        Compteur = CInt(Rang)

        GestionThread.RKnotBuilder(Compteur)

    End Sub
    Private Sub DebutThreadRknot(ByVal Rang As Object)
        Dim Compteur As Int32

        Compteur = CInt(Rang)

        GestionThread.CalculKnot(Compteur)

    End Sub
    ''' <summary>
    ''' The licence thread gets Label9.Tag as text and is not waited on. NouveauThread only keeps
    ''' the last thread started.
    ''' </summary>
    Public Sub DemarrageCtrlCode()

        NouveauThread = New Thread(AddressOf DebutCtrlCode)
        NouveauThread.Name = "Licence"
        NouveauThread.Start(Label9.Tag)

    End Sub

    Private Sub DemarrageThreadRKnot()
        Dim i As Int32

        ' Starts two CalculKnot threads, ranks 0 and 1, without waiting for either.
        For i = 0 To 1
            NouveauThread = New Thread(AddressOf DebutThreadRknot)
            NouveauThread.Name = "RKnot" + i.ToString
            NouveauThread.Start(i)
        Next

    End Sub
    Private Sub DemarrageThreadRKnotBuilder()
        Dim i As Int32

        ' Runs rank 1 and then rank 0, joining each before starting the next, so the caller blocks
        ' until both builders finish.
        For i = 1 To 0 Step -1
            NouveauThread = New Thread(AddressOf DebutThreadRknotBuilder)
            NouveauThread.Name = "RKnotBuilder" + i.ToString
            NouveauThread.Start(i)
            ' radRKnot1_Click, appelé ensuite au chargement, compare les deux valeurs : chacune est attendue
            NouveauThread.Join()
        Next

    End Sub
    Sub FinDuThreadEventHandler(ByVal Info As String, ByVal Retour As Int32)

        ' This handler is raised from a worker thread, so the display is marshalled to the UI
        ' thread with BeginInvoke (under Mono, Invoke during Load ran it on the worker, whose
        ' Timer1 never ticked). Removing the handler afterwards makes it fire once per subscription.
        BeginInvoke(New Affichage(AddressOf AfficheLabel), Info, Retour)
        RemoveHandler GestionThread.FinDuThread, AddressOf FinDuThreadEventHandler

    End Sub

    ''' <summary>
    ''' Index 0 also clears Lead, Bight, PGCD and the results column header; other values keep the
    ''' size inputs. Trame and column arrays shrink to a single element, and the PostIt form is
    ''' closed only if ZTC.PostIt marks it open.
    ''' </summary>
    Private Sub RaZ(ByVal Index As Int32)

        If Index = 0 Then
            txtLead.Text = ""
            txtBight.Text = ""
            txtPGCD.Text = ""
            lstResultat.Columns(2).Text = ""
        End If
        txtCodeHP1.Text = ""
        ZTC.CodeHP1Tiret = ""
        ZTC.CodeHP1Chaine = ""
        ZTC.NomRKnot = ""
        ZTC.ControlPGCD = 0
        txtDeltaC.Text = ""
        txtDeltaP.Text = ""
        txtCodeC.Text = ""
        txtComplementaire.Text = ""
        txtPeriodique.Text = ""
        txtPinStep1.Text = ""
        txtPinStep2.Text = ""
        txtResultat.Text = ""
        txtMod.Text = ""
        txtModN.Text = ""
        txtNbOver.Text = ""
        txtNbUnder.Text = ""
        lstResultat.Items.Clear()
        tabRKnot.TabPages(2).Text = MessageRessource.GetString("NomTabPage2")
        tabDessin.Text = ZTR.NomTabDessin
        txtPins.Text = ""
        txtPins1.Text = ""
        txtEdition.Text = ""
        txtEditionHP.Text = ""
        txtEditionNomRKnot.Text = ""
        txtEditionPINB.Text = ""
        txtEditionPINH.Text = ""
        txtEditionPINPrecB.Text = ""
        txtEditionPINSuivB.Text = ""
        txtEnlargBightDroite.Text = ""
        txtEnlargBightGauche.Text = ""
        txtEnlargLeadDroite.Text = ""
        txtEnlargLeadGauche.Text = ""

        txtEnlargRootBightI.Text = ""
        txtEnlargRootBightII.Text = ""
        txtEnlargRootLeadI.Text = ""
        txtEnlargRootLeadII.Text = ""

        ZTC.NoeudIncomplet = 0
        ZTR.Indicateurlst = 0

        Cont2.Panel2.Controls.Clear()
        lstRowCol.Items.Clear()
        lstRowCol.Tag = -1
        lstResultat.Columns(0).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        lstResultat.Columns(1).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        ReDim ZTC.ColumnRang(0, 0)
        ReDim ZTC.TrameNiLR(0, 0)
        ReDim ZTC.TrameLR(0)
        If ZTC.PostIt <> 0 Then
            frmRKnotBuilderPostIt.Close()
            ZTC.PostIt = 0
        End If

        ReInit()

    End Sub
    Private Sub RaZtxtPin()
        txtEditionPINB.Text = ""
        txtEditionPINPrecB.Text = ""
        txtEditionPINSuivB.Text = ""
        txtEditionPINH.Text = ""
        txtEditionPINPrecH.Text = ""
        txtEditionPINSuivH.Text = ""
    End Sub
    Private Sub VisibleTxtEdition(ByVal Index As Integer)

        Dim i As Integer

        ' For Index 0 or 1, i is the opposite value: Index 0 shows the B pin with H neighbours,
        ' and Index 1 shows the H pin with B neighbours.
        i = 1 Xor Index

        txtEditionPINSuivH.Visible = CBool(i)
        txtEditionPINPrecH.Visible = CBool(i)
        txtEditionPINB.Visible = CBool(i)
        txtEditionPINSuivB.Visible = CBool(Index)
        txtEditionPINPrecB.Visible = CBool(Index)
        txtEditionPINH.Visible = CBool(Index)


    End Sub
    ''' <summary>
    ''' Appends every 0 or 1 character in order and skips all others, so "1a0 1" adds "101". Retour
    ''' is appended to, so the caller starts it empty.
    ''' </summary>
    Private Sub ValiditeCodeHp1(ByVal Chaine As String, ByRef Retour As String)
        Dim i As Integer
        Dim Chaine1 As String

        For i = 1 To Chaine.Length
            Chaine1 = Mid(Chaine, i, 1)
            If InStr("01", Chaine1) > 0 Then
                Retour += Chaine1
            End If
        Next

    End Sub
    ''' <summary>
    ''' Converts the boxed value to Int32 and hands it to GestionThread.ValidRKnot.
    ''' </summary>
    Private Sub ValidRKnot(ByVal Info As Object)
        Dim Retour As Int32

        Retour = CInt(Info)
        GestionThread.ValidRKnot(Retour)

    End Sub

End Class
