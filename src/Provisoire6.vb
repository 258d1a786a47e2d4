' PROVISOIRE (issue 6) : à remplacer par les membres réels de frmRKnot
Partial Public Class frmRKnot
    Public Sub GestionErreur(ByVal ex As Exception)
        MsgBox(ex.Message)
    End Sub
    Public Sub Initialisation(ByVal Lead As String, ByVal Bight As String)
    End Sub
    Public Sub CalculDelta()
    End Sub
    Public Sub TraitementPins(ByRef Bas As String, ByRef Haut As String)
    End Sub
    Public Function CalculC(ByVal Lead As Long, ByVal Bight As Long, ByVal C As Long) As Integer
        Return 1
    End Function
    Public Sub CalculTrame()
    End Sub
    Public Sub CalculTableDesC()
    End Sub
    Public Sub CaculIndexNumber()
    End Sub
    Public Sub CalculRow()
    End Sub
    Public Sub CalculUO(ByRef TmpStr() As String, ByRef i As Int32, ByRef Erreur As Int32)
    End Sub
    Public Sub CalculDesUoRowCoded(ByRef TmpStr() As String, ByRef i As Int32, ByRef Erreur As Int32)
    End Sub
    Public Sub CalculDesUoNiRowNiCol(ByRef TmpStr() As String, ByRef i As Int32, ByRef Erreur As Int32)
    End Sub
    Public Sub Entete(ByVal Periodique As String, ByVal Complementaire As String, ByRef TmpStr() As String, ByRef i As Int32)
    End Sub
    Public Sub CalculUxOy(ByRef TmpStr() As String, ByRef i As Int32)
    End Sub
    Public Sub Enlarging_UP(ByVal Lead As Long, ByVal Bight As Long, ByRef QMax As Long, ByRef LMax As Long, ByRef QMin As Long, ByRef LMin As Long)
    End Sub
    Public Sub Racine(ByRef LMax As Long, ByRef LMin As Long, ByRef QMax As Long, ByRef QMin As Long)
    End Sub
End Class
