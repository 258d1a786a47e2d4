''' <summary>
''' Lecture et sauvegarde des paramètres : Information est écrit comme un seul enregistrement de
''' Len(Information) = 1024 octets (enregistrement 1, mode Random) dans RKnotBuilder.cfg, dans le
''' dossier du programme. Tout fichier ouvert ici est refermé avant de rendre la main.
''' </summary>
Public Class RKnotSerial

    Public Sub SerialLecture()
        Dim Fichier As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "RKnotBuilder.cfg")
        Dim NumFic As Integer
        ' Les threads de contrôle relisent le même fichier : un seul accès à la fois
        SyncLock GetType(RKnotSerial)
            If IO.File.Exists(Fichier) AndAlso FileLen(Fichier) >= Len(Information) Then
                NumFic = FreeFile()
                FileOpen(NumFic, Fichier, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(Information))
                Try
                    FileGet(NumFic, Information, 1)
                Finally
                    FileClose(NumFic)
                End Try
                Exit Sub
            End If
        End SyncLock
        ' Fichier absent ou trop court : valeurs par défaut, écrites aussitôt
        Information = New Config
        With Information
            .LicenceNom = "" : .LicencePrenom = "" : .LicenceEmail = "" : .LicenceCode = ""
            .FontLstResultat = "Microsoft Sans Serif" : .FonttxtEdition = .FontLstResultat
            .FonttxtResultat = .FontLstResultat : .FontlstRowCol = .FontLstResultat
            .Taille1 = 9 : .Taille2 = 9 : .Taille3 = 9 : .Taille4 = 9
            ' couleurs par défaut (CouleurFondToolStripMenuItem_Click, Tag 1)
            .CouleurFond = &HFFD3F1C7 : .Couleur1Over = &HFF000000 : .Couleur1Under = &HFF000000
            .Couleur2Over = &HFFFF0000 : .Couleur2Under = &HFF008000 : .CouleurTrait = &HFF008000
            ' traits par défaut (Taille1_Click, Tag 30)
            .LargeurTrait = 1 : .LongCroise = 8 : .LargeurCroise = 6
            .MaxSauvegarde = 10 : .LargeurlstRowCol = 20
            .LargeurCol1 = 50 : .LargeurCol2 = 100 : .LargeurCol3 = 600
            .PdfLance = 1
            ' vide : frmRKnot_Load y met le dossier du programme
            .RepertoireTravail = ""
        End With
        Call New RKnotThread().Verif(1, Information.Ctrl)
        SerialSauve()
    End Sub

    Public Sub SerialSauve()
        Dim NumFic As Integer
        Dim Copie As ValueType = Information
        ' Mono écrit une chaîne vide en octets nuls, que Trim ne retire pas : elle part en blanc
        For Each Champ As Reflection.FieldInfo In GetType(Config).GetFields()
            If Champ.FieldType Is GetType(String) AndAlso String.IsNullOrEmpty(Champ.GetValue(Copie)) Then Champ.SetValue(Copie, " ")
        Next
        SyncLock GetType(RKnotSerial)
            NumFic = FreeFile()
            FileOpen(NumFic, IO.Path.Combine(My.Application.Info.DirectoryPath, "RKnotBuilder.cfg"), OpenMode.Random, OpenAccess.Write, OpenShare.Shared, Len(Information))
            Try
                FilePut(NumFic, Copie, 1)
            Finally
                FileClose(NumFic)
            End Try
        End SyncLock
    End Sub

End Class
