''' <summary>
''' Créée par frmRKnotBuilderLicence (Erreur), qui n'en appelle rien : la classe n'a pas de membre.
''' </summary>
Public Class RKnotCalcul
End Class
