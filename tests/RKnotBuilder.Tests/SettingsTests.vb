Imports RKnot_Builder.My

''' <summary>
''' Fichier des paramètres (RKnotBuilder.cfg), valeur de contrôle et code de licence refusé.
''' Chaque test rend à la fin le fichier, les paramètres et les valeurs de contrôle qu'il a trouvés.
''' </summary>
Public Class SettingsTests
    Implements IDisposable

    ' La fenêtre d'abord : elle crée ZTR.Gestion et ZTR.Lecture, que Dispose rend ensuite.
    Private ReadOnly Fenetre As frmRKnot = Principale()
    Private ReadOnly Fichier As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmRKnot).Assembly.Location), "RKnotBuilder.cfg")
    Private ReadOnly GardeFichier As Byte() = If(IO.File.Exists(Fichier), IO.File.ReadAllBytes(Fichier), Nothing)
    Private ReadOnly GardeInformation As Config = RKnotBuilderGlobal.Information
    Private ReadOnly GardeZTR As GestionRKnotBuilder = ZTR
    Private ReadOnly GardeGestion As String() = ZTR.Gestion?.Clone()
    Private ReadOnly GardeLecture As String() = ZTR.Lecture?.Clone()

    Public Sub Dispose() Implements IDisposable.Dispose
        If GardeFichier Is Nothing Then IO.File.Delete(Fichier) Else IO.File.WriteAllBytes(Fichier, GardeFichier)
        RKnotBuilderGlobal.Information = GardeInformation
        ZTR = GardeZTR : ZTR.Gestion = GardeGestion : ZTR.Lecture = GardeLecture
    End Sub

    <Fact>
    Public Sub SansFichier_ValeursParDefautEcrites()
        IO.File.Delete(Fichier)
        Call New RKnotSerial().SerialLecture()
        Assert.Equal(1024L, New IO.FileInfo(Fichier).Length)
        With RKnotBuilderGlobal.Information
            Assert.Equal("Microsoft Sans Serif", .FontlstRowCol)
            Assert.Equal(9, .Taille4)
            Assert.Equal(&HFFD3F1C7, .CouleurFond)
            Assert.Equal(New Byte() {1, 8, 6, 10, 1}, New Byte() {.LargeurTrait, .LongCroise, .LargeurCroise, .MaxSauvegarde, .PdfLance})
            Assert.Equal("", .RepertoireTravail)
            Assert.Equal("", .LicenceNom)
        End With
    End Sub

    <Fact>
    Public Sub Enregistrement_RelitCeQuiAEteEcrit()
        Dim Serial As New RKnotSerial()
        IO.File.Delete(Fichier) : Serial.SerialLecture()
        RKnotBuilderGlobal.Information.CouleurFond = Color.Navy.ToArgb()
        RKnotBuilderGlobal.Information.LicenceNom = "Hélène"
        RKnotBuilderGlobal.Information.RepertoireTravail = "/tmp/noeuds"
        Serial.SerialSauve()
        RKnotBuilderGlobal.Information = New Config()
        Serial.SerialLecture()
        With RKnotBuilderGlobal.Information
            Assert.Equal(Color.Navy.ToArgb(), .CouleurFond)
            Assert.Equal("Hélène", .LicenceNom.Trim)
            ' une chaîne vide doit revenir blanche (Load teste l'identité avec Trim)
            Assert.Equal("", .LicencePrenom.Trim)
            Assert.Equal("/tmp/noeuds", .RepertoireTravail.Trim)
            Assert.Equal(8, .LongCroise)
        End With
    End Sub

    <Fact>
    Public Sub Controle_EgalSiIntact_DiffereApresRetoucheALaMain()
        Dim Serial As New RKnotSerial(), Controle As New RKnotThread()
        ZTR.Gestion = New String(2) {} : ZTR.Lecture = New String(1) {}
        IO.File.Delete(Fichier) : Serial.SerialLecture()
        ' un nom hors page 1252 et une police plus longue que son champ, signés puis relus
        RKnotBuilderGlobal.Information.LicenceNom = "Łukasz"
        RKnotBuilderGlobal.Information.FontlstRowCol = New String("P"c, 40)
        Controle.Verif(1, RKnotBuilderGlobal.Information.Ctrl)
        Serial.SerialSauve() : Serial.SerialLecture()
        Demarrer(Controle)
        Assert.Matches("^[0-9A-F]{8}$", ZTR.Gestion(0))
        Assert.Equal(ZTR.Gestion(0), ZTR.Gestion(1))
        Assert.Equal(1, ZTR.Information)

        Dim Octets = IO.File.ReadAllBytes(Fichier)
        Octets(1) = AscW("X"c)
        IO.File.WriteAllBytes(Fichier, Octets)
        Serial.SerialLecture()
        Demarrer(Controle)
        Assert.NotEqual(ZTR.Gestion(0), ZTR.Gestion(1))
        Assert.Equal(0, ZTR.Information)
        ' la relecture du fichier seule suffit aussi à refuser
        Controle.ValidRKnot(0)
        Assert.Equal(0, ZTR.Information)
    End Sub

    <Fact>
    Public Sub CodeSaisi_RefuseLeProgrammeResteEnDemonstration()
        Dim f = Fenetre
        With RKnotBuilderGlobal.Information
            .LicenceNom = "Dupont" : .LicencePrenom = "Jean" : .LicenceEmail = "jean.dupont@exemple.fr"
        End With
        f.DemandeToolStripMenuItem.Tag = 1
        f.DemandeToolStripMenuItem.PerformClick()
        Dim Licence = MyProject.Forms.frmRKnotBuilderLicence
        Licence.txtCode.Text = "ABCDE12345"
        f.Label9.Text = ""
        Licence.btnemail.PerformClick()
        Assert.True(Attendre(Function() f.Label9.Text <> ""))
        Dim Demonstration = New System.Resources.ResourceManager("RKnot_Builder.MessageDivers", GetType(frmRKnot).Assembly).GetString("Message54", Threading.Thread.CurrentThread.CurrentUICulture)
        Assert.Equal(Demonstration, f.Label9.Text)
        Assert.Equal(0, ZTR.Reponse)
        Assert.True(f.DémoToolStripMenuItem.Available)
    End Sub

    ' Type de noeud au démarrage "Codage en rang" : à l'ouverture suivante de la fenêtre principale,
    ' il est coché et sa zone de séquence montrée.
    <Fact>
    Public Sub TypeDeDemarrage_CocheAuDemarrageSuivant()
        RKnotBuilderGlobal.Information.TypDemarrage = 2
        Call New RKnotSerial().SerialSauve()
        Using f As New frmRKnot()
            f.Show()
            Assert.True(f.radRKnot3.Checked)
            Assert.True(f.txtCodeHP1.Visible)
            Assert.True(f.Enabled)
        End Using
    End Sub

    ' Ce que font les threads de démarrage puis Timer2_Tick.
    Private Sub Demarrer(ByVal Controle As RKnotThread)
        For Rang = 0 To 1
            Controle.RKnotBuilder(Rang) : Controle.CalculKnot(Rang)
        Next
        Controle.ValidRKnot(If(ZTR.Gestion(0) = ZTR.Gestion(1), 0, 1))
    End Sub

End Class
