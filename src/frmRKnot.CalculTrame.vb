Partial Public Class frmRKnot

#Region "Calcul du noeud : trame, croisements, lectures Over / Under"

    ' Grille : colonnes x = 0..L, rangs y = 0..2B-1. Le DP k part du rang s = (k - 1) * L mod 2B ;
    ' à sa position p = 1..L-1 il passe en x = p (k impair) ou x = L - p (k pair), y = s + p
    ' mod 2B. Un croisement est une case 1 <= x <= L-1 où x et y ont même parité.

    ' Code des croisements : 1 = le brin impair (gauche -> droite) passe dessus, 0 = le brin
    ' pair ; 2 = pas de croisement. Les tables RL en sont le complément.
    Public Sub CalculTrame()
        Dim x, y As Integer
        Dim Jetons() As String
        Select Case ZTC.TypeKnot
            Case 0, 1
                ReDim ZTC.TrameLR(ZTC.Lead - 1), ZTC.TrameRL(ZTC.Lead - 1)
                For x = 0 To ZTC.Lead - 1
                    ZTC.TrameLR(x) = ZTC.CodeHP1(x)
                    ZTC.TrameRL(x) = 1 - ZTC.TrameLR(x)
                Next
            Case 2
                ReDim ZTC.TrameLR(ZTC.Bight * 2 - 1), ZTC.TrameRL(ZTC.Bight * 2 - 1)
                For y = 0 To ZTC.Bight * 2 - 1
                    ZTC.TrameLR(y) = ZTC.CodeHP1(y + 1)
                    ZTC.TrameRL(y) = 1 - ZTC.TrameLR(y)
                Next
            Case 3
                ' Une ligne de CodeHP1 par rang, un jeton par colonne 1..L-1 ("-" ou absent = 2).
                ReDim ZTC.TrameNiLR(ZTC.Bight * 2 - 1, ZTC.Lead - 1), ZTC.TrameNiRL(ZTC.Bight * 2 - 1, ZTC.Lead - 1)
                For y = 0 To ZTC.Bight * 2 - 1
                    Jetons = New String() {}
                    If CodeHP1 IsNot Nothing AndAlso y < CodeHP1.Length Then Jetons = Split(Trim(CodeHP1(y)))
                    For x = 0 To ZTC.Lead - 1
                        ZTC.TrameNiLR(y, x) = 2
                        If x > 0 AndAlso (x + y) Mod 2 = 0 AndAlso x <= Jetons.Length Then
                            If Jetons(x - 1) = "0" Or Jetons(x - 1) = "1" Then ZTC.TrameNiLR(y, x) = Val(Jetons(x - 1))
                        End If
                        ZTC.TrameNiRL(y, x) = IIf(ZTC.TrameNiLR(y, x) = 2, 2, 1 - ZTC.TrameNiLR(y, x))
                    Next
                Next
        End Select
    End Sub

    ' TableDesC(x, y) = le DP qui rencontre le croisement (x, y) : le dernier des deux qui y
    ' passent, le noeud étant posé DP après DP ; 0 ailleurs.
    Public Sub CalculTableDesC()
        Dim k, p, x, y As Integer
        ReDim ZTC.TableDesC(ZTC.Lead, ZTC.Bight * 2 - 1)
        For k = 1 To ZTC.Bight * 2
            For p = 1 To ZTC.Lead - 1
                x = IIf(k Mod 2, p, ZTC.Lead - p)
                y = ((k - 1) * ZTC.Lead + p) Mod (ZTC.Bight * 2)
                If (x + y) Mod 2 = 0 Then ZTC.TableDesC(x, y) = k
            Next
        Next
    End Sub

    ' IndexNumber(r) = DP impair partant du rang r à gauche, IndexNumber(2B + r) = DP pair
    ' partant du rang r à droite, 0 sinon.
    Public Sub CalculIndexNumber()
        Dim k As Integer
        ReDim ZTC.IndexNumber(ZTC.Bight * 4 - 1)
        For k = 1 To ZTC.Bight * 2
            ZTC.IndexNumber(((k - 1) * ZTC.Lead) Mod (ZTC.Bight * 2) + IIf(k Mod 2, 0, ZTC.Bight * 2)) = k
        Next
    End Sub

    ' Colonne(k-1) et Row(k-1) : positions et rangs des croisements rencontrés par le DP k,
    ' chacun précédé d'un espace (CalculCroisement saute l'élément 0 du Split).
    Public Sub CalculRow()
        Dim k, p, x, y As Integer
        ReDim ZTC.Colonne(ZTC.Bight * 2 - 1), ZTC.Row(ZTC.Bight * 2 - 1)
        For k = 1 To ZTC.Bight * 2
            ZTC.Colonne(k - 1) = "" : ZTC.Row(k - 1) = ""
            For p = 1 To ZTC.Lead - 1
                x = IIf(k Mod 2, p, ZTC.Lead - p)
                y = ((k - 1) * ZTC.Lead + p) Mod (ZTC.Bight * 2)
                If (x + y) Mod 2 = 0 AndAlso ZTC.TableDesC(x, y) = k Then
                    ZTC.Colonne(k - 1) &= " " & p.ToString
                    ZTC.Row(k - 1) &= " " & y.ToString
                End If
            Next
        Next
    End Sub

    ' Lectures des DP pour le code du type : Resultat(2(k-1)) directe, Resultat(2(k-1)+1) du
    ' noeud inversé (O et U échangés). Types 0 et 1 : code de la colonne, 2 : du rang, 3 : de la
    ' case.
    Public Sub CalculUO(ByRef TmpStr() As String, ByRef i As Int32, ByRef Erreur As Int32)
        Dim k, p, x, y As Integer
        Dim Dessus As Boolean
        Dim Directe, Inverse As String
        ZTC.CptTotal = 0 : ZTC.CptOver = 0
        For k = 1 To ZTC.Bight * 2
            Directe = "" : Inverse = ""
            For p = 1 To ZTC.Lead - 1
                x = IIf(k Mod 2, p, ZTC.Lead - p)
                y = ((k - 1) * ZTC.Lead + p) Mod (ZTC.Bight * 2)
                If (x + y) Mod 2 = 0 AndAlso ZTC.TableDesC(x, y) = k Then
                    Dessus = (If(ZTC.TypeKnot = 3, ZTC.TrameNiLR(y, x), ZTC.TrameLR(If(ZTC.TypeKnot = 2, y, x))) = k Mod 2)
                    Directe &= IIf(Dessus, " O", " U")
                    Inverse &= IIf(Dessus, " U", " O")
                    ZTC.CptTotal += 1
                    If Dessus Then ZTC.CptOver += 1
                End If
            Next
            ZTC.Resultat(2 * k - 2) = Trim(Directe)
            ZTC.Resultat(2 * k - 1) = Trim(Inverse)
        Next
    End Sub

    Public Sub CalculDesUoRowCoded(ByRef TmpStr() As String, ByRef i As Int32, ByRef Erreur As Int32)
        CalculUO(TmpStr, i, Erreur)
    End Sub

    ' Type 3 : il faut 2B lignes et 0 ou 1 dans chaque case de croisement, sinon Erreur = 1
    ' (CalculTrame laisse 2 dans les cases des lignes ou jetons absents).
    Public Sub CalculDesUoNiRowNiCol(ByRef TmpStr() As String, ByRef i As Int32, ByRef Erreur As Int32)
        Dim x, y As Integer
        For y = 0 To ZTC.Bight * 2 - 1
            For x = 1 To ZTC.Lead - 1
                If (x + y) Mod 2 = 0 AndAlso ZTC.TrameNiLR(y, x) = 2 Then Erreur = 1
            Next
        Next
        If Erreur = 0 Then CalculUO(TmpStr, i, Erreur)
    End Sub

    ' En-tête des deux textes : noeud et type, lead et bight, séquences, pins et DP libres.
    Public Sub Entete(ByVal Periodique As String, ByVal Complementaire As String, ByRef TmpStr() As String, ByRef i As Int32)
        Dim Ligne As String
        Dim M As System.Resources.ResourceManager = MessageRessource
        For Each Ligne In New String() {M.GetString("Message2") & " : " & ZTC.NomRKnot & "    " & M.GetString("Message3") & " : " & ZTC.NomDesNoeuds(ZTC.TypeKnot), _
                M.GetString("Message4") & " : " & ZTC.Lead.ToString & "    " & M.GetString("Message5") & " : " & ZTC.Bight.ToString, _
                M.GetString("Message6") & " : " & Periodique, M.GetString("Message7") & " : " & Complementaire, _
                M.GetString("Message8") & " : " & txtPins.Text, M.GetString("Message9") & " : " & txtPins1.Text, _
                M.GetString("Message10") & " : " & ZTC.NbFreeRun.ToString, ""}
            ReDim Preserve TmpStr(i + 1)
            TmpStr(i) = Ligne : TmpStr(i + 1) = Ligne
            i += 2
        Next
    End Sub

    ' Une ligne par DP : "DP k  pin a -> pin b : lecture" ; TypNotation 1 compte les suites
    ' ("O U U O" donne "O1 U2 O1"). Ecriture et EcritureInverse réunissent les deux textes.
    Public Sub CalculUxOy(ByRef TmpStr() As String, ByRef i As Int32)
        Dim k, j, m, n As Integer
        Dim Lettres, Texte As String
        Dim Pin As String = MessageRessource.GetString("Message11")
        For k = 1 To ZTC.Bight * 2
            ReDim Preserve TmpStr(i + 1)
            For j = 0 To 1
                Texte = ZTC.Resultat(2 * k - 2 + j)
                Lettres = Texte.Replace(" ", "")
                If Information.TypNotation = 1 And Lettres <> "" Then
                    Texte = "" : n = 1
                    For m = 2 To Lettres.Length + 1
                        If m <= Lettres.Length AndAlso Mid(Lettres, m, 1) = Mid(Lettres, m - 1, 1) Then
                            n += 1
                        Else
                            Texte &= " " & Mid(Lettres, m - 1, 1) & n.ToString : n = 1
                        End If
                    Next
                End If
                TmpStr(i + j) = MessageRessource.GetString("Message1") & k.ToString & "  " & Pin & " " & ZTC.Pins(2 * k - 2).ToString _
                              & " -> " & Pin & " " & ZTC.Pins(2 * k).ToString & " : " & Trim(Texte)
            Next
            i += 2
        Next
        Dim Directe(i \ 2 - 1), Inverse(i \ 2 - 1) As String
        For j = 0 To i \ 2 - 1
            Directe(j) = TmpStr(2 * j) : Inverse(j) = TmpStr(2 * j + 1)
        Next
        ZTC.Ecriture = Join(Directe, vbCrLf)
        ZTC.EcritureInverse = Join(Inverse, vbCrLf)
    End Sub

#End Region

End Class
