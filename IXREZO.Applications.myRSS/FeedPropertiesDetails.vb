Option Compare Text

Public Class FeedPropertiesDetails

    Private Sub FeedPropertiesDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sFeed As String = CStr(MainForm.objFeedsList.SelectedItem)
        ' As in the edit form, Nothing and an empty string compare equal, so no selection closes
        ' the form.
        If sFeed = Nothing Then
            MessageBox.Show("Error please select a feed to see its properties.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        ' The form is read-only: each missing key shows "Unknown", and nothing is written back.
        txtTitle.Text = INIRead(MainForm.strPath, sFeed, "Title", "Unknown")
        txtAddress.Text = INIRead(MainForm.strPath, sFeed, "Feed_Url", "Unknown")
        txtGroup.Text = INIRead(MainForm.strPath, sFeed, "Group", "Unknown")
        txtLastCheck.Text = INIRead(MainForm.strPath, sFeed, "Last_Check", "Unknown")
        txtPublishDate.Text = INIRead(MainForm.strPath, sFeed, "Publish_Date", "Unknown")
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub
End Class
