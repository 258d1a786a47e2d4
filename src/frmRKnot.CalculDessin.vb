Partial Public Class frmRKnot

    ''' <summary>
    ''' Row where wrapped legs turn, in grid units; it is multiplied by InterRang for pixel Y and by
    ''' InterColonne for pixel X, and it must be set before CoordonneesHP runs.
    ''' </summary>
    Private DeuxBightMoinsUnTiers As Double
    ''' <summary>
    ''' Grid start and end of the current pass (column 0..Lead, row 0..Bight*2-1), written by
    ''' CalculGrandXY and sometimes overwritten inside CoordonneesHP.
    ''' </summary>
    Private GrandXArrivee As Integer
    Private GrandXDepart As Integer
    Private GrandYArrivee As Integer
    Private GrandYDepart As Integer
    ''' <summary>
    ''' Pixel equivalents of the Grand* fields, valid only after CalculPetitXY; X excludes the
    ''' Largeur margin, which callers add when drawing.
    ''' </summary>
    Private PetitXDepart As Integer
    Private PetitYDepart As Integer
    Private PetitXArrivee As Integer
    Private PetitYArrivee As Integer
    ''' <summary>
    ''' Graphics object that every line drawn in this class goes through.
    ''' </summary>
    Private NouveauDessin As Graphics

    ''' <summary>
    ''' Appends to Retour, and does not reset it, a normalised matrix text made only of 0 and 1
    ''' digits, line breaks and separating spaces.
    ''' </summary>
    Private Sub ValiditeMatrice(ByVal Chaine As String, ByRef Retour As String)
        Dim Caractere As String
        Dim IndicRang As Integer
        Dim i As Integer
        ' A string that already reads space, digit, space, digit is taken as normalised and
        ' returned unchanged.
        Caractere = Mid$(Chaine, 1, 1)
        If Caractere = " " Then
            Caractere = Mid$(Chaine, 2, 1)
            If InStr("01", Caractere) Then
                Caractere = Mid$(Chaine, 3, 1)
                If InStr(" ", Caractere) Then
                    Caractere = Mid$(Chaine, 4, 1)
                    If InStr("01", Caractere) Then
                        Retour = Chaine
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' IndicRang records whether anything has appeared on the current line, so a space is
        ' written before every 0/1 except the first on a line. For example, "10" CR LF "01"
        ' becomes "1 0" CR LF "0 1".
        For i = 1 To Chaine.Length
            Caractere = Mid$(Chaine, i, 1)
            Select Case Caractere
                Case "0", "1"
                    Retour = Retour & IIf(IndicRang, " ", "") & Caractere
                    IndicRang = 1
                Case vbLf, vbCr
                    Retour = Retour & Caractere
                    IndicRang = 0
                ' Other digits, symbols and letters are dropped, but they count as content, so a
                ' following 0/1 still gets a leading space. Unlisted characters, such as spaces,
                ' are skipped and leave IndicRang unchanged.
                Case "2", "3", "4", "5", "6", "7", "8", "9", "&", "#", "_", "@", "=", "+", "°", "-", "/", "\", ";", ":", ",", "§", "%", "*", "$", "|"
                    IndicRang = 1
                Case "a" To "z", "A" To "Z"
                    IndicRang = 1
            End Select
        Next i
    End Sub
    ''' <summary>
    ''' Draws every crossing recorded for pass Index by passing each column/row pair to
    ''' TracageCroisement with the given colour choice.
    ''' </summary>
    Public Sub CalculCroisement(ByVal Index As Integer, ByVal ChoixCouleur As Integer)
        Dim IndicRang As Integer
        Dim XC As Integer
        Dim YC As Integer
        Dim cpt As Integer
        Dim XColonne() As String
        Dim YRang() As String
        IndicRang = Index Mod 2
        ' The stored strings are space-separated, and element 0 is skipped, so the pairs start at
        ' element 1. YRang must have at least as many elements as XColonne.
        XColonne = Split(ZTC.Colonne(Index - 1))
        YRang = Split(ZTC.Row(Index - 1))
        If XColonne.Length > 1 Then
            For cpt = 1 To XColonne.Length - 1
                XC = Val(XColonne(cpt))
                YC = Val(YRang(cpt))
                ' Even passes run right to left, so their columns are mirrored. With Lead 7,
                ' column 2 becomes 5.
                If IndicRang = 0 Then XC = ZTC.Lead - XC
                TracageCroisement(Index, XC, YC, ChoixCouleur)
            Next cpt
        End If
    End Sub
    ''' <summary>
    ''' Odd Indic goes from column 0 to Lead, and zero goes the other way. Rows advance Lead per
    ''' pass modulo Bight*2. With Lead 5 and Bight 3, pass 2 runs from row 5 to row 10 Mod 6 = 4.
    ''' </summary>
    Public Sub CalculGrandXY(ByVal Indic As Integer, ByVal IndiceHP As Integer)
        GrandXDepart = IIf(Indic, 0, ZTC.Lead)
        GrandYDepart = ((IndiceHP - 1) * ZTC.Lead) Mod (ZTC.Bight * 2)
        GrandXArrivee = IIf(Indic, ZTC.Lead, 0)
        GrandYArrivee = (IndiceHP * ZTC.Lead) Mod (ZTC.Bight * 2)
    End Sub
    ''' <summary>
    ''' Must follow CalculGrandXY, whose fields it scales.
    ''' </summary>
    Public Sub CalculPetitXY()
        PetitXDepart = GrandXDepart * InterColonne
        PetitYDepart = GrandYDepart * InterRang
        PetitXArrivee = GrandXArrivee * InterColonne
        PetitYArrivee = GrandYArrivee * InterRang
        ' Screen Y grows downward, so rows are subtracted from HauteurMoinsDeuxTiers to put row 0
        ' at the bottom.
        PetitYArrivee = HauteurMoinsDeuxTiers - PetitYArrivee
        PetitYDepart = HauteurMoinsDeuxTiers - PetitYDepart
    End Sub
    ''' <summary>
    ''' Converts the two mouse points ZTD.X/ZTD.Y into a grid range and stores it in ZTD.Rang and
    ''' ZTD.Colonne, with the smaller value first.
    ''' </summary>
    Public Sub CalculRangColonne()
        Dim Indexation As Integer
        Dim NombreInter As Integer
        Dim Cpt As Integer
        ' Sign*Int(Sign*v) floors when Sign is 1 and rounds up when Sign is -1, so each point
        ' snaps inward. With Largeur 20, InterColonne 10, X0 47 and X1 83, the columns are
        ' Ceiling(2.7) = 3 and Floor(6.3) = 6.
        Dim SigneColonne() As Integer = {IIf(ZTD.X(0) < ZTD.X(1), -1, 1), IIf(ZTD.X(0) < ZTD.X(1), 1, -1)}
        Dim SigneLigne() As Integer = {IIf(ZTD.Y(0) < ZTD.Y(1), 1, -1), IIf(ZTD.Y(0) < ZTD.Y(1), -1, 1)}
        Dim Ligne(1) As Integer
        Dim Colonne(1) As Integer
        For Cpt = 0 To 1
            Ligne(Cpt) = SigneLigne(Cpt) * Int(SigneLigne(Cpt) * ((Hauteur - DeuxInterRangDiv3) - ZTD.Y(Cpt)) / InterRang)
            Ligne(Cpt) = IIf(Ligne(Cpt) < 0, 0, Ligne(Cpt))
            ' Rows are clamped to 0..Bight*2-1 and columns to 1..Lead-1, so points outside the
            ' grid land on its edges.
            Ligne(Cpt) = IIf(Ligne(Cpt) > ((ZTC.Bight * 2) - 1), (ZTC.Bight * 2) - 1, Ligne(Cpt))
            Colonne(Cpt) = SigneColonne(Cpt) * Int((SigneColonne(Cpt) * (ZTD.X(Cpt) - Largeur)) / InterColonne)
            Colonne(Cpt) = IIf(Colonne(Cpt) < 1, 1, Colonne(Cpt))
            Colonne(Cpt) = IIf(Colonne(Cpt) > ZTC.Lead - 1, ZTC.Lead - 1, Colonne(Cpt))
        Next Cpt
        ' On a tie Indexation is 1, which keeps the original order; the values are equal anyway.
        Indexation = IIf(Ligne(0) > Ligne(1), 0, 1)
        ZTD.Rang(0) = Ligne(Indexation Xor 1)
        ZTD.Rang(1) = Ligne(Indexation Xor 0)
        Indexation = IIf(Colonne(0) > Colonne(1), 0, 1)
        ZTD.Colonne(0) = Colonne(Indexation Xor 1)
        ZTD.Colonne(1) = Colonne(Indexation Xor 0)
    End Sub
    ''' <summary>
    ''' Shifts the leg end into the start, takes XSuivant as the new end, and returns the
    ''' bottom-edge and turning-row Y values for one bottom-to-top leg.
    ''' </summary>
    Public Sub CalculXYIad(ByVal XSuivant As Integer, ByRef XDebut As Integer, ByRef XFin As Integer, ByRef YBas As Integer, ByRef YHaut As Integer)
        XDebut = XFin
        XFin = XSuivant
        YBas = HauteurMoinsDeuxTiers + DeuxInterRangDiv3
        YHaut = HauteurMoinsDeuxTiers - DeuxBightMoinsUnTiers * InterRang
    End Sub
    ''' <summary>
    ''' Draws the next pass and, when Indic is set, records its end points in ZTD.XCar/YCar and
    ''' calls GestionNumeroPin. Unless the exit at the end applies, it then draws crossings.
    ''' </summary>
    Public Sub CoordonneesHP(ByVal FinirNoeud As Integer, ByVal Indic As Integer)
        Dim IndicNoeud, CptTour As Integer
        Dim X1, Y1, Y2, NumeroTour As Integer
        Dim X2, X3, PoignéeX, PoignéeY As Integer
        ' Bounds the number of legs a wrapped pass may have. With Lead 7 and Bight 3 it is
        ' Int(2.33) + 1 = 3.
        Dim NbToursMax As Integer = CInt(Int(ZTC.Lead / ZTC.Bight) + 1)
        PoignéeX = 12
        PoignéeY = 10
        ' Any exception from GestionNumeroPin is swallowed, so drawing continues.
        If (NumeroHP > 0) And Indic Then
            Try : GestionNumeroPin(0, NumeroHP) : Catch ex As Exception : End Try
        End If
        ' Pin numbers come from NumeroHP before the increment. Going from pass 2 to pass 3 gives
        ' pins 4 and 6.
        ZTD.NumPinD = NumeroHP * 2
        ZTD.NumPinF = (NumeroHP + 1) * 2
        NumeroHP += 1
        txtHPDessin.Text = NumeroHP.ToString
        ' Odd passes run left to right and even passes right to left.
        IndicNoeud = NumeroHP Mod 2
        CalculGrandXY(IndicNoeud, NumeroHP)
        Trait.Width = Information.LargeurTrait
        Trait.Color = Color.FromArgb(Information.CouleurTrait)
        ' A span equal to Lead means the row did not wrap, so one straight line is enough. With
        ' Lead 5 and Bight 3, pass 1 (rows 0 to 5) is straight, while pass 2 (5 to 4) wraps.
        If Math.Abs(GrandYArrivee - GrandYDepart) = ZTC.Lead Then
            CalculPetitXY()
            NouveauDessin.DrawLine(Trait, Largeur + PetitXDepart, PetitYDepart, Largeur + PetitXArrivee, PetitYArrivee)
            ' Index 0 holds the start of pass 1, and index NumeroHP holds the end of each pass.
            If (NumeroHP = 1) And Indic Then
                ZTD.XCar(0) = PetitXDepart
                ZTD.YCar(0) = PetitYDepart
            End If
            If Indic Then
                ZTD.XCar(NumeroHP) = PetitXArrivee
                ZTD.YCar(NumeroHP) = PetitYArrivee
            End If
        Else
            ' Odd wrapped pass: a diagonal up to the turning row, full legs each 2*Bight columns
            ' wide while they fit in the width, then a last leg to the right edge.
            If IndicNoeud Then
                CalculGrandXY(IndicNoeud, NumeroHP)
                CalculPetitXY()
                ' Lines move one column per row, so the column where the turning row is reached
                ' equals the rows still to climb.
                X1 = CInt((DeuxBightMoinsUnTiers - GrandYDepart) * InterColonne)
                Y1 = HauteurMoinsDeuxTiers - (DeuxBightMoinsUnTiers * InterRang)
                NouveauDessin.DrawLine(Trait, Largeur + PetitXDepart, PetitYDepart, Largeur + X1, Y1)
                If (NumeroHP = 1) And Indic Then
                    ZTD.XCar(0) = PetitXDepart
                    ZTD.YCar(0) = PetitYDepart
                End If
                X2 = X1
                ' A leg is drawn only while its end stays left of Lead*InterColonne; otherwise X1
                ' and X2 keep their values for the final leg.
                For CptTour = 1 To NbToursMax
                    X3 = CInt(X2 + (ZTC.Bight * 2 * InterColonne))
                    If X3 < (ZTC.Lead * InterColonne) Then
                        CalculXYIad(X3, X1, X2, Y2, Y1)
                        NouveauDessin.DrawLine(Trait, Largeur + X1, Y2, Largeur + X2, Y1)
                    End If
                Next CptTour
                ' The final leg starts at the bottom edge under the last turn and ends at the
                ' arrival row on the right edge.
                X1 = X2
                Y2 = CInt(HauteurMoinsDeuxTiers + DeuxInterRangDiv3)
                PetitXArrivee = CInt(ZTC.Lead * InterColonne)
                PetitYArrivee = CInt(HauteurMoinsDeuxTiers - GrandYArrivee * InterRang)
                NouveauDessin.DrawLine(Trait, Largeur + X1, Y2, Largeur + PetitXArrivee, PetitYArrivee)
                If Indic Then
                    ZTD.XCar(NumeroHP) = PetitXArrivee
                    ZTD.YCar(NumeroHP) = PetitYArrivee
                End If
            Else
                ' Even wrapped pass: mirrors the odd case, leaving the right edge and moving left.
                CalculGrandXY(IndicNoeud, NumeroHP)
                CalculPetitXY()
                ' The turning column is measured from the right edge, Lead minus the rows still to
                ' climb.
                X2 = CInt((ZTC.Lead - (DeuxBightMoinsUnTiers - GrandYDepart)) * InterColonne)
                Y2 = CInt(HauteurMoinsDeuxTiers - (DeuxBightMoinsUnTiers * InterRang))
                NouveauDessin.DrawLine(Trait, Largeur + PetitXDepart, PetitYDepart, Largeur + X2, Y2)
                If (PetitXDepart = 0) And Indic Then
                    ZTD.XCar(NumeroHP) = PetitXDepart
                    ZTD.YCar(NumeroHP) = PetitYDepart
                End If
                ' When Bight <= Lead the leftward legs are drawn by the TourSuivant loop;
                ' otherwise a single leg reaches the left edge.
                If ZTC.Bight <= ZTC.Lead Then GoTo TestTourSuivant
                ' Single remaining leg, from the bottom edge at X2 to column 0 at the arrival row.
                Y1 = CInt(HauteurMoinsDeuxTiers + DeuxInterRangDiv3)
                PetitXArrivee = 0
                GrandYArrivee = (NumeroHP * ZTC.Lead) Mod (ZTC.Bight * 2)
                PetitYArrivee = CInt(HauteurMoinsDeuxTiers - (GrandYArrivee * InterRang))
                NouveauDessin.DrawLine(Trait, Largeur + X2, Y1, Largeur + PetitXArrivee, PetitYArrivee)
                If Indic Then
                    ZTD.XCar(NumeroHP) = PetitXArrivee
                    ZTD.YCar(NumeroHP) = PetitYArrivee
                End If
                GoTo FinPassage
