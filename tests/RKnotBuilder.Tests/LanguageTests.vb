Imports RKnot_Builder.My

''' <summary>
''' Langue de l'interface : choisie dans les paramètres, elle vaut à la création suivante de la
''' fenêtre principale pour ses textes et pour les messages (ressources satellites).
''' Le test rend à la fin le fichier, les paramètres et la culture qu'il a trouvés.
''' </summary>
Public Class LanguageTests
    Implements IDisposable

    Private ReadOnly Fichier As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmRKnot).Assembly.Location), "RKnotBuilder.cfg")
    Private ReadOnly GardeFichier As Byte() = If(IO.File.Exists(Fichier), IO.File.ReadAllBytes(Fichier), Nothing)
    Private ReadOnly GardeInformation As Config = RKnotBuilderGlobal.Information
    Private ReadOnly GardeZTR As GestionRKnotBuilder = ZTR
    Private ReadOnly GardeCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture

    Public Sub Dispose() Implements IDisposable.Dispose
        If GardeFichier Is Nothing Then IO.File.Delete(Fichier) Else IO.File.WriteAllBytes(Fichier, GardeFichier)
        RKnotBuilderGlobal.Information = GardeInformation
        ZTR = GardeZTR
        Threading.Thread.CurrentThread.CurrentUICulture = GardeCulture
    End Sub

    <Fact>
    Public Sub Allemand_FenetreEtMessageEnAllemand()
        RKnotBuilderGlobal.Information.Langage = 3
        Call New RKnotSerial().SerialSauve()
        Using f As New frmRKnot()
            Assert.Equal("&Datei", f.FichierToolStripMenuItem.Text)
            Assert.Equal("Eingabe", f.TabPage1.Text)
            Assert.Equal("Berechnen", f.btnRKnot.Text)
            Assert.StartsWith("Lead: Anzahl der Parten", f.THToolTip.GetToolTip(f.txtLead))
        End Using
        ' le texte de démonstration de l'accueil, tel que le contrôle de licence l'envoie
        Dim Recu As String = Nothing
        Dim Controle As New RKnotThread()
        AddHandler Controle.FinDuThread, Sub(Info As String, Retour As Integer) Recu = Info
        Controle.CtrlCode("")
        Assert.Equal("Demoversion", Recu)
    End Sub

End Class
