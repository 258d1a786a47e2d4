' TENANT-LIEU : le service de licence de l'éditeur ne peut pas être obtenu. Cette classe en tient
' la place pour RKnotThread.CtrlCode ; elle refuse tous les codes, le programme reste donc en mode
' démonstration. Aucune clé n'existe et aucun réglage ne la fait accepter un code.
Public Class ServiceLicence
    Public Shared Function CodeValide(ByVal Nom As String, ByVal Prenom As String, ByVal Email As String, ByVal Code As String) As Boolean
        Return False
    End Function
End Class