TourSuivant:
                ' NumeroTour starts at 0 for each call, so every pass gets its own NbToursMax
                ' legs.
                NumeroTour += 1
                Y2 = CInt(HauteurMoinsDeuxTiers - (GrandYArrivee * InterRang))
                X1 = X2
                Y1 = CInt(HauteurMoinsDeuxTiers + DeuxInterRangDiv3)
                ' Each leg moves 2*Bight columns to the left. The last one is clipped at X 0 and
                ' ends on the pass's arrival row. The loop stops at X 0 or after NbToursMax legs.
                X2 = CInt(X1 - ((ZTC.Bight * 2) * InterColonne))
                If X2 < 0 Then
                    X2 = 0
                    Y2 = CInt(HauteurMoinsDeuxTiers - GrandYArrivee * InterRang)
                Else
                    Y2 = CInt(HauteurMoinsDeuxTiers - DeuxBightMoinsUnTiers * InterRang)
                End If
                NouveauDessin.DrawLine(Trait, Largeur + X1, Y1, Largeur + X2, Y2)
                If (X2 = 0) And Indic Then
                    ZTD.XCar(NumeroHP) = X2
                    ZTD.YCar(NumeroHP) = Y2
                End If
TestTourSuivant: If (X2 > 0) And (NumeroTour < NbToursMax) Then GoTo TourSuivant
            End If
