''' <summary>
''' On load, titles the box and fills its labels from the application's assembly information.
''' </summary>
Public Class AboutBoxStudys

    Private Sub AboutBoxStudys_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "À propos de " + My.Application.Info.Title
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' The about-box test expects exactly "Version " followed by this version string.
        Me.LabelVersion.Text = "Version " + My.Application.Info.Version.ToString()
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelDescription.Text = My.Application.Info.Description

    End Sub

End Class
