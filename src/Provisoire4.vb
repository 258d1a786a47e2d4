' PROVISOIRE (issue 4) : à remplacer par RKnotSerial.vb, RKnotThread.vb, RKnotCalcul.vb
Public Class RKnotSerial
    Public Sub SerialLecture()
    End Sub
    Public Sub SerialSauve()
    End Sub
End Class
Public Class RKnotThread
    Public Event FinDuThread(ByVal Info As String, ByVal Retour As Int32)
    Public Sub Verif(ByVal Mode As Integer, ByRef Ctrl As String)
    End Sub
    Public Sub RKnotBuilder(ByVal Rang As Int32)
    End Sub
    Public Sub CalculKnot(ByVal Rang As Int32)
    End Sub
    Public Sub ValidRKnot(ByVal Retour As Int32)
    End Sub
    Public Sub CtrlCode(ByVal Info As String)
    End Sub
End Class
Public Class RKnotCalcul
End Class
