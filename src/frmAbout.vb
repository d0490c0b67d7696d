''' <summary>
''' Shows an info window whose caption and labels are filled on load from the assembly's title,
''' version and description; OK only closes it, so nothing is read back from the form.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Titel, Version und Beschreibung aus den Assembly-Informationen
        Me.Text = "Info über " & My.Application.Info.Title
        lblTitel.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblBeschreibung.Text = My.Application.Info.Description
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
