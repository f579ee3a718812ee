Option Compare Text

Public Class EditGroupDetails
    Dim i As Integer
    Dim sValue As String

    Private Sub EditGroupDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each objGroup As Object In MainForm.objGroupSelector.Items
            cboGroup.Items.Add(objGroup)
        Next
        ' "All" is taken out of the choices so it cannot be renamed.
        cboGroup.Items.Remove("All")

        If MainForm.objGroupSelector.SelectedItem <> "All" Then
            cboGroup.SelectedItem = MainForm.objGroupSelector.SelectedItem
        Else
            ' With no other groups the list is empty, so selecting index 0 throws and the form
            ' closes with a message.
            Try
                cboGroup.SelectedIndex = 0
            Catch ex As Exception
                MessageBox.Show("Error please create groups before you edit them.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End Try
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If txtName.Text = "" Then
            objErrorProvider.SetError(txtName, "Enter the new name of the group.")
            Exit Sub
        End If

        ' The old name is captured before any key is touched, because both the group keys and the
        ' feeds are matched against it.
        Dim sOld As String = CStr(cboGroup.SelectedItem)
        ' i is a field, so it is reset on every click.
        i = 0

        MainForm.IniWriteable()

        If MainForm.objNull = True Then
            ' The key names of MadeGroups arrive separated by null characters and are turned into
            ' "|" before the split; the trailing null leaves an empty last entry, which ends the
            ' loop below.
            sValue = INIRead(MainForm.strPath, "MadeGroups")
            sValue = sValue.Replace(Chr(0), "|"c)
            Dim sArr() As String = sValue.Split("|"c)

            Do Until sArr(i) = Nothing
                sValue = INIRead(MainForm.strPath, "MadeGroups", sArr(i))
                ' Every key whose value equals the old name is deleted, so duplicate entries all
                ' go.
                If sValue = sOld Then INIDelete(MainForm.strPath, "MadeGroups", sArr(i))
                i += 1
            Loop
            ' The new group is stored with its name as both key and value, and RefreshCombo lists
            ' the values.
            INIWrite(MainForm.strPath, "MadeGroups", txtName.Text, txtName.Text)

            'Every feed of the old group follows it to the new name
            For Each sFeed As String In INIRead(MainForm.strPath).Split(ChrW(0))
                ' Section names are split the same way, and empty entries and the MadeGroups
                ' section itself are skipped; under Option Compare Text "news" matches "News".
                If sFeed <> "" AndAlso sFeed <> "MadeGroups" AndAlso INIRead(MainForm.strPath, sFeed, "Group") = sOld Then
                    INIWrite(MainForm.strPath, sFeed, "Group", txtName.Text)
                End If
            Next

            MainForm.RefreshCombo()
            MessageBox.Show("Renamed group " & sOld & " to " & txtName.Text & ", successfully.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only inside this branch, so if the index was not writable it stays
            ' open.
            Me.Close()
        End If
    End Sub
End Class
