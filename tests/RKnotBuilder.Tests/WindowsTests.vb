Imports RKnot_Builder.My

''' <summary>
''' Les fenêtres secondaires s'ouvrent depuis la fenêtre principale, avec leurs ressources :
''' textes en français, contrôles visibles dans leur conteneur, sans chevauchement.
''' </summary>
Public Class WindowsTests

    ' Premier défaut de disposition trouvé ("" si aucun) : contrôle visible hors de son conteneur,
    ' chevauchant un voisin, ou étiquette ou bouton sans texte.
    Private Shared Function Defaut(ByVal Conteneur As Control) As String
        Dim Visibles = Conteneur.Controls.Cast(Of Control)().Where(Function(c) c.Visible).ToList()
        For Each c In Visibles
            If Not Conteneur.ClientRectangle.Contains(c.Bounds) Then Return c.Name & " sort de " & Conteneur.Name
            If (TypeOf c Is Label OrElse TypeOf c Is ButtonBase) AndAlso c.Text.Trim = "" Then Return c.Name & " sans texte"
            For Each v In Visibles
                If v IsNot c AndAlso v.Bounds.IntersectsWith(c.Bounds) Then Return c.Name & " chevauche " & v.Name
            Next
            Dim d = Defaut(c)
            If d <> "" Then Return d
        Next
        Return ""
    End Function

    <Fact>
    Public Sub MainWindowShowsTheKnotInputAfterTheSplash()
        Dim f = Fenetres.Principale()
        Assert.True(f.MenuStrip1.Enabled)
        Assert.False(f.MainLayoutPanel.Visible)
        Assert.True(f.Label9.Visible)
        Assert.Equal("Tête de Turc", f.radRKnot1.Text)
        Assert.Equal("17L x 4B    --    Tête de Turc", f.K60.Text)
        Assert.Equal("", Defaut(f.TabPage1))
    End Sub

    <Fact>
    Public Sub ConfigurationOpensFromItsMenu()
        Dim f = Fenetres.Principale()
        Dim Vue As frmRKnotConfiguration = Nothing, Constat As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Vue = Application.OpenForms.OfType(Of frmRKnotConfiguration)().FirstOrDefault()
                               If Vue Is Nothing OrElse Not Vue.Visible Then Exit Sub
                               t.Stop()
                               Constat = Vue.Text & "|" & Vue.radLang1.Text & "|" & Vue.OK_Button.Text & "|" & Defaut(Vue)
                               Vue.Cancel_Button.PerformClick()
                           End Sub
        t.Start()
        f.ConfigurationToolStripMenuItem.PerformClick()
        t.Dispose()
        Assert.Equal("Configuration|Français|OK|", Constat)
    End Sub

    <Fact>
    Public Sub LicenceFormOpensFromItsMenu()
        Dim f = Fenetres.Principale()
        f.DemandeToolStripMenuItem.PerformClick()
        Dim Vue = MyProject.Forms.frmRKnotBuilderLicence
        Fenetres.Attendre(Function() Vue.Visible)
        Try
            Assert.True(Vue.Visible)
            Assert.Equal("Licence RKnot Builder", Vue.Text)
            Assert.Equal("Nom :", Vue.lblNom.Text)
            Assert.Equal("", Defaut(Vue))
        Finally
            Vue.Cancel.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheAssemblyInformation()
        Dim f = Fenetres.Principale()
        f.AProposDeRKnotBuilderToolStripMenuItem.PerformClick()
        Dim Vue = MyProject.Forms.frmRKnotBuilderAPropos
        Fenetres.Attendre(Function() Vue.Visible)
        Try
            Assert.Equal("RKnot Builder", Vue.LabelProductName.Text)
            Assert.Equal("Version 3.0.0.0", Vue.LabelVersion.Text)
            Assert.Equal("Copyright © IxveTia 2009", Vue.LabelCopyright.Text)
            Assert.Equal("IxveTia", Vue.LabelCompanyName.Text)
            Assert.Equal("", Defaut(Vue))
        Finally
            Vue.OKButton.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub PostItOpensFromTheDrawingToolbar()
        Dim f = Fenetres.Principale()
        f.btnPostIt.PerformClick()
        Dim Vue = MyProject.Forms.frmRKnotBuilderPostIt
        Fenetres.Attendre(Function() Vue.Visible)
        Try
            Assert.True(Vue.Visible)
            Assert.NotNull(Vue.BackgroundImage)
            Assert.NotNull(Vue.btnEffacer.BackgroundImage)
        Finally
            Vue.btnEffacer.PerformClick()
        End Try
        Assert.Equal(0, ZTC.PostIt)
    End Sub

    ' Nom de deux lettres puis Tab : l'icône d'erreur s'affiche et le curseur reste dans le nom,
    ' sans que les zones invalides se renvoient le focus (débordement de pile sous Mono).
    <Fact>
    Public Sub LicenceNomTropCourt_LeCurseurResteDansLeNom()
        Dim f = Fenetres.Principale()
        f.DemandeToolStripMenuItem.Tag = 0
        f.DemandeToolStripMenuItem.PerformClick()
        Dim Vue = MyProject.Forms.frmRKnotBuilderLicence
        Fenetres.Attendre(Function() Vue.Visible)
        Try
            Vue.txtNom.Select()
            Vue.txtNom.Text = "Li"
            Vue.SelectNextControl(Vue.txtNom, True, True, True, True)
            Assert.Same(Vue.txtNom, Vue.ActiveControl)
            Assert.NotEqual("", Vue.ErrorProvider.GetError(Vue.txtNom))
        Finally
            Vue.Cancel.PerformClick()
        End Try
    End Sub

    ' Racine II du Démo 17L x 4B (13L x 3B) : refusée comme par Calculer, message de démonstration.
    <Fact>
    Public Sub RacineDuDemo_RefuseeEnDemonstration()
        Dim f = Fenetres.Principale()
        f.tabRKnot.SelectTab(0)
        f.K60.PerformClick()
        Assert.Equal("13", f.txtEnlargRootLeadII.Text)
        f.btnRacineTypeII.PerformClick()
        Assert.Equal("", f.txtLead.Text)
        Assert.Equal(MessageDivers("Message40"), f.Warning.GetError(f.lblLead))
    End Sub

    ' Un fichier de type inconnu (9, comme le Tag d'un noeud Démo) est refusé ; l'ouverture suivante
    ' par le même menu garde la limite de démonstration : 17L x 4B refusé.
    <Fact>
    Public Sub OuvrirTypeInconnu_LaLimiteReste()
        Dim f = Fenetres.Principale()
        Dim Inconnu = IO.Path.Combine(IO.Path.GetTempPath(), "Inconnu" & Guid.NewGuid.ToString("N") & ".Rkb")
        Dim Petit = IO.Path.Combine(IO.Path.GetTempPath(), "Petit" & Guid.NewGuid.ToString("N") & ".Rkb")
        IO.File.WriteAllText(Inconnu, "17 4 9" & vbCrLf)
        IO.File.WriteAllText(Petit, "17 4 0" & vbCrLf)
        Try
            For Each Fichier In {Inconnu, Petit}
                Using Repondre(Fichier)
                    f.OuvrirToolStripMenuItem.PerformClick()
                End Using
            Next
            Assert.Equal("", f.txtLead.Text)
            Assert.Equal(MessageDivers("Message40"), f.Warning.GetError(f.lblLead))
        Finally
            IO.File.Delete(Inconnu) : IO.File.Delete(Petit)
        End Try
    End Sub

End Class
