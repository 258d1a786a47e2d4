''' <summary>
''' Collects a user's last name, first name and e-mail to request a licence, or, when the form's Tag
''' is 1, shows those stored values read-only and takes the licence code. Each text box's Validating
''' handler sets that box's Tag bit in Indic when its content passes, and its TextChanged handler
''' clears that bit. The send button therefore builds a request only once Indic equals 7. The
''' request is either opened as a mailto link or written to a file shown in Notepad; the values are
''' then stored in Information, the serial is saved and the form closes. Typing "raz" in the code
''' box wipes the stored licence data instead.
''' </summary>
Public Class frmRKnotBuilderLicence

#Region " déclaration et propriétés"
    ''' <summary>
    ''' Bit mask of the boxes whose last validation passed; each box contributes its own Tag value.
    ''' </summary>
    Private Indic As Integer
    Private GestionThread As New RKnotThread
    Private Licence As New RKnotSerial
    Private Erreur As New RKnotCalcul
    ''' <summary>
    ''' Every text shown to the user comes from the MessageDivers resources in frmRKnot's assembly.
    ''' </summary>
    Private MessageRessource As New System.Resources.ResourceManager("RKnot_Builder.MessageDivers", GetType(frmRKnot).Assembly)
#End Region

    ''' <summary>
    ''' Handles both buttons; sender.name tells the mail button apart from the file button.
    ''' </summary>
    Private Sub btnemail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFichier.Click, btnemail.Click
        'prise enregistrement infos
        If Me.Tag = 1 Then
            Information.LicenceCode = txtCode.Text
        ElseIf Indic = 7 Then
            Dim corpmail As String
            If sender.name = "btnemail" Then
                ' A mailto link carries the body in the URL, so lines are joined with %0A, the
                ' URL-encoded newline, instead of vbNewLine.
                corpmail = "mailto:contact@licence.example?subject=Demande de licence RKnot Builder" & "&body=" & _
                           MessageRessource.GetString("Message27") & "%0A" & _
                           MessageRessource.GetString("Message28") & My.Computer.Name & My.Computer.Info.OSPlatform & "%0A" & _
                           MessageRessource.GetString("Message29") & My.User.Name & "%0A" & _
                           MessageRessource.GetString("Message30") & txtNom.Text & "%0A" & _
                           MessageRessource.GetString("Message31") & txtPrenom.Text & "%0A" & _
                           MessageRessource.GetString("Message32") & txtMail.Text
            Else
                corpmail = MessageRessource.GetString("Message27") & vbNewLine & _
                           MessageRessource.GetString("Message28") & My.Computer.Name & My.Computer.Info.OSPlatform & vbNewLine & _
                           MessageRessource.GetString("Message29") & My.User.Name & vbNewLine & _
                           MessageRessource.GetString("Message30") & txtNom.Text & vbNewLine & _
                           MessageRessource.GetString("Message31") & txtPrenom.Text & vbNewLine & _
                           MessageRessource.GetString("Message32") & txtMail.Text
            End If
            Information.LicenceNom = txtNom.Text.Trim
            Information.LicencePrenom = txtPrenom.Text.Trim
            Information.LicenceEmail = txtMail.Text.Trim
            ' The menu item's Tag 1 and its new text mark a request as sent; "raz" sets the Tag
            ' back to 0.
            frmRKnot.DemandeToolStripMenuItem.Tag = 1
            frmRKnot.DemandeToolStripMenuItem.Text = MessageRessource.GetString("Message33")
            '-------- envoie renseignement
            Try
                If sender.name = "btnemail" Then
                    Process.Start(corpmail)
                Else
                    Dim myStream As System.IO.FileStream
                    ' FileMode.Create overwrites any earlier request file in the application
                    ' folder. Any failure here or in Process.Start is silently ignored.
                    myStream = New IO.FileStream(My.Application.Info.DirectoryPath & "\RknotBuilder email.txt", System.IO.FileMode.Create, IO.FileAccess.Write)
                    Dim sw As New IO.StreamWriter(myStream)
                    sw.WriteLine(corpmail)
                    sw.WriteLine()
                    sw.Close()
                    Process.Start("notepad.exe", My.Application.Info.DirectoryPath & "\RknotBuilder email.txt")
                End If
            Catch Ex As Exception
            End Try
        End If
        ' Runs in both modes. When ZTR.SansModif is true, Verif runs and the serial is saved a
        ' second time.
        Licence.SerialSauve()
        If ZTR.SansModif Then
            GestionThread.Verif(1, Information.Ctrl)
            Licence.SerialSauve()
        End If
        Me.Dispose()
        ' The thread flag is set after Dispose, so it is raised even though the form is already
        ' gone.
        ZTR.DebutThread = 1  'reactivation thread
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Sous Mono, Close fait valider chaque zone, et une zone invalide l'annule : la fenêtre,
        ' désactivée, est détruite une fois l'événement en cours traité.
        Enabled = False : BeginInvoke(New MethodInvoker(AddressOf Dispose))
    End Sub

    Private Sub frmRKnotBuilderLicence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag 1 opens the form for code entry, so the request fields are locked and the code box
        ' is shown.
        If Me.Tag = 1 Then
            txtNom.Text = Information.LicenceNom
            txtPrenom.Text = Information.LicencePrenom
            txtMail.Text = Information.LicenceEmail
            txtCode.Text = Information.LicenceCode.Trim
            txtNom.Enabled = False
            txtPrenom.Enabled = False
            txtMail.Enabled = False
            btnFichier.Enabled = False
            btnemail.Text = "OK"
            lblCode.Visible = True
            txtCode.Visible = True
            grpLicence.Text = grpLicence.Tag
        End If
    End Sub

    Private Sub txtNom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPrenom.Validating, txtNom.Validating
        ' Fewer than 3 characters cancels the move, which keeps focus in the box. For example,
        ' "Li" is refused and "Lin" is accepted.
        If sender.Text.Length < 3 Then
            ErrorProvider.SetError(CType(sender, Control), MessageRessource.GetString("Message39"))
            Beep()
            e.Cancel = True
        Else
            ' Clear removes every error on the form, not only this box's error.
            ErrorProvider.Clear()
            Indic = Indic Or sender.Tag
        End If
    End Sub

    Private Sub txtMail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMail.Validating
        Dim intPosition As Integer = InStr(sender.text, "@")
        Dim vrai As Boolean = True
        If vrai = (txtMail.Text.Length < 9) Then
            ErrorProvider.SetError(CType(sender, Control), MessageRessource.GetString("Message36"))
        ElseIf vrai = (InStr(txtMail.Text, "@") = 0) Then
            ErrorProvider.SetError(CType(sender, Control), MessageRessource.GetString("Message37"))
        ElseIf vrai = (InStr(intPosition, txtMail.Text, ".") = 0) Then
            ErrorProvider.SetError(CType(sender, Control), MessageRessource.GetString("Message38"))
        Else
            Indic = Indic Or sender.Tag
            Exit Sub
        End If
        Beep()
        e.Cancel = True
    End Sub

    Private Sub txtCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCode.Validating
        ' "raz" wipes the stored licence data and closes the form through Cancel_Click. Being only
        ' 3 characters long, it then still hits the length error below.
        If txtCode.Text = "raz" Then
            Information.LicenceNom = ""
            Information.LicencePrenom = ""
            Information.LicenceEmail = ""
            Information.LicenceCode = ""
            frmRKnot.DemandeToolStripMenuItem.Tag = 0
            frmRKnot.DemandeToolStripMenuItem.Text = MessageRessource.GetString("Message34")
            Cancel_Click(sender, e)
            Licence.SerialSauve()
            GestionThread.Verif(1, Information.Ctrl)
            Licence.SerialSauve()
        End If
        ' A code must be at least 10 characters long before its bit is set.
        If txtCode.Text.Length < 10 Then
            ErrorProvider.SetError(txtCode, MessageRessource.GetString("Message35"))
            Beep()
            e.Cancel = True
        Else
            Indic = Indic Or sender.Tag
        End If
    End Sub
    Private Sub txtNom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMail.TextChanged, txtCode.TextChanged, txtPrenom.TextChanged, txtNom.TextChanged
        ' Any edit invalidates the box. For example, Indic 7 with Tag 2 becomes 5 until the box
        ' validates again.
        Indic = Indic And Not sender.Tag
        ErrorProvider.Clear()
    End Sub

    Private Sub imgPayPal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgPayPal.Click
        Try
            ' Message53 is handed to the shell, which opens it with its default handler, normally
            ' the web browser.
            System.Diagnostics.Process.Start(MessageRessource.GetString("Message53"))
        Catch error1 As Exception
            MsgBox("Error launching your web browser")
        End Try
    End Sub

End Class