FinPassage:
        End If
        If Indic Then
            Try : GestionNumeroPin(1, NumeroHP) : Catch ex As Exception : End Try
        End If
        ' No crossings are drawn while a matrix is being drawn or the pattern is marked
        ' incomplete.
        If ZTD.DessinMatrice Or ZTC.NoeudIncomplet Then Exit Sub
        ' Pass 1 has no crossings. The previous pass is redrawn with colour 0 and the current one
        ' with colour 1; FinirNoeud forces colour 2 for both.
        If NumeroHP > 2 Then CalculCroisement(NumeroHP - 1, IIf(FinirNoeud, 2, 0))
        If NumeroHP > 1 Then CalculCroisement(NumeroHP, IIf(FinirNoeud, 2, 1))
    End Sub
    ''' <summary>
    ''' Builds the three size submenus from the shared table and wires each item to Taille1_Click.
    ''' </summary>
    Private Sub CréationItemMenu()
        ' Slot 0 is unused. Slots 1-6 give line widths 1-6, slots 7-15 crossing lengths 4-12, and
        ' slots 16-26 crossing widths 2-12.
        Dim Tbl() As Integer = {0, 1, 2, 3, 4, 5, 6, 4, 5, 6, _
        7, 8, 9, 10, 11, 12, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12}
        Dim SubToolStripMenu As ToolStripMenuItem
        Dim Cpt As Integer
        Dim Unite As String
        ReDim ZTR.Item(Tbl.Length)
        SubToolStripMenu = EpaisseurTrait
        For Cpt = 1 To 6
            Unite = IIf(Tbl(Cpt) = 1, " Pixel", " Pixels")
            ' Tag and the item name carry the table slot, not the pixel value, so the handler can
            ' tell which group and size was picked.
            Dim MenuItem As New ToolStripMenuItem(Tbl(Cpt).ToString & Unite, Nothing, Nothing, MessageRessource.GetString("Message52") & Cpt.ToString)
            MenuItem.Tag = Cpt
            MenuItem.CheckOnClick = True
            If Information.LargeurTrait = Cpt Then MenuItem.Checked = True
            SubToolStripMenu.DropDownItems.Add(MenuItem)
            AddHandler MenuItem.Click, AddressOf Taille1_Click
        Next Cpt
        SubToolStripMenu = LongueurCroisement
        ' Unlike line widths, these items are checked by comparing against the pixel value, and
        ' they do not set CheckOnClick.
        For Cpt = 7 To 15
            Unite = IIf(Cpt = 1, " Pixel", " Pixels")
            Dim MenuItem As New ToolStripMenuItem(Tbl(Cpt).ToString & Unite, Nothing, Nothing, MessageRessource.GetString("Message52") & Cpt.ToString)
            MenuItem.Tag = Cpt
            If Information.LongCroise = Tbl(Cpt) Then MenuItem.Checked = True
            SubToolStripMenu.DropDownItems.Add(MenuItem)
            AddHandler MenuItem.Click, AddressOf Taille1_Click
        Next Cpt
        SubToolStripMenu = EpaisseurCroisement
        ' Slots 16-26 give crossing widths 2-12; the item is checked when
        ' Information.LargeurCroise equals the slot's value.
        For Cpt = 16 To 26
            Unite = IIf(Tbl(Cpt) = 1, " Pixel", " Pixels")
            Dim MenuItem As New ToolStripMenuItem(Tbl(Cpt).ToString & Unite, Nothing, Nothing, MessageRessource.GetString("Message52") & Cpt.ToString)
            MenuItem.Tag = Cpt
            If Information.LargeurCroise = Tbl(Cpt) Then MenuItem.Checked = True
            SubToolStripMenu.DropDownItems.Add(MenuItem)
            AddHandler MenuItem.Click, AddressOf Taille1_Click
        Next Cpt
    End Sub
    ''' <summary>
    ''' Mouse handler that toggles the crossing under the cursor and counts calls toward automatic
    ''' saves.
    ''' </summary>
    Public Sub DessinLibre(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim SourisX, SourisY As Integer
        Dim DeltaTestX, DeltaTestY As Integer
        Dim TestX As Integer
        Dim TestY As Integer
        Dim Altitude As Integer
        Dim PenGomme As Drawing.Pen
        Dim PenTrait As Drawing.Pen
        Dim PetitY As Integer
        Dim Cpt As Integer
        ' Clicks beyond ZTC.x2 or above ZTC.y2 skip the drawing but still count toward saves.
        If (e.X < ZTC.x2) And ((Hauteur - e.Y) + 4 < ZTC.y2) Then
            ' The row is rounded to the nearest row, and negative rows are clamped to 0.
            SourisY = CInt((Hauteur - DeuxInterRangDiv3 - e.Y) / InterRang)
            SourisX = (e.X - Largeur) / InterColonne
            If SourisY < 0 Then SourisY = 0
            DeltaTestX = SourisX Mod 2
            DeltaTestY = SourisY Mod 2
            If (SourisX > 0) And (SourisX < ZTC.Lead) Then
                ' Only cells whose column and row have the same parity are crossing positions. For
                ' example, (3,1) and (4,2) qualify, but (3,2) does not.
                If ((DeltaTestX = 0) And (DeltaTestY = 0)) _
                Or (DeltaTestX And DeltaTestY) Then
                    TestX = SourisX * InterColonne + Largeur
                    TestY = CInt(Hauteur - DeuxInterRangDiv3 - (SourisY / 2) * InterBight)
                    PetitY = CInt(HauteurMoinsDeuxTiers - DeuxBightMoinsUnTiers * InterRang + 1)
                    Altitude = CInt(LongTrait * 0.577)
                    PenGomme = New Pen(Color.FromArgb(Information.CouleurFond), Information.LargeurCroise * ZTC.Zoom)
                    PenTrait = New Pen(Color.FromArgb(Information.Couleur1Over), Information.LargeurCroise * ZTC.Zoom)
                    ' With Shift, Control or Alt alone, an empty cell is treated as state 1, so
                    ' the click goes straight to state 2.
                    If (sender.modifierkeys = Keys.Shift) _
                    OrElse (sender.modifierkeys = Keys.Control) OrElse (sender.modifierkeys = Keys.Alt) Then
                        ZTD.ToucheClavier = 0
                        If ZTC.ColumnRang(SourisX, SourisY) = 0 Then ZTC.ColumnRang(SourisX, SourisY) = 1
                    End If
                    ' States cycle 0, 1, 2, 1, 2. Each change erases the old stroke with the
                    ' background colour, restores the strand with Trait, and draws the opposite
                    ' stroke.
                    Select Case ZTC.ColumnRang(SourisX, SourisY)
                        Case 0
                            NouveauDessin.DrawLine(PenTrait, TestX - LongTrait, TestY + Altitude, TestX + LongTrait, TestY - Altitude)
                            ZTC.ColumnRang(SourisX, SourisY) = 1
                        Case 1
                            NouveauDessin.DrawLine(PenGomme, TestX - LongTrait, TestY + Altitude, TestX + LongTrait, TestY - Altitude)
                            NouveauDessin.DrawLine(Trait, TestX - LongTrait, TestY + Altitude, TestX + LongTrait, TestY - Altitude)
                            ' A stroke reaching above the turning row also calls Gomme for that
                            ' column.
                            If TestY - Altitude < PetitY Then
                                Gomme(TestX)
                            End If
                            NouveauDessin.DrawLine(PenTrait, TestX - LongTrait, TestY - Altitude, TestX + LongTrait, TestY + Altitude)
                            ZTC.ColumnRang(SourisX, SourisY) = 2
                        Case 2
                            NouveauDessin.DrawLine(PenGomme, TestX - LongTrait, TestY - Altitude, TestX + LongTrait, TestY + Altitude)
                            NouveauDessin.DrawLine(Trait, TestX - LongTrait, TestY - Altitude, TestX + LongTrait, TestY + Altitude)
                            If TestY - Altitude < PetitY Then
                                Gomme(TestX)
                            End If
                            NouveauDessin.DrawLine(PenTrait, TestX - LongTrait, TestY + Altitude, TestX + LongTrait, TestY - Altitude)
                            ZTC.ColumnRang(SourisX, SourisY) = 1
                    End Select
                    ' Reassigning the bitmap makes the picture box show the new strokes.
                    PictureBox.Image = MyBitMap
                    PenGomme.Dispose() : PenTrait.Dispose()
                End If
            End If
        End If
        ' Calls 5, 10 and 15 save; the next call moves to the next backup slot and resets the
        ' counter.
        ZTC.CptPourSauvegarde += 1
        Select Case ZTC.CptPourSauvegarde
            Case 5, 10, 15
                FaireUneSauvegarde()
            ' The backup slot rotates modulo MaxSauvegarde. With a maximum of 5, slot 4 names the
            ' file ending in 4.Rkb and the next slot is 0.
            Case Is > 15
                Cpt = Information.RangSauvegarde
                ZTR.NomFichierSauv = Information.RepertoireTravail.Trim & MessageRessource.GetString("Message50") & Cpt.ToString & ".Rkb"
                Cpt = (Cpt + 1) Mod Information.MaxSauvegarde
                Information.RangSauvegarde = CByte(Cpt)
                Licence.SerialSauve()
                ZTC.CptPourSauvegarde = 0
        End Select
    End Sub
End Class
