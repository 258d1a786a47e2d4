''' <summary>
''' Contrôle des paramètres et de la licence, appelé depuis les threads de frmRKnot.
''' La valeur de contrôle (8 chiffres hexadécimaux) couvre les champs protégés : identité de la
''' licence et noms des quatre polices. Elle est prise sur les champs coupés à leur longueur
''' d'enregistrement et codés comme le fait l'écriture (page 1252), pour rester la même une fois
''' l'enregistrement relu.
''' </summary>
Public Class RKnotThread

    Public Event FinDuThread(ByVal Info As String, ByVal Retour As Int32)

    Public Sub Verif(ByVal Mode As Integer, ByRef Ctrl As String)
        If Mode = 1 Then Ctrl = Controle(Information)
    End Sub

    ''' <summary>
    ''' Rang 0 : valeur enregistrée, rang 1 : valeur recalculée (comparées dans Timer2_Tick).
    ''' </summary>
    Public Sub RKnotBuilder(ByVal Rang As Int32)
        If Rang = 0 Then ZTR.Gestion(0) = Information.Ctrl Else ZTR.Gestion(1) = Controle(Information)
    End Sub

    ''' <summary>
    ''' Relit l'enregistrement du fichier : rang 0 sa valeur enregistrée, rang 1 sa valeur recalculée.
    ''' </summary>
    Public Sub CalculKnot(ByVal Rang As Int32)
        Dim Lu As New Config
        Dim NumFic As Integer
        Try
            SyncLock GetType(RKnotSerial)
                NumFic = FreeFile()
                FileOpen(NumFic, IO.Path.Combine(My.Application.Info.DirectoryPath, "RKnotBuilder.cfg"), OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(Lu))
                Try
                    FileGet(NumFic, Lu, 1)
                Finally
                    FileClose(NumFic)
                End Try
            End SyncLock
            If Rang = 0 Then ZTR.Lecture(0) = Lu.Ctrl Else ZTR.Lecture(1) = Controle(Lu)
        Catch ex As Exception
            ' fichier illisible : Lecture reste tel quel
        End Try
    End Sub

    Public Sub ValidRKnot(ByVal Retour As Int32)
        ZTR.Information = IIf(Retour = 0 AndAlso ZTR.Lecture(0) = ZTR.Lecture(1), 1, 0)
    End Sub

    ''' <summary>
    ''' Demande au service de licence si le code vaut pour l'identité enregistrée.
    ''' </summary>
    Public Sub CtrlCode(ByVal Info As String)
        If ServiceLicence.CodeValide(Information.LicenceNom.Trim, Information.LicencePrenom.Trim, Information.LicenceEmail.Trim, Information.LicenceCode.Trim) Then
            ZTR.Reponse = 1
            RaiseEvent FinDuThread(Info & " " & Information.LicencePrenom.Trim & " " & Information.LicenceNom.Trim, 1000)
        Else
            ZTR.Reponse = 0
            ' texte de démonstration dans la langue choisie, durée d'accueil du concepteur (Timer1)
            RaiseEvent FinDuThread(New Resources.ResourceManager("RKnot_Builder.MessageDivers", GetType(RKnotThread).Assembly).GetString("Message54", New Globalization.CultureInfo(Mid(ListeLangues, Information.Langage * 5 + 1, 5))), 6000)
        End If
    End Sub

    Private Function Controle(ByVal C As Config) As String
        Dim Texte As String = Trim(Left(C.LicenceNom, 32)) & vbNullChar & Trim(Left(C.LicencePrenom, 32)) & vbNullChar & Trim(Left(C.LicenceEmail, 64)) & vbNullChar & _
            Trim(Left(C.FontLstResultat, 32)) & vbNullChar & Trim(Left(C.FonttxtEdition, 32)) & vbNullChar & Trim(Left(C.FonttxtResultat, 32)) & vbNullChar & Trim(Left(C.FontlstRowCol, 32))
        Using Md5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create()
            Return BitConverter.ToString(Md5.ComputeHash(Text.Encoding.GetEncoding(1252).GetBytes(Texte)), 0, 4).Replace("-", "")
        End Using
    End Function

End Class
