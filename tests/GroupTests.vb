''' <summary>J14: groups made, renamed and deleted through the Groups menu, and the selector that filters the feed list.</summary>
Public Class GroupTests

    ''' <summary>
    ''' Home is in group All and Away in group News, but News is not yet a made group. Tests add it
    ''' through the dialog or by writing [MadeGroups] directly.
    ''' </summary>
    Private Const strFeeds As String = "[Home]" & vbLf & "Group=All" & vbLf & "[Away]" & vbLf & "Group=News" & vbLf

    <Fact>
    Public Sub NewGroupIsWrittenFirstSectionStaysAndSelectorFilters()
        Run(Sub()
                Dim f As MainForm = Start(strFeeds)
                Answer(Sub(d)
                           CType(d, NewGroupDetails).txtName.Text = "News"
                           CType(d, NewGroupDetails).cmdOk.PerformClick()
                       End Sub, Reply(DialogResult.OK))
                f.mnuNewGroup.PerformClick()
                ' Carriage returns are removed because the file is written with the platform's
                ' line ends. The new key goes at the end of the [MadeGroups] body, after All=All,
                ' and the section stays first because existing sections are edited in place.
                Assert.StartsWith("[MadeGroups]" & vbLf & "All=All" & vbLf & "News=News", Ini("Index.ini").Replace(vbCr, ""))
                Assert.Equal({"All", "News"}, f.objGroupSelector.Items.Cast(Of String))

                f.objGroupSelector.SelectedItem = "News"
                ' The selector filters the feed list. News shows only Away, and All shows every
                ' feed in name order, Away before Home, not in file order.
                Assert.Equal({"Away"}, f.objFeedsList.Items.Cast(Of String))
                f.objGroupSelector.SelectedItem = "All"
                Assert.Equal({"Away", "Home"}, f.objFeedsList.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub RenamingAGroupMovesItsFeeds()
        Run(Sub()
                Dim f As MainForm = Start(strFeeds)
                ' Makes the News group without the dialog. RefreshCombo must follow so the
                ' selector and the dialogs see it.
                INIWrite(f.strPath, "MadeGroups", "News", "News")
                f.RefreshCombo()
                Answer(Sub(d)
                           With CType(d, EditGroupDetails)
                               ' The edit dialog lists only made groups, without All. Renaming
                               ' News to World must move Away to World while Home stays in All.
                               Assert.Equal({"News"}, .cboGroup.Items.Cast(Of String))
                               .txtName.Text = "World"
                               .cmdOk.PerformClick()
                           End With
                       End Sub, Reply(DialogResult.OK))
                f.mnuEditGroup.PerformClick()
                Assert.Equal("World", INIRead(f.strPath, "Away", "Group"))
                Assert.Equal("All", INIRead(f.strPath, "Home", "Group"))
                Assert.Equal({"All", "World"}, f.objGroupSelector.Items.Cast(Of String))
                Assert.StartsWith("[MadeGroups]", Ini("Index.ini"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeletingAGroupLeavesAllAndWithNoGroupsSaysSo()
        Run(Sub()
                Dim f As MainForm = Start(strFeeds)
                INIWrite(f.strPath, "MadeGroups", "News", "News")
                f.RefreshCombo()
                ' The delete dialog's OK removes News from [MadeGroups]; reading the missing key
                ' then gives an empty string.
                Answer(Sub(d) CType(d, DeleteGroupDetails).cmdOk.PerformClick(), Reply(DialogResult.OK))
                f.mnuDeleteGroup.PerformClick()
                Assert.Equal({"All"}, f.objGroupSelector.Items.Cast(Of String))
                Assert.Equal("", INIRead(f.strPath, "MadeGroups", "News"))

                Answer(Reply(DialogResult.OK))
                ' With only All left there is nothing to delete, so a message must appear instead
                ' of the dialog. Exactly one visible MainForm must remain, with none opened as a
                ' side effect.
                f.mnuDeleteGroup.PerformClick()
                Assert.Contains("create groups before you delete them", LastMessage)
                Assert.Equal(1, Application.OpenForms.Cast(Of Form).Count(Function(o) o.Visible AndAlso o.Modal = False AndAlso TypeOf o Is MainForm))
            End Sub)
    End Sub
End Class
