Option Compare Text

''' <summary>
''' Edits the address and group of the feed selected in MainForm, while the feed's section name in
''' the index stays the same.
''' </summary>
Public Class EditFeedDetails
    Dim sFeed As String

    Private Sub EditFeedDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sFeed = CStr(MainForm.objFeedsList.SelectedItem)
        ' VB string comparison treats Nothing and an empty string as equal, so both no selection
        ' and a blank item close the form.
        If sFeed = Nothing Then
            MessageBox.Show("Error please select a feed before you edit it.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        For Each objGroup As Object In MainForm.objGroupSelector.Items
            cboGroup.Items.Add(objGroup)
        Next
        txtAddress.Text = INIRead(MainForm.strPath, sFeed, "Feed_Url", "")
        ' A feed without a Group key is shown under "All".
        cboGroup.SelectedItem = INIRead(MainForm.strPath, sFeed, "Group", "All")
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If txtAddress.Text = "" Then
            objErrorProvider.SetError(txtAddress, "Enter the address of the feed.")
            Exit Sub
        End If

        ' IniWriteable leaves objNull True only when the index file can be opened for writing;
        ' otherwise nothing is saved but the form still closes.
        MainForm.IniWriteable()
        If MainForm.objNull = True Then
            INIWrite(MainForm.strPath, sFeed, "Feed_Url", txtAddress.Text)
            INIWrite(MainForm.strPath, sFeed, "Group", CStr(cboGroup.SelectedItem))
            MainForm.RefreshFeeds()
        End If
        Me.Close()
    End Sub
End Class
