Imports RKnot_Builder.RKnotBuilderGlobal
Imports PdfSharpCore.Pdf
Imports PdfSharpCore.Pdf.IO

''' <summary>
''' Le bouton PDF de la barre d'outils (ImpressionPdf) sur la fenêtre principale.
''' </summary>
Public Class PdfTests

    ' InitPdf écrit « RKnot Builder V3.pdf » dans le dossier du programme.
    Private ReadOnly Fichier As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(GetType(frmRKnot).Assembly.Location), "RKnot Builder V3.pdf")

    Private Function Pages(ByVal f As frmRKnot) As PdfDocument
        System.IO.File.Delete(Fichier)
        f.ToolStripButton3.PerformClick()
        Return PdfReader.Open(Fichier, PdfDocumentOpenMode.Import)
    End Function

    <Fact>
    Public Sub UnNoeudCalculeDonneLaPageDeGardeEtLesPagesDeSesRangs()
        Dim f = Principale()
        Information.PdfLance = 0
        Try
            ' 17L 4B, A4 portrait : 8 rangs tiennent sur une page après la page de garde.
            Information.PdfFormat = 0 : Information.pdfOrientation = 0
            f.K60.PerformClick()
            Assert.Equal(8, f.lstResultat.Items.Count)
            Using d = Pages(f)
                Assert.Equal(2, d.PageCount)
                Assert.True(d.Pages(0).Height.Point > d.Pages(0).Width.Point)
            End Using
            ' 14L 15B, A5 paysage : 24 rangs d'une ligne par page, les 30 rangs en prennent deux.
            Information.PdfFormat = 2 : Information.pdfOrientation = 1
            f.K63.PerformClick()
            Assert.Equal(30, f.lstResultat.Items.Count)
            Using d = Pages(f)
                Assert.Equal(3, d.PageCount)
                Assert.True(d.Pages(2).Width.Point > d.Pages(2).Height.Point)
            End Using
        Finally
            Information.PdfFormat = 0 : Information.pdfOrientation = 0
        End Try
    End Sub

    <Fact>
    Public Sub SansNoeudRienNEstEcrit()
        Dim f = Principale()
        Information.PdfLance = 0
        f.NouveauToolStripButton.PerformClick()
        System.IO.File.Delete(Fichier)
        f.ToolStripButton3.PerformClick()
        Assert.False(System.IO.File.Exists(Fichier))
        Assert.Equal(RKnot_Builder.My.Resources.MessageDivers.Message41, f.Warning.GetError(f.lblWarning))
    End Sub
End Class
