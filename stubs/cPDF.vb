Option Explicit On

Imports PdfSharpCore.Drawing
Imports PdfSharpCore.Fonts
Imports PdfSharpCore.Pdf

''' <summary>
''' Stand-in for the outside PDF class cPDF, which cannot be had: a small replacement written from
''' its callers (frmRKnot.Pdf.vb, frmRKnot.ImpressionPdf.vb) with only the members and enum values they use.
''' The work is handed on to PdfSharpCore. Coordinates are points from the top-left corner of the
''' page; the y of PDFTextOut is the baseline of the text.
''' </summary>
Public Class cPDF
    ' Les cinq formats du dialogue de configuration (radFormat0 à radFormat4)
    Public Enum PDFFormatPgStr
        FORMAT_A4
        FORMAT_A3
        FORMAT_A5
        FORMAT_LETTER
        FORMAT_LEGAL
    End Enum
    Public Enum PDFOrientationStr
        ORIENT_PORTRAIT
        ORIENT_LANDSCAPE
    End Enum
    Public Enum PDFUnitStr
        UNIT_PT
    End Enum
    Public Enum PDFZoomMd
        ZOOM_DEFAULT
    End Enum
    Public Enum PDFLayoutMd
        LAYOUT_DEFAULT
    End Enum
    Public Enum PDFFontNme
        FONT_ARIAL
    End Enum
    ' Mêmes valeurs que XFontStyle
    Public Enum PDFFontStl
        FONT_NORMAL = 0
        FONT_BOLD = 1
        FONT_ITALIC = 2
    End Enum
    ' Même valeur que XDashStyle.Solid
    Public Enum PDFStyleLgn
        pPDF_SOLID = 0
    End Enum
    ' Rectangle rempli de PDFDrawColor et bordé de PDFLineColor
    Public Enum PDFDrawMd
        DRAW_DRAWBORDER
    End Enum

    ' Propriétés du document ; PDFConfirm, PDFUnit (toujours le point), les modes d'affichage,
    ' les marges et PDFDrawMode sont gardés sans effet.
    Public PDFTitle, PDFAuthor, PDFSubject, PDFCreator, PDFKeywords, PDFFileName As String
    Public PDFConfirm, PDFView, PDFWaitForExit, PDFUseOutlines, PDFUseThumbs As Boolean
    Public PDFFormatPage As PDFFormatPgStr
    Public PDFOrientation As PDFOrientationStr
    Public PDFUnit As PDFUnitStr
    Public PDFZoomMode As PDFZoomMd
    Public PDFLayoutMode As PDFLayoutMd
    Public PDFDrawColor, PDFTextColor, PDFLineColor As Color
    Public PDFLineStyle As PDFStyleLgn
    Public PDFLineWidth, PDFLeftMargin, PDFRightMargin As Double
    Public PDFDrawMode As PDFDrawMd

    Private Doc As PdfDocument
    Private Page As PdfPage
    Private Gfx As XGraphics
    Private Police As XFont

    ' Toutes les polices sont rendues par DejaVu Sans (paquet fonts-dejavu-core).
    Private Class Polices
        Implements IFontResolver
        Public ReadOnly Property DefaultFontName As String Implements IFontResolver.DefaultFontName
            Get
                Return "DejaVu Sans"
            End Get
        End Property
        Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo("DejaVuSans" & If(isBold Or isItalic, "-", "") & If(isBold, "Bold", "") & If(isItalic, "Oblique", ""))
        End Function
        Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
            Return System.IO.File.ReadAllBytes("/usr/share/fonts/truetype/dejavu/" & faceName & ".ttf")
        End Function
    End Class

    Shared Sub New()
        GlobalFontSettings.FontResolver = New Polices
    End Sub

    ' Les métriques viennent de la police TrueType : rien à charger.
    Public Sub PDFLoadAFM()
    End Sub

    Public Sub PDFBeginDoc()
        Doc = New PdfDocument
        Doc.Info.Title = PDFTitle
        Doc.Info.Author = PDFAuthor
        Doc.Info.Subject = PDFSubject
        Doc.Info.Creator = PDFCreator
        Doc.Info.Keywords = PDFKeywords
        PDFNewPage()
    End Sub

    Public Sub PDFNewPage()
        Page = Doc.AddPage()
        Page.Size = {PdfSharpCore.PageSize.A4, PdfSharpCore.PageSize.A3, PdfSharpCore.PageSize.A5, PdfSharpCore.PageSize.Letter, PdfSharpCore.PageSize.Legal}(PDFFormatPage)
        If PDFOrientation = PDFOrientationStr.ORIENT_LANDSCAPE Then Page.Orientation = PdfSharpCore.PageOrientation.Landscape
        Gfx = XGraphics.FromPdfPage(Page)
    End Sub

    Public Sub PDFEndPage()
        Gfx.Dispose()
    End Sub

    ''' <summary>
    ''' Ends the last page, writes the file and, when PDFView is set, opens it with the system's
    ''' viewer; a failure of the viewer is ignored.
    ''' </summary>
    Public Sub PDFEndDoc()
        PDFEndPage()
        Doc.Save(PDFFileName)
        If PDFView Then
            Try
                Dim p As Process = Process.Start(PDFFileName)
                If PDFWaitForExit Then p.WaitForExit()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Public ReadOnly Property PDFPageNumber As Integer
        Get
            Return Doc.PageCount
        End Get
    End Property

    Public ReadOnly Property PDFPageWidth As Double
        Get
            Return Page.Width.Point
        End Get
    End Property

    Public ReadOnly Property PDFPageHeight As Double
        Get
            Return Page.Height.Point
        End Get
    End Property

    ' Hauteur d'une ligne de la police courante
    Public ReadOnly Property PDFTextHeight As Double
        Get
            Return Police.GetHeight()
        End Get
    End Property

    Public Sub PDFSetFont(ByVal Nom As PDFFontNme, ByVal Taille As Double, ByVal Style As PDFFontStl)
        Police = New XFont("Arial", Taille, CType(Style, XFontStyle))
    End Sub

    ' Largeur du texte dans la police courante à la taille donnée ; Nom est ignoré.
    Public Function PDFGetStringWidth(ByVal Texte As String, ByVal Nom As Object, ByVal Taille As Double) As Double
        Return Gfx.MeasureString(Texte, New XFont("Arial", Taille, Police.Style)).Width
    End Function

    Public Sub PDFTextOut(ByVal Texte As String, ByVal X As Double, ByVal Y As Double)
        Gfx.DrawString(Texte, Police, New XSolidBrush(XColor.FromArgb(PDFTextColor.ToArgb)), X, Y)
    End Sub

    Private Function Plume() As XPen
        Return New XPen(XColor.FromArgb(PDFLineColor.ToArgb), PDFLineWidth) With {.DashStyle = CType(PDFLineStyle, XDashStyle)}
    End Function

    Public Sub PDFDrawLine(ByVal X1 As Double, ByVal Y1 As Double, ByVal X2 As Double, ByVal Y2 As Double)
        Gfx.DrawLine(Plume(), X1, Y1, X2, Y2)
    End Sub

    ' Lien ignoré
    Public Sub PDFDrawRectangle(ByVal X As Double, ByVal Y As Double, ByVal Largeur As Double, ByVal Hauteur As Double, ByVal Lien As Object)
        Gfx.DrawRectangle(Plume(), New XSolidBrush(XColor.FromArgb(PDFDrawColor.ToArgb)), X, Y, Largeur, Hauteur)
    End Sub

    ' L'image est passée en PNG à PdfSharpCore ; lien ignoré.
    Public Sub PDFImage(ByVal Image As Image, ByVal X As Double, ByVal Y As Double, ByVal Largeur As Double, ByVal Hauteur As Double, ByVal Lien As Object)
        Dim ms As New System.IO.MemoryStream
        Image.Save(ms, Imaging.ImageFormat.Png)
        Dim Octets() As Byte = ms.ToArray()
        Gfx.DrawImage(XImage.FromStream(Function() New System.IO.MemoryStream(Octets)), X, Y, Largeur, Hauteur)
    End Sub
End Class
