''' <summary>
''' On load, fills the caption and labels from the application's assembly title, version and
''' description; the OK button closes the form.
''' </summary>
Public Class AboutBox1

    Private Sub AboutBox1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Informazioni su " & My.Application.Info.Title
        lblTitolo.Text = My.Application.Info.Title
        ' Version.ToString prints every defined version part, joined by dots.
        lblVersione.Text = "Versione " & My.Application.Info.Version.ToString
        lblDescrizione.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
