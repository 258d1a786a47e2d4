Option Explicit On

Partial Public Class frmRKnot

    ''' <summary>
    ''' Writes the computed knot to PDFFileName: the title page with the knot's figures and its
    ''' miniature, then one row per half-period in the order of lstResultat (pin, DP, reading
    ''' wrapped to the page width), on as many pages as the rows need.
    ''' </summary>
    Public Sub ImpressionPdf()
        Dim wsPdf As cPDF
        Dim PosY As Integer
        Dim Echelle As Double
        Dim Lignes As List(Of String)
        Const PosX1 As Integer = 190, PosX2 As Integer = 230, PosX3 As Integer = 290

        ' sans noeud calculé : l'avertissement des autres commandes et pas de fichier
        If ZTC.NoeudIncomplet Or lstResultat.Items.Count = 0 Then
            Warning.SetError(lblWarning, MessageRessource.GetString("Message41"))
            Exit Sub
        End If
        wsPdf = New cPDF
        InitPdf(wsPdf)
        With wsPdf
            .PDFView = CBool(Information.PdfLance)
            ' fiche du noeud sur la page de garde
            .PDFSetFont(cPDF.PDFFontNme.FONT_ARIAL, 16, cPDF.PDFFontStl.FONT_BOLD)
            .PDFTextOut(ZTC.NomRKnot & " - " & ZTC.NomDesNoeuds(ZTC.TypeKnot), 50, 130)
            .PDFSetFont(cPDF.PDFFontNme.FONT_ARIAL, 12, cPDF.PDFFontStl.FONT_NORMAL)
            .PDFTextOut(lblLead.Text & " " & ZTC.Lead, 50, 160)
            .PDFTextOut(lblBight.Text & " " & ZTC.Bight, 50, 178)
            .PDFTextOut(Label4.Text & " " & ZTC.ControlPGCD, 50, 196)
            .PDFTextOut(lstResultat.Columns(2).Text, 50, 214)
            ' la miniature, centrée, à l'échelle de la place restante
            With RKnotImage.Image
                Echelle = Math.Min((wsPdf.PDFPageWidth - 100) / .Width, (wsPdf.PDFPageHeight - 280) / .Height)
                wsPdf.PDFImage(RKnotImage.Image, (wsPdf.PDFPageWidth - .Width * Echelle) / 2, 235, .Width * Echelle, .Height * Echelle, Nothing)
            End With
            SautPagePdf(wsPdf, My.Application.Info.Copyright, PosY, PosX1, PosX2, PosX3)
            For Each Itm As ListViewItem In lstResultat.Items
                ' la lecture est coupée aux espaces pour tenir dans la largeur de la page
                Lignes = New List(Of String) From {""}
                For Each Mot As String In Itm.SubItems(2).Text.Split(" "c)
                    If Lignes(Lignes.Count - 1) <> "" AndAlso .PDFGetStringWidth(Lignes(Lignes.Count - 1) & " " & Mot, Nothing, 12) > .PDFPageWidth - 30 - PosX3 Then Lignes.Add("")
                    Lignes(Lignes.Count - 1) = (Lignes(Lignes.Count - 1) & " " & Mot).Trim
                Next
                If PosY + (Lignes.Count - 1) * 14 > .PDFPageHeight - 35 Then SautPagePdf(wsPdf, My.Application.Info.Copyright, PosY, PosX1, PosX2, PosX3)
                .PDFTextOut(Itm.Text, PosX1, PosY)
                .PDFTextOut(Itm.SubItems(1).Text, PosX2, PosY)
                For Each Ligne As String In Lignes
                    .PDFTextOut(Ligne, PosX3, PosY)
                    PosY += 14
                Next
            Next
            ' pied de la dernière page, comme dans SautPagePdf
            .PDFSetFont(cPDF.PDFFontNme.FONT_ARIAL, 8, cPDF.PDFFontStl.FONT_ITALIC)
            .PDFDrawLine(30, .PDFPageHeight - 30, .PDFPageWidth - 30, .PDFPageHeight - 30)
            .PDFTextOut("Page " & CStr(.PDFPageNumber), .PDFPageWidth / 2 - .PDFGetStringWidth("Page " & CStr(.PDFPageNumber), Nothing, 8) / 2, .PDFPageHeight - .PDFTextHeight - 5)
            .PDFTextOut(My.Application.Info.Copyright, .PDFPageWidth - 170, .PDFPageHeight - .PDFTextHeight - 5)
            .PDFEndDoc()
        End With
    End Sub
End Class
