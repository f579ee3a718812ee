''' <summary>
''' About box, also the splash screen at start: product name, version and description of the program.
''' </summary>
Public Class AboutDetails

    Private Sub AboutDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProductName.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub
End Class
