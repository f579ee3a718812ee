''' <summary>
''' Checks what the main window shows after Start restores the shipped data files: the selected
''' group, the version, user and date labels, and the feed tab's caption. The second test turns on
''' updating at load and appends three feeds to Index.ini. It then builds a fresh main form so these
''' files are read when that form loads. It waits on the update label and records the thread behind
''' each change to that label. It then checks that Index.ini gains no empty section and that the
''' feed list comes out sorted.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsGroupsVersionUserAndDate()
        Run(Sub()
                Dim f As MainForm = Start()
                Assert.Equal("All", f.objGroupSelector.SelectedItem)
                Assert.StartsWith("Product Version: " & IXREZO.Applications.myRSS.My.MyProject.Application.Info.Version.ToString, f.lblVersion.Text)
                Assert.Equal(New ApplicationServices.User().Name, f.lblUser.Text)
                Assert.Equal(CStr(Now.Date), f.lblDate.Text)
                Assert.Equal("News List:", f.objTabFeed.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateAtStartUpdatesEveryFeedAndWritesNoEmptySection()
        Run(Sub()
                Start()
                ' Written after Start, because Start copies the shipped Config.ini over this file.
                INIWrite(Path.Combine(Folder, "Config.ini"), "Config", "UpdateFeedsOnLoad", "1")
                For Each strName In {"One", "Two", "Three"}
                    ' Each section only holds a Feed_Url pointing at a local feed file with an
                    ' empty description and no items.
                    File.AppendAllText(Path.Combine(Folder, "Index.ini"), "[" & strName & "]" & vbLf & "Feed_Url=" & Feed(strName & ".xml", strName, "") & vbLf)
                Next
                ' Dropping the default instance makes the next read of Forms.MainForm build a new
                ' form, which loads the files changed above.
                Forms.MainForm = Nothing
                Dim f As MainForm = Forms.MainForm
                Dim objThreads As New List(Of Threading.Thread)
                AddHandler f.objUpdate.TextChanged, Sub() objThreads.Add(Threading.Thread.CurrentThread)
                f.Show()
                WaitFor(Function() f.objUpdate.Text.StartsWith("Updated") OrElse f.objUpdate.Text.StartsWith("Unknown"))
                Assert.All(objThreads, Sub(t) Assert.Same(objThread, t))
                Assert.DoesNotContain("[]", Ini("Index.ini"))
                Assert.Equal("Updated all feeds with no errors. ", f.objUpdate.Text)
                ' The expected order is alphabetical, not the order written to Index.ini.
                Assert.Equal({"One", "Three", "Two"}, f.objFeedsList.Items.Cast(Of String))
            End Sub)
    End Sub
End Class
