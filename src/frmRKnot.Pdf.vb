' Produces a PDF report listing crossings through a cPDF object, with all positions given in
' points. InitPdf sets the document properties from the application's assembly info and from the
' stored page format and orientation. It then begins the document and draws a title banner and a
' separator rule on the first page. SautPagePdf finishes the current page with a footer, starts a
' new page with a logo and column headings, and passes the next row position back through PosY. A
' toolbar button starts the report through ImpressionPdf.
Option Explicit On

Imports FonctionDiversC

Partial Public Class frmRKnot

    Private Noeud As Bitmap
    Private Delegate Sub Affichage(ByVal Info As String, ByVal Indic As Integer)

    Public Sub InitPdf(ByVal wsPdf As cPDF)

        With wsPdf
            ' initialisation des parametres du rapport pdf
            .PDFTitle = "RKnot Builder V3"
            .PDFAuthor = "IxveTia"
            .PDFSubject = "Liste des Croisements"
            .PDFCreator = My.Application.Info.AssemblyName & " " & My.Application.Info.Copyright
            .PDFKeywords = "RKnot Builder, Noeud, Bonnets Turcs"
            .PDFFileName = My.Application.Info.DirectoryPath & "\RKnot Builder V3.pdf"
            ' The font metrics are loaded before the document begins, so that PDFGetStringWidth
            ' can measure text for centring.
            .PDFLoadAFM()
            .PDFConfirm = True
            .PDFView = True
            .PDFWaitForExit = False
            ' The stored preference values are cast directly to the cPDF enums, so they must hold
            ' valid members of those enums.
            .PDFFormatPage = CType(RKnotBuilderGlobal.Information.PdfFormat, cPDF.PDFFormatPgStr)
            .PDFOrientation = CType(RKnotBuilderGlobal.Information.pdfOrientation, cPDF.PDFOrientationStr)
            .PDFUnit = cPDF.PDFUnitStr.UNIT_PT
            .PDFZoomMode = cPDF.PDFZoomMd.ZOOM_DEFAULT
            .PDFLayoutMode = cPDF.PDFLayoutMd.LAYOUT_DEFAULT
            .PDFUseOutlines = False
            .PDFUseThumbs = False
            .PDFBeginDoc()
            ' creation de la page de garde
            .PDFSetFont(cPDF.PDFFontNme.FONT_ARIAL, 24, cPDF.PDFFontStl.FONT_BOLD)
            .PDFDrawColor = System.Drawing.Color.LightYellow
            .PDFTextColor = System.Drawing.Color.DarkBlue
            .PDFLineColor = System.Drawing.Color.DarkBlue
            .PDFLineStyle = cPDF.PDFStyleLgn.pPDF_SOLID
            .PDFLineWidth = 0.2
            .PDFDrawMode = cPDF.PDFDrawMd.DRAW_DRAWBORDER
            ' The banner is inset 80 points on each side. For example, on a page 600 points wide
            ' it spans x 80 to 520 and y 20 to 60.
            .PDFDrawRectangle(80, 20, .PDFPageWidth - 160, 40, Nothing)
            .PDFTextColor = System.Drawing.Color.DarkBlue
            ' Centring subtracts half the text width from the page middle. For example, a width of
            ' 600 and text 200 wide put the title at x 200.
            .PDFTextOut("RKnot Builder", .PDFPageWidth / 2 - .PDFGetStringWidth("RKnot Builder", Nothing, 24) / 2, 50)
            .PDFLineStyle = cPDF.PDFStyleLgn.pPDF_SOLID
            .PDFLineWidth = 1
            .PDFLeftMargin = 15
            .PDFRightMargin = 15
            ' This rule sits at y 90, below the banner, and matches the footer rule that
            ' SautPagePdf draws 30 points in from each edge.
            .PDFDrawLine(30, 90, .PDFPageWidth - 30, 90)
        End With
    End Sub
    ''' <summary>
    ''' PosY is ByRef so the caller gets back the first free row on the new page. PosX1 to PosX3 are
    ''' the x positions of the three heading columns.
    ''' </summary>
    Public Sub SautPagePdf(ByVal wsPDF As cPDF, ByVal CopyRight As String, ByRef PosY As Integer, ByVal PosX1 As Integer, ByVal PosX2 As Integer, ByVal PosX3 As Integer)
        Dim Logo As Bitmap

        With wsPDF

            ' Chargez le logo
            Logo = My.Resources.LogoIxvetia

            ' initialisation des parametres du rapport page 2
            .PDFTextColor = System.Drawing.Color.DarkBlue
            .PDFSetFont(cPDF.PDFFontNme.FONT_ARIAL, 8, cPDF.PDFFontStl.FONT_ITALIC)
            ' insertion du trait de base :
            PosY = CInt(.PDFPageHeight - 30)
            .PDFLineStyle = cPDF.PDFStyleLgn.pPDF_SOLID
            .PDFLineWidth = 1
            .PDFLeftMargin = 15
            .PDFRightMargin = 15
            .PDFDrawLine(30, PosY, .PDFPageWidth - 30, PosY)
            .PDFTextColor = System.Drawing.Color.DarkBlue
            ' The width is measured at size 8 to match the italic font set above, so the page
            ' number stays centred.
            .PDFTextOut("Page " & CStr(.PDFPageNumber), .PDFPageWidth / 2 - .PDFGetStringWidth("Page " & CStr(.PDFPageNumber), Nothing, 8) / 2, .PDFPageHeight - .PDFTextHeight - 5)
            .PDFTextOut(CopyRight, .PDFPageWidth - 170, .PDFPageHeight - .PDFTextHeight - 5)
            ' insertion du nouveau Logo
            .PDFEndPage()
            .PDFNewPage()
            .PDFImage(Logo, 70, 140, 100, 100, Nothing)
            PosY = 40
            ' insertion des entetes
            .PDFTextColor = System.Drawing.Color.DarkBlue
            .PDFSetFont(cPDF.PDFFontNme.FONT_ARIAL, 12, cPDF.PDFFontStl.FONT_BOLD)
            .PDFTextOut("Pins", PosX1, PosY)
            .PDFTextOut("DP", PosX2, PosY)
            .PDFTextOut(MessageRessource.GetString("Message55"), PosX3, PosY)
            .PDFSetFont(cPDF.PDFFontNme.FONT_ARIAL, 12, cPDF.PDFFontStl.FONT_NORMAL)
            ' Rows start 14 points below the 12-point headings, and the normal font is restored
            ' for them.
            PosY = PosY + 14
        End With
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ImpressionPdf()
    End Sub
End Class
