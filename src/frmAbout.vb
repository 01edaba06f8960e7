''' <summary>
''' The info box, opened by the menu's Info item and every assistant's Info button.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Texte.ApplicationTitleCaption
        Me.lblTitle.Text = My.Resources.Texte.ApplicationTitle
        Me.lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        Me.lblDescription.Text = My.Resources.Texte.ApplicationInfoDescription
    End Sub

End Class
