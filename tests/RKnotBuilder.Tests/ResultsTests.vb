Imports RKnot_Builder.RKnotBuilderGlobal

''' <summary>
''' Onglets des résultats : l'en-tête de la liste, l'onglet refusé quand Lead et Bight ne
''' sont pas premiers entre eux, et la première inversion du texte des Données.
''' </summary>
Public Class ResultsTests

    ' Choisit un noeud du menu Démo, comme l'utilisateur (le curseur dans la saisie du Lead).
    Private Shared Function Demo(ByVal Choix As Func(Of frmRKnot, ToolStripMenuItem)) As frmRKnot
        Dim f As frmRKnot = Principale()
        f.tabRKnot.SelectTab(0)
        f.txtLead.Select()
        Choix(f).PerformClick()
        Attendre(Function() False, 100)
        Return f
    End Function

    ' Nombre de couleurs à l'écran sur une ligne du milieu de l'en-tête de la liste (une seule s'il
    ' n'est pas dessiné).
    Private Shared Function CouleursEntete(ByVal f As frmRKnot) As Integer
        Using Image As New Bitmap(300, 1)
            Using g = Graphics.FromImage(Image)
                g.CopyFromScreen(f.lstResultat.PointToScreen(New Point(0, 10)), Point.Empty, Image.Size)
            End Using
            Return Enumerable.Range(0, 300).Select(Function(x) Image.GetPixel(x, 0).ToArgb).Distinct().Count()
        End Using
    End Function

    <Fact>
    Public Sub EnTete_VisibleApresUnCalculFaitOngletCache()
        Dim f = Demo(Function(x) x.K60)
        f.tabRKnot.SelectTab(2) : Attendre(Function() False, 300)
        Demo(Function(x) x.K61)
        f.tabRKnot.SelectTab(2) : Attendre(Function() False, 300)
        Assert.Equal("Over : 71  Under : 41", f.lstResultat.Columns(2).Text)
        Assert.True(CouleursEntete(f) > 1)
    End Sub

    <Fact>
    Public Sub PgcdDifferentDe1_OngletRefuseSaisieReste()
        Dim f = Demo(Function(x) x.K60)
        f.radRKnot1.PerformClick()
        f.txtLead.Text = "21"
        f.txtBight.Text = "27"
        f.tabRKnot.SelectTab(3)
        Attendre(Function() False, 100)
        Assert.Equal(0, f.tabRKnot.SelectedIndex)
        Assert.True(f.TabPage1.Visible)
        Assert.False(f.tabRKnot.TabPages(3).Visible)
        Demo(Function(x) x.K60)
    End Sub

    ' 17L 4B montre la lecture inversée (moins de Over) : le premier appui montre la lecture directe.
    <Fact>
    Public Sub Inverser_LePremierAppuiBasculeLeTexte()
        Dim f = Demo(Function(x) x.K60)
        f.tabRKnot.SelectTab(1)
        Assert.Equal(ZTC.EcritureInverse, f.txtResultat.Text)
        f.btnInverse.PerformClick()
        Assert.Equal(ZTC.Ecriture, f.txtResultat.Text)
    End Sub

End Class
