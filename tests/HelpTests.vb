''' <summary>J19, J20 and J22: backup and restore through the file dialogs, About and Help.</summary>
Public Class HelpTests

    ''' <summary>Types the file name into the open file dialog and presses its Open or Save button.</summary>
    Private Sub Choose(ByVal objDialog As FileDialog, ByVal strFile As String)
        ' Reads private fields of FileDialog by name. GetField gives Nothing when the running
        ' FileDialog lacks such a field, and the call made on that result then throws.
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(objDialog), ComboBox).Text = strFile
        CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(objDialog), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub BackupThenRestoreGivesBackTheThreeFiles()
        Run(Sub()
                ' A feed in Index.ini and a favourite in Links.ini make the three files differ
                ' before the snapshot is taken.
                Dim f As MainForm = Start("[Beta]" & vbLf & "Feed_Url=http://127.0.0.1/b" & vbLf)
                INIWrite(Path.Combine(Folder, "Links.ini"), "Good read", "Address", "http://127.0.0.1/good")
                Dim strFiles() As String = {"Config.ini", "Index.ini", "Links.ini"}
                Dim strBefore = strFiles.Select(Function(n) Ini(n)).ToArray()
                Dim strZip As String = Path.Combine(Folder, "backup.zip")
                ' Removed first so the File.Exists check below can only pass if the backup wrote
                ' the zip.
                File.Delete(strZip)
                Answer(Sub(d) Choose(f.objSaveFileDialog, strZip), Reply(DialogResult.OK))
                ' The current folder is moved away from the program's folder, so backup and
                ' restore must locate the three files without relying on it.
                Directory.SetCurrentDirectory(Path.GetTempPath())
                f.mnuBackup.PerformClick()
                Assert.True(File.Exists(strZip))

                For Each strName In strFiles
                    File.WriteAllText(Path.Combine(Folder, strName), "changed")
                Next
                ' The files are overwritten, then restored. Answering No to the follow-up question
                ' about updating all feeds stops any update, and the contents must equal the
                ' snapshot.
                Answer(Sub(d) Choose(f.objOpenFileDialog, strZip), Reply(DialogResult.No))
                f.mnuRestoreBackup.PerformClick()
                Assert.Contains("Do you want to update all feeds?", LastMessage)
                Assert.Equal(strBefore, strFiles.Select(Function(n) Ini(n)).ToArray())

                ' A file that is not a zip must give the restore error and leave the three files
                ' untouched.
                File.WriteAllText(Path.Combine(Folder, "broken.zip"), "not a zip")
                Answer(Sub(d) Choose(f.objOpenFileDialog, Path.Combine(Folder, "broken.zip")), Reply(DialogResult.OK))
                f.mnuRestoreBackup.PerformClick()
                Assert.Equal("Unknown error while restoring the backup.", LastMessage)
                Assert.Equal(strBefore, strFiles.Select(Function(n) Ini(n)).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramAndHelpSaysComingSoon()
        Run(Sub()
                Dim f As MainForm = Start()
                Dim strShown As String = ""
                ' The menu item and the toolbar button must both open the About dialog with the
                ' product name and the assembly version.
                For Each objItem As ToolStripItem In {f.mnuAbout, f.cmdAbout}
                    Answer(Sub(d)
                               With CType(d, AboutDetails)
                                   strShown = .lblProductName.Text & "|" & .lblVersion.Text
                                   .cmdOk.PerformClick()
                               End With
                           End Sub)
                    objItem.PerformClick()
                    Assert.Equal(Application.ProductName & "|Version " & IXREZO.Applications.myRSS.My.MyProject.Application.Info.Version.ToString, strShown)
                    strShown = ""
                Next
                Answer(Reply(DialogResult.OK))
                f.mnuHelp.PerformClick()
                Assert.Equal("Coming soon! ", LastMessage)
                ' Cleared so the F1 check can only pass on a new message.
                LastMessage = Nothing
                Answer(Reply(DialogResult.OK))
                ' F1 is handled in the form's KeyDown handler and must show the same help message
                ' as the menu.
                Handler(f, "MainForm_KeyDown", New KeyEventArgs(Keys.F1))
                Assert.Equal("Coming soon! ", LastMessage)
            End Sub)
    End Sub
End Class
