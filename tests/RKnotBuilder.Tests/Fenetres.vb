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

    ' Répond aux fenêtres modales de la prochaine commande : le dialogue de fichier reçoit ce nom,
    ' une boîte de message est fermée par OK (ou par la Réponse donnée). La minuterie rendue est à
    ' libérer après la commande.
    Friend Function Repondre(ByVal Nom As String, Optional ByVal Reponse As DialogResult = DialogResult.OK) As Timer
        Dim Minuterie As New Timer With {.Interval = 300}
        AddHandler Minuterie.Tick, Sub()
                                       For Each Dialogue As Form In Application.OpenForms
                                           If Dialogue.Modal Then
                                               Dim Saisie = Dialogue.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                                               If Saisie Is Nothing Then Dialogue.DialogResult = Reponse Else Saisie.Text = Nom : CType(Dialogue.AcceptButton, Button).PerformClick()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        Minuterie.Start()
        Return Minuterie
    End Function

    ' Message du programme (MessageDivers) dans la langue en cours.
    Friend Function MessageDivers(ByVal Nom As String) As String
        Return New System.Resources.ResourceManager("RKnot_Builder.MessageDivers", GetType(frmRKnot).Assembly).GetString(Nom)
    End Function

End Module
