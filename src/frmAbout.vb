''' <summary>
''' On load, fills the window caption and the title, version and description labels from the
''' application's assembly information.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " + My.Application.Info.Title
        Me.lblTitle.Text = My.Application.Info.Title
        Me.lblVersion.Text = "Version " + My.Application.Info.Version.ToString
        Me.lblDescription.Text = My.Application.Info.Description
    End Sub
End Class
