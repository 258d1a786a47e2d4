' PROVISOIRE (issue 8) : frmRKnot.10.vb est exclu de la compilation tant que cPDF manque
Partial Public Class frmRKnot
    Private Delegate Sub Affichage(ByVal A As String, ByVal Indic As Integer)
End Class
