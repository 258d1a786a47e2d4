Partial Public Class frmRKnot

#Region "Calcul du noeud : paramètres, pins, élargissement"

    ' Lead et Bight saisis, leur PGCD et le nom du RKnot (onglet, post-it, édition, PDF).
    Public Sub Initialisation(ByVal Lead As String, ByVal Bight As String)
        ZTC.Lead = Val(Lead)
        ZTC.Bight = Val(Bight)
        ZTC.ControlPGCD = FonctionDiversC.FonctionC.Pgcd(ZTC.Lead, ZTC.Bight)
        ZTC.NomRKnot = "RKnot " & ZTC.Lead.ToString & "L x " & ZTC.Bight.ToString & "B"
    End Sub

    ' DeltaC = inverse de L modulo B, DeltaP = inverse de B modulo L, pas des pins et avance
    ' des pins sur un bord par période. Lead et Bight doivent être premiers entre eux.
    Public Sub CalculDelta()
        Dim d As Long
        For d = 1 To ZTC.Bight
            If (ZTC.Lead * d) Mod ZTC.Bight = 1 Then ZTC.DeltaC = d
        Next
        For d = 1 To ZTC.Lead
            If (ZTC.Bight * d) Mod ZTC.Lead = 1 Then ZTC.DeltaP = d
        Next
        ' Un DP impair monte de L rangs, soit L \ 2 pins ; un DP pair part d'un rang de la
        ' parité de L, d'où (L + 1) \ 2.
        ReDim ZTC.PinStep(1)
        ZTC.PinStep(0) = (ZTC.Lead \ 2) Mod ZTC.Bight
        ZTC.PinStep(1) = ((ZTC.Lead + 1) \ 2) Mod ZTC.Bight
        ZTC.PlusLB = ZTC.Lead Mod ZTC.Bight
        ZTC.MoinsLB = (ZTC.Bight - ZTC.Lead Mod ZTC.Bight) Mod ZTC.Bight
    End Sub

    ' Le DP k part du rang (k - 1) * L mod 2B, à gauche (bas) si k est impair, à droite (haut)
    ' sinon ; le point du rang r est la pin r \ 2 + 1. Pins(2(k-1)) et Pins(2(k-1)+1) tiennent
    ' la pin de départ du DP k et Pins(4B), Pins(4B+1) celle du DP 1 : le noeud se ferme.
    Public Sub TraitementPins(ByRef Bas As String, ByRef Haut As String)
        Dim k As Long
        Dim PinsBas(ZTC.Bight - 1) As String
        Dim PinsHaut(ZTC.Bight - 1) As String

        ReDim ZTC.Pins(ZTC.Bight * 4 + 1)
        For k = 1 To ZTC.Bight * 2 + 1
            ZTC.Pins(2 * k - 2) = (((k - 1) * ZTC.Lead) Mod (ZTC.Bight * 2)) \ 2 + 1
            ZTC.Pins(2 * k - 1) = ZTC.Pins(2 * k - 2)
            If k <= ZTC.Bight * 2 Then
                If k Mod 2 Then PinsBas(k \ 2) = ZTC.Pins(2 * k - 2).ToString Else PinsHaut(k \ 2 - 1) = ZTC.Pins(2 * k - 2).ToString
            End If
        Next
        Bas = Join(PinsBas, "  -  ")
        Haut = Join(PinsHaut, "  -  ")
    End Sub

    ' Renvoie C + 1 si la période C + 1 (DP 2C + 1 et 2C + 2) rencontre un croisement, 0 sinon.
    ' La boucle de btnRKnot_Click part de C = 0 : la table des croisements n'est faite qu'alors.
    Public Function CalculC(ByVal Lead As Long, ByVal Bight As Long, ByVal C As Long) As Integer
        Dim DP As Integer
        If C = 0 Then CalculTableDesC()
        For Each DP In ZTC.TableDesC
            If DP = 2 * C + 1 Or DP = 2 * C + 2 Then Return CInt(C + 1)
        Next
        Return 0
    End Function

    ' Les deux noeuds (l, q), 0 < l < L, 0 <= q < B, dont l'élargissement donne le noeud
    ' courant : q * L - l * B = 1 pour (LMax, QMax) et l * B - q * L = 1 pour (LMin, QMin).
    Public Sub Enlarging_UP(ByVal Lead As Long, ByVal Bight As Long, ByRef QMax As Long, ByRef LMax As Long, ByRef QMin As Long, ByRef LMin As Long)
        Dim l As Long
        For l = 1 To Lead - 1
            If (l * Bight + 1) Mod Lead = 0 Then LMax = l : QMax = (l * Bight + 1) \ Lead
            If (l * Bight - 1) Mod Lead = 0 Then LMin = l : QMin = (l * Bight - 1) \ Lead
        Next
    End Sub

    ' La racine est le plus grand des deux noeuds ; l'autre est mis à 0.
    Public Sub Racine(ByRef LMax As Long, ByRef LMin As Long, ByRef QMax As Long, ByRef QMin As Long)
        If LMax + QMax > LMin + QMin Then
            LMin = 0 : QMin = 0
        Else
            LMax = 0 : QMax = 0
        End If
    End Sub

    ' Affichage des erreurs de tous les Catch de frmRKnot.
    Public Sub GestionErreur(ByVal ex As Exception)
        MsgBox(ex.Message, MsgBoxStyle.Exclamation, MessageRessource.GetString("Message16"))
    End Sub

#End Region

End Class
