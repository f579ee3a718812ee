Option Compare Text

Public Class NewGroupDetails

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If txtName.Text = "" Then
            objErrorProvider.SetError(txtName, "Enter the name of the group.")
            Exit Sub
        End If

        ' IniWriteable must run first. The group is written only when objNull is True afterwards;
        ' otherwise the dialog stays open with nothing written.
        MainForm.IniWriteable()

        If MainForm.objNull = True Then
            ' Key and value are both the name, giving a line such as News=News under [MadeGroups].
            ' RefreshCombo then brings the new group into the main window's selector.
            INIWrite(MainForm.strPath, "MadeGroups", txtName.Text, txtName.Text)
            MainForm.RefreshCombo()
            MessageBox.Show("Created group " & txtName.Text & ", successfully.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub
End Class
