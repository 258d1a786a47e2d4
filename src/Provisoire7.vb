' PROVISOIRE (issue 7) : à remplacer par les membres réels de frmRKnot
Partial Public Class frmRKnot
    Public Sub TracageCadre()
    End Sub
    Public Sub Miniature()
    End Sub
End Class
