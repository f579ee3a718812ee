Option Compare Text

''' <summary>
''' Fills the group list from the main window's selector, then picks the same group, so a new feed
''' goes by default into the group the main window is showing.
''' </summary>
Public Class NewFeedDetails

    Private Sub NewFeedDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'The group selector holds every group of [MadeGroups]
        For Each objGroup As Object In MainForm.objGroupSelector.Items
            cboGroup.Items.Add(objGroup)
        Next
        cboGroup.SelectedItem = MainForm.objGroupSelector.SelectedItem
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' An empty address keeps the dialog open with an error mark beside the box and adds
        ' nothing. An empty title is allowed, and the tests expect the feed's own title to be used
        ' then.
        If txtAddress.Text = "" Then
            objErrorProvider.SetError(txtAddress, "Enter the address of the feed.")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' AddFeed runs on this thread, so the wait cursor covers the whole download and write. The
        ' dialog closes afterwards, whatever AddFeed did.
        MainForm.AddFeed(txtAddress.Text, txtTitle.Text, CStr(cboGroup.SelectedItem))
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
End Class
