Option Compare Text

Public Class DeleteGroupDetails
    Dim i As Integer
    Dim sValue As String

    Private Sub DeleteGroupDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.Clear()
        i = 0

        ' Calling INIRead with only a section returns every key name in that section, each
        ' followed by Chr(0). Those separators are turned into "|" so the result can be split. For
        ' example, keys a and b come back as "a|b|", which splits to {"a","b",""}.
        sValue = INIRead(MainForm.strPath, "MadeGroups")
        sValue = sValue.Replace(Chr(0), "|"c)
        Dim sArr() As String = sValue.Split("|"c)

        ' The trailing empty element equals Nothing, so the loop stops there. The combo box gets
        ' the stored group names (the key values), not the keys.
        Do Until sArr(i) = Nothing
            sValue = INIRead(MainForm.strPath, "MadeGroups", sArr(i))
            ComboBox1.Items.Add(sValue)
            i += 1
        Loop

        ' The "All" entry is removed so it can never be chosen for deletion.
        ComboBox1.Items.Remove("All")

        If MainForm.objGroupSelector.SelectedItem <> "All" Then
            ComboBox1.SelectedItem = MainForm.objGroupSelector.SelectedItem
        Else
            ' If no groups are stored, the combo box is empty and setting index 0 throws; the form
            ' then reports the error and closes.
            Try
                ComboBox1.SelectedIndex = 0
            Catch ex As Exception
                MessageBox.Show("Error please create groups before you delete them.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End Try
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Cursor = Cursors.WaitCursor

        i = 0

        MainForm.IniWriteable()

        If MainForm.objNull = True Then
            sValue = INIRead(MainForm.strPath, "MadeGroups")
            sValue = sValue.Replace(Chr(0), "|"c)
            Dim sArr() As String = sValue.Split("|"c)

            ' Groups are found by their value, and only the first key whose value matches the
            ' selection is deleted.
            Do Until sArr(i) = Nothing
                ' A missing key reads as "Unknown".
                sValue = INIRead(MainForm.strPath, "MadeGroups", sArr(i), "Unknown")

                If sValue = ComboBox1.SelectedItem Then
                    INIDelete(MainForm.strPath, "MadeGroups", sArr(i))
                    MainForm.RefreshCombo()
                    MessageBox.Show("Deleted group " & sValue & ", successfully.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                    Exit Do
                End If
                i += 1
            Loop
        End If

        ' The cursor is restored even when no group matched.
        Me.Cursor = Cursors.Default
    End Sub
End Class
