' Configuration dialog that copies the shared settings in RKnotBuilderGlobal.Information into its
' controls on Load. Each click or edit then writes its value straight back to that shared object,
' so changes take effect before OK is pressed, and Cancel does not undo them. Radio buttons and
' picture boxes carry their setting value in Tag, which shared handlers convert with CByte.
' Licence.SerialSauve is called after a language change, after a folder is picked, and on OK.
Imports System.Windows.Forms

Public Class frmRKnotConfiguration

    Private Licence As RKnotSerial = New RKnotSerial()

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' txtRepertoire has no change handler, so a path typed by hand reaches RepertoireTravail
        ' only here.
        RKnotBuilderGlobal.Information.RepertoireTravail = txtRepertoire.Text

        Licence.SerialSauve()

        Me.DialogResult = DialogResult.OK
        Me.Close()

        Licence.SerialSauve()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Only closes the dialog; values already written by the other handlers stay in
        ' Information.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnRepertoire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepertoire.Click
        ' If the folder dialog is not confirmed, nothing is changed.
        If ConfigRepertoire.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtRepertoire.Text = ConfigRepertoire.SelectedPath
        RKnotBuilderGlobal.Information.RepertoireTravail = ConfigRepertoire.SelectedPath

        Dim Rang As Integer = RKnotBuilderGlobal.Information.RangSauvegarde
        ' With folder D:\Knots and Rang 3 this gives "D:\Knots\Matrice N°3.Rkb".
        RKnotBuilderGlobal.ZTR.NomFichierSauv = ConfigRepertoire.SelectedPath & "\Matrice N°" & Rang.ToString & ".Rkb"

        ' The rank wraps at MaxSauvegarde: with MaxSauvegarde 5, Rang 4 becomes 0. txtNbSauv only
        ' stores values from 1 to 16.
        Rang = (Rang + 1) Mod RKnotBuilderGlobal.Information.MaxSauvegarde
        RKnotBuilderGlobal.Information.RangSauvegarde = Rang
        Licence.SerialSauve()
    End Sub

    Private Sub frmRKnotConfiguration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A working folder with leading or trailing spaces is shown trimmed.
        txtRepertoire.Text = RKnotBuilderGlobal.Information.RepertoireTravail.Trim

        ' Any non-zero TypNotation selects the second option.
        If RKnotBuilderGlobal.Information.TypNotation = 0 Then
            Me.radNotation1.Select()
        Else
            Me.radNotation2.Select()
        End If
        ' A value outside 0 to 3 leaves the current selection of this group unchanged.
        Select Case RKnotBuilderGlobal.Information.TypDemarrage
            Case 0
                Me.radDemarrage1.Select()
            Case 1
                Me.radDemarrage2.Select()
            Case 2
                Me.radDemarrage3.Select()
            Case 3
                Me.radDemarrage4.Select()
        End Select

        Select Case RKnotBuilderGlobal.Information.Langage
            Case 0
                Me.radLang1.Select()
            Case 1
                Me.radLang2.Select()
            Case 2
                Me.radLang3.Select()
            Case 3
                Me.radLang4.Select()
            Case 4
                Me.radLang5.Select()
            Case 5
                Me.radLang6.Select()
            Case 6
                Me.radLang7.Select()
        End Select

        Select Case RKnotBuilderGlobal.Information.pdfOrientation
            Case 0
                Me.radOrientation0.Select()
            Case 1
                Me.radOrientation1.Select()
        End Select
        Select Case RKnotBuilderGlobal.Information.PdfFormat
            Case 0
                Me.radFormat0.Select()
            Case 1
                Me.radFormat1.Select()
            Case 2
                Me.radFormat2.Select()
            Case 3
                Me.radFormat3.Select()
            Case 4
                Me.radFormat4.Select()
        End Select

        ' Any non-zero byte checks the box. The CheckedChanged handler then fires and stores the
        ' value back as 1.
        Me.chkPdfLance.Checked = CBool(RKnotBuilderGlobal.Information.PdfLance)
        Me.chkPleinEcran.Checked = CBool(RKnotBuilderGlobal.Information.PleinEcran)
        ' Assigning the text raises txtLargeur_TextChanged, so a stored width of 10 is rewritten
        ' as 15 on load.
        txtLargeur.Text = CStr(RKnotBuilderGlobal.Information.LargeurlstRowCol)
        ' Assigning the text raises txtNbSauv_TextChanged, which stores the value again if it lies
        ' between 1 and 16.
        txtNbSauv.Text = CStr(RKnotBuilderGlobal.Information.MaxSauvegarde)

    End Sub

    Private Sub radLang1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radLang1.Click, radLang2.Click, radLang3.Click, radLang4.Click, radLang6.Click, radLang5.Click, radLang7.Click
        ' Tag holds the language index 0 to 6, the same values matched on Load.
        RKnotBuilderGlobal.Information.Langage = CByte(sender.Tag)
        Licence.SerialSauve()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, PictureBox2.Click, PictureBox3.Click, PictureBox4.Click, PictureBox5.Click, PictureBox6.Click, PictureBox7.Click
        ' The picture boxes reuse the language handler, so each picture's Tag must equal its radio
        ' button's index. The matching radio button is then selected to keep the two in step.
        radLang1_Click(sender, e)
        Dim t As Object = sender.tag

        If t = 0 Then
            Me.radLang1.Select()
        ElseIf t = 1 Then
            Me.radLang2.Select()
        ElseIf t = 2 Then
            Me.radLang3.Select()
        ElseIf t = 3 Then
            Me.radLang4.Select()
        ElseIf t = 4 Then
            Me.radLang5.Select()
        ElseIf t = 5 Then
            Me.radLang6.Select()
        ElseIf t = 6 Then
            Me.radLang7.Select()
        End If
    End Sub

    Private Sub radDemarrage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDemarrage1.Click, radDemarrage2.Click, radDemarrage3.Click, radDemarrage4.Click
        RKnotBuilderGlobal.Information.TypDemarrage = CByte(sender.Tag)
    End Sub

    Private Sub radNotation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNotation1.Click, radNotation2.Click
        RKnotBuilderGlobal.Information.TypNotation = CByte(sender.Tag)
    End Sub

    Private Sub chkPleinEcran_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPleinEcran.CheckedChanged
        ' The check state is stored as the byte 1 or 0, the form read back on Load.
        RKnotBuilderGlobal.Information.PleinEcran = CByte(IIf(chkPleinEcran.Checked, 1, 0))
    End Sub

    Private Sub txtLargeur_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLargeur.TextChanged
        ' Val reads only the leading number: "42px" gives 42, and empty text gives 0, which
        ' becomes 15. CInt rounds, so "20.6" gives 21.
        Dim i As Integer = CInt(Val(txtLargeur.Text))
        Select Case i
            Case Is < 15
                i = 15
            Case Is > 60
                i = 60
        End Select
        RKnotBuilderGlobal.Information.LargeurlstRowCol = i
    End Sub

    Private Sub txtNbSauv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNbSauv.TextChanged
        Dim i As Integer
        ' Text that is not a whole number, or is outside 1 to 16, keeps the previous
        ' MaxSauvegarde. For example, "20" is ignored.
        If Not Integer.TryParse(txtNbSauv.Text, i) Then Exit Sub
        If ((i > 0) And (i <= 16)) Then
            RKnotBuilderGlobal.Information.MaxSauvegarde = i
        End If
    End Sub

    Private Sub radFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radFormat0.Click, radFormat1.Click, radFormat2.Click, radFormat3.Click, radFormat4.Click
        ' Tag holds a format index from 0 to 4.
        RKnotBuilderGlobal.Information.PdfFormat = CByte(sender.tag)
    End Sub

    Private Sub radOrientation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOrientation0.Click, radOrientation1.Click
        ' Tag holds 0 or 1, the same values matched on Load.
        RKnotBuilderGlobal.Information.pdfOrientation = CByte(sender.tag)
    End Sub

    Private Sub chkPdfLance_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPdfLance.CheckedChanged
        ' The check state is stored as 1 or 0.
        RKnotBuilderGlobal.Information.PdfLance = CByte(IIf(chkPdfLance.Checked, 1, 0))
    End Sub
End Class
