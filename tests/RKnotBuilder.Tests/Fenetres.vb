Imports RKnot_Builder.My
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Ouvre la fenêtre principale comme le programme le fait (instance par défaut), laisse courir
''' l'écran d'accueil et ses minuteries, et fait tourner la boucle de messages pour les tests.
''' </summary>
Friend Module Fenetres

    ' Fait tourner la boucle de messages jusqu'à ce que la condition soit vraie (ou le délai passé).
    Friend Function Attendre(ByVal Condition As Func(Of Boolean), Optional ByVal DelaiMs As Integer = 20000) As Boolean
        Dim Chrono = Diagnostics.Stopwatch.StartNew()
        Do Until Condition()
            If Chrono.ElapsedMilliseconds > DelaiMs Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Application.DoEvents()
        Return True
    End Function

    ' La fenêtre principale, ouverte une fois pour toute la série, accueil terminé.
    Friend Function Principale() As frmRKnot
        Dim f As frmRKnot = MyProject.Forms.frmRKnot
        If Not f.Visible Then f.Show()
        Attendre(Function() f.MenuStrip1.Enabled AndAlso Not (f.Timer.Enabled OrElse f.Timer1.Enabled OrElse f.Timer2.Enabled), 30000)
        Attendre(Function() False, 300)
        Return f
    End Function

End Module
