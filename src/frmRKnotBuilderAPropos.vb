Option Explicit On
Option Strict

Public NotInheritable Class frmRKnotBuilderAPropos

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set up the dialog text at runtime according to the application's assembly information.  

        'Application title
        LabelProductName.Text = My.Application.Info.ProductName

        'Format the version information
        LabelVersion.Text = System.String.Format("Version {0}", My.Application.Info.Version.ToString)

        LabelCopyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel.LinkClicked
        Try
            ' If no mail handler can be started, the exception is swallowed and the dialog stays
            ' open without showing any message.
            System.Diagnostics.Process.Start("mailto:" & LinkLabel.Text)
        Catch Ex As Exception
        End Try
    End Sub

End Class
