Namespace Global.FonctionDiversC

    ''' <summary>
    ''' Fonctions diverses partagées : PGCD, contrôle avant dessin et sélection d'une colonne ou
    ''' d'un rang de la grille pendant le dessin libre.
    ''' </summary>
    Public Class FonctionC

        ' Plus grand commun diviseur (algorithme d'Euclide) ; Pgcd(n, 0) = n.
        Public Shared Function Pgcd(ByVal a As Long, ByVal b As Long) As Long
            Dim Reste As Long
            a = Math.Abs(a) : b = Math.Abs(b)
            Do While b <> 0
                Reste = a Mod b : a = b : b = Reste
            Loop
            Return a
        End Function

        ' Renvoie 1 (ne pas dessiner) si le noeud est trop petit ou si la trame n'a pas la taille
        ' d'un noeud calculé de ce type, 0 sinon.
        Public Shared Function controleavantdessinc(ByVal Lead As Long, ByVal Bight As Long, _
                                                    ByVal TypeKnot As Integer, ByVal Matrix As Integer) As Integer
            Dim Taille As Long
            If Lead < 2 Or Bight < 2 Then Return 1
            Select Case TypeKnot
                Case 0, 1
                    Taille = Lead
                Case 2
                    Taille = 2 * Bight
                Case 3
                    Taille = 2 * Bight * Lead
                Case Else
                    Return 1
            End Select
            Return IIf(Matrix = Taille, 0, 1)
        End Function

        ' Colonne de la grille sous l'abscisse X(0), sélectionnée sur toute sa hauteur.
        Public Shared Function CalculColonne(ByVal X() As Integer, ByVal Largeur As Integer, ByVal InterColonne As Integer, _
                                             ByVal Lead As Long, ByVal Bight As Long, _
                                             ByVal Rang() As Integer, ByVal Colonne() As Integer) As Integer
            Dim c As Integer = CInt((X(0) - Largeur) / InterColonne)
            c = Math.Max(1, Math.Min(CInt(Lead) - 1, c))
            Colonne(0) = c : Colonne(1) = c
            Rang(0) = 0 : Rang(1) = CInt(2 * Bight - 1)
            Return Rang(1) - Rang(0) + 1
        End Function

        ' Rang de la grille sous l'ordonnée Y(0), sélectionné sur toute sa largeur.
        Public Shared Function CalculRang(ByVal Y() As Integer, ByVal Hauteur As Integer, ByVal DeuxInterRangDiv3 As Double, _
                                          ByVal InterRang As Double, ByVal Lead As Long, ByVal Bight As Long, _
                                          ByVal Rang() As Integer, ByVal Colonne() As Integer) As Integer
            Dim r As Integer = CInt((Hauteur - DeuxInterRangDiv3 - Y(0)) / InterRang)
            r = Math.Max(0, Math.Min(CInt(2 * Bight - 1), r))
            Rang(0) = r : Rang(1) = r
            Colonne(0) = 1 : Colonne(1) = CInt(Lead - 1)
            Return Colonne(1) - Colonne(0) + 1
        End Function

    End Class

End Namespace
