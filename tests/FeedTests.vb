''' <summary>J2-J4 and J8-J13: the feed jobs, driven through MainForm's menus and handlers and the dialogs they open.</summary>
Public Class FeedTests

    ''' <summary>
    ''' Made anew for each test. Later calls to Feed with the same file name rewrite the file at
    ''' this path, which is how tests change what the same address serves.
    ''' </summary>
    Private ReadOnly strAlpha As String = Feed("alpha.xml", "Alpha News", "Alpha desc", {"First story", "http://127.0.0.1/first", "First body", "Mon, 14 Dec 2026 09:00:00 GMT"})

    ''' <summary>
    ''' The dialog opens modally, so its answer is queued before the menu click. The first callback
    ''' fills in and confirms the NewFeedDetails dialog, and result is passed on as the answer for
    ''' the next dialog after it.
    ''' </summary>
    Private Sub AddByMenu(ByVal f As MainForm, ByVal strAddress As String, ByVal strTitle As String, ByVal result As Action(Of Form))
        Answer(Sub(d)
                   With CType(d, NewFeedDetails)
                       .txtAddress.Text = strAddress
                       .txtTitle.Text = strTitle
                       .cmdOk.PerformClick()
                   End With
               End Sub, result)
        f.mnuNewFeed.PerformClick()
    End Sub

    ''' <summary>
    ''' Selecting alone lists nothing, because the news list is loaded on a mouse press. So a left
    ''' press 2 pixels inside the selected item's rectangle is sent straight to the handler.
    ''' </summary>
    Private Sub Click(ByVal f As MainForm, ByVal strFeed As String)
        f.objFeedsList.SelectedItem = strFeed
        Dim objBounds As Drawing.Rectangle = f.objFeedsList.GetItemRectangle(f.objFeedsList.SelectedIndex)
        Handler(f, "objFeedsList_MouseDown", New MouseEventArgs(MouseButtons.Left, 1, objBounds.X + 2, objBounds.Y + 2, 0))
    End Sub

    <Fact>
    Public Sub NewFeedDownloadsWritesAndListsIt()
        Run(Sub()
                Dim f As MainForm = Start()
                ' With no title given, the section and the local file take the feed's own title,
                ' Alpha News.
                AddByMenu(f, strAlpha, "", Reply(DialogResult.OK))
                Assert.True(File.Exists(Path.Combine(Folder, "XML", "Alpha News.xml")))
                Dim strIndex As String = Ini("Index.ini")
                ' New feed sections are appended, so [MadeGroups] must still head the file. The
                ' feed lands in group All, the selector's current group.
                Assert.StartsWith("[MadeGroups]", strIndex)
                Assert.Contains("[Alpha News]", strIndex)
                Assert.Contains("Feed_Url=" & strAlpha, strIndex)
                Assert.Contains("Group=All", strIndex)
                Assert.Contains("Publish_Date=Mon, 14 Dec 2026 10:00:00 GMT", strIndex)
                Assert.Contains("Last_Check=", strIndex)
                Assert.Contains("Alpha News", f.objFeedsList.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub NewFeedTitleRulesAndBadOrEmptyAddress()
        Run(Sub()
                Dim f As MainForm = Start()
                ' The title My: "Feed"? becomes the section My Feed: the colon, the quotes and the
                ' question mark are dropped and the spaces kept.
                AddByMenu(f, strAlpha, "My: ""Feed""?", Reply(DialogResult.OK))
                Assert.Contains("[My Feed]", Ini("Index.ini"))

                Dim strBefore As String = Ini("Index.ini")
                ' A path to no file must show the loading error and leave Index.ini exactly as it
                ' was.
                AddByMenu(f, Path.Combine(Folder, "feeds", "missing.xml"), "", Reply(DialogResult.OK))
                Assert.Contains("Error loading XML document", LastMessage)
                Assert.Equal(strBefore, Ini("Index.ini"))

                Dim bolStayed As Boolean
                ' An empty address must keep the dialog open after OK. The callback closes it
                ' itself so the modal call returns and the test can go on.
                Answer(Sub(d)
                           Dim objDialog As NewFeedDetails = CType(d, NewFeedDetails)
                           objDialog.cmdOk.PerformClick()
                           bolStayed = objDialog.Visible
                           objDialog.Close()
                       End Sub)
                f.mnuNewFeed.PerformClick()
                Assert.True(bolStayed)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAFeedListsItsNews()
        Run(Sub()
                Dim f As MainForm = Start()
                AddByMenu(f, strAlpha, "", Reply(DialogResult.OK))
                Click(f, "Alpha News")
                ' The details line is the title, a dash and the description; the tab title adds
                ' News List: to it.
                Assert.Equal("Alpha News - Alpha desc", f.objFeederDetails.Text)
                Assert.Equal("Alpha News - Alpha desc News List:", f.objTabFeed.Text)
                Assert.Equal(1, f.objNewsList.Items.Count)
                Assert.Equal("First story", f.objNewsList.Items(0).Text)
                ' The item's date appears in the second column as written in the feed.
                Assert.Equal("Mon, 14 Dec 2026 09:00:00 GMT", f.objNewsList.Items(0).SubItems(1).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadRules()
        Run(Sub()
                ' The feed has a 60-character title, a 30-character description and no items. The
                ' description is cut to its first 7 characters plus three dots, and the empty feed
                ' shows a single Not Found row dated today.
                Dim strLong As String = Feed("long.xml", New String("L"c, 60), New String("d"c, 30), New String() {})
                ' The list shows section names, so the feed is clicked as Long. Gone has no local
                ' copy under XML, which makes its click fail.
                Dim f As MainForm = Start("[Long]" & vbLf & "Feed_Url=" & strLong & vbLf & "[Gone]" & vbLf & "Feed_Url=x" & vbLf)
                Directory.CreateDirectory(Path.Combine(Folder, "XML"))
                File.Copy(strLong, Path.Combine(Folder, "XML", "Long.xml"))
                Click(f, "Long")
                Assert.Equal(New String("L"c, 60) & " - " & New String("d"c, 7) & "...", f.objFeederDetails.Text)
                Assert.Equal("Not Found", f.objNewsList.Items(0).Text)
                Assert.Equal(CStr(Now.Date), f.objNewsList.Items(0).SubItems(1).Text)
                ' The failure is shown in a modal box, so its answer is queued before the click.
                Answer(Reply(DialogResult.OK))
                Click(f, "Gone")
                Assert.Contains("Critical error", LastMessage)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingANewsItemWritesTempRssHtml()
        Run(Sub()
                Feed("alpha.xml", "Alpha News", "Alpha desc", {"First story", "http://127.0.0.1/first", "&lt;b&gt;First&lt;/b&gt; body", "Mon, 14 Dec 2026 09:00:00 GMT"})
                Dim f As MainForm = Start()
                AddByMenu(f, strAlpha, "", Reply(DialogResult.OK))
                Click(f, "Alpha News")
                f.objNewsList.Items(0).Selected = True
                Handler(f, "objNewsList_Click", EventArgs.Empty)
                Dim strHtml As String = Ini("TempRss.html")
                For Each strPart In {"First story", "Mon, 14 Dec 2026 09:00:00 GMT", "&lt;b&gt;First&lt;/b&gt; body", "href=""http://127.0.0.1/first""", "rss://http://127.0.0.1/first"}
                    Assert.Contains(strPart, strHtml)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateFeedReplacesTheFileAndShowsTheStatus()
        Run(Sub()
                Dim f As MainForm = Start()
                AddByMenu(f, strAlpha, "", Reply(DialogResult.OK))
                ' Last_Check is set to a marker so the test can see the update stamp it again.
                INIWrite(f.strPath, "Alpha News", "Last_Check", "old")
                ' The address now serves a second story, which the update must copy into the local
                ' file and show in the news list.
                Feed("alpha.xml", "Alpha News", "Alpha desc", {"Second story", "http://127.0.0.1/second", "Second body", "Tue, 15 Dec 2026 09:00:00 GMT"})
                f.objFeedsList.SelectedItem = "Alpha News"
                f.mnuCheckFeed.PerformClick()
                Assert.Contains("Second story", File.ReadAllText(Path.Combine(Folder, "XML", "Alpha News.xml")))
                Assert.NotEqual("old", INIRead(f.strPath, "Alpha News", "Last_Check"))
                Assert.Equal("Second story", f.objNewsList.Items(0).Text)
                Assert.Equal("Updated feed with no errors. ", f.objUpdate.Text)

                ' Pointing the feed at a file that does not exist makes the update fail. The
                ' status must report it, and the local copy must keep the last good content.
                INIWrite(f.strPath, "Alpha News", "Feed_Url", Path.Combine(Folder, "feeds", "none.xml"))
                f.mnuCheckFeed.PerformClick()
                Assert.Equal("Unknown error, feed has not been updated. ", f.objUpdate.Text)
                Assert.Contains("Second story", File.ReadAllText(Path.Combine(Folder, "XML", "Alpha News.xml")))
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateAllFeedsOnAThreadListsFailuresAndRefusesASecondRun()
        Run(Sub()
                ' Broken points at no file. Its local copy is given the first story so the test
                ' can show that a failed download leaves it alone.
                Dim f As MainForm = Start("[Broken]" & vbLf & "Feed_Url=" & Path.Combine(Folder, "feeds", "none.xml") & vbLf)
                AddByMenu(f, strAlpha, "", Reply(DialogResult.OK))
                File.Copy(strAlpha, Path.Combine(Folder, "XML", "Broken.xml"))
                Feed("alpha.xml", "Alpha News", "Alpha desc", {"Third story", "http://127.0.0.1/third", "Third body", "Tue, 15 Dec 2026 09:00:00 GMT"})
                Dim objThreads As New List(Of Threading.Thread)
                ' Records the thread of every change to the status text. Each must be objThread,
                ' so the background update has to hand its status changes to that thread.
                AddHandler f.objUpdate.TextChanged, Sub() objThreads.Add(Threading.Thread.CurrentThread)
                f.mnuCheckAllFeeds.PerformClick()
                ' The run ends on the failure message, because Broken cannot be fetched.
                WaitFor(Function() f.objUpdate.Text.StartsWith("Unknown error"))
                Assert.All(objThreads, Sub(t) Assert.Same(objThread, t))
                Assert.Contains("Third story", File.ReadAllText(Path.Combine(Folder, "XML", "Alpha News.xml")))
                Assert.Contains("First story", File.ReadAllText(Path.Combine(Folder, "XML", "Broken.xml")))
                ' Failed feed names go into strTempDump after a heading line, one per line.
                Assert.Contains("The following feeds failed to download: " & vbNewLine & "Broken", f.strTempDump)
                Assert.Equal(2, f.objFeedsList.Items.Count)
                Answer(Reply(DialogResult.OK))
                ' bolUpdateFeeds is private, so reflection sets it to mark a run as in progress.
                ' UpdateFeeds must then refuse with a message, and the flag is cleared again
                ' afterwards.
                Dim objBusy = f.GetType().GetField("bolUpdateFeeds", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                objBusy.SetValue(f, True)
                f.UpdateFeeds()
                objBusy.SetValue(f, False)
                Assert.Contains("already an update in progress", LastMessage)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditFeedChangesAddressAndGroup()
        Run(Sub()
                ' The edit dialog must prefill the current address and offer News among the
                ' groups. OK writes both back to the [Beta] section.
                Dim f As MainForm = Start("News=News" & vbLf & "[Beta]" & vbLf & "Feed_Url=old" & vbLf & "Group=All" & vbLf)
                f.objFeedsList.SelectedItem = "Beta"
                Answer(Sub(d)
                           With CType(d, EditFeedDetails)
                               Assert.Equal("old", .txtAddress.Text)
                               .txtAddress.Text = "new"
                               .cboGroup.SelectedItem = "News"
                               .cmdOk.PerformClick()
                           End With
                       End Sub)
                f.mnuEditFeed.PerformClick()
                Assert.Equal("new", INIRead(f.strPath, "Beta", "Feed_Url"))
                Assert.Equal("News", INIRead(f.strPath, "Beta", "Group"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteFeedAsksAndNoKeepsIt()
        Run(Sub()
                Dim f As MainForm = Start()
                AddByMenu(f, strAlpha, "", Reply(DialogResult.OK))
                f.objFeedsList.SelectedItem = "Alpha News"
                ' Answering No keeps the section. Yes removes the section, the local XML copy and
                ' the list entry.
                Answer(Reply(DialogResult.No))
                f.mnuDeleteFeed.PerformClick()
                Assert.Contains("[Alpha News]", Ini("Index.ini"))

                f.objFeedsList.SelectedItem = "Alpha News"
                Answer(Reply(DialogResult.Yes))
                f.mnuDeleteFeed.PerformClick()
                Assert.DoesNotContain("[Alpha News]", Ini("Index.ini"))
                Assert.False(File.Exists(Path.Combine(Folder, "XML", "Alpha News.xml")))
                Assert.Empty(f.objFeedsList.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub FeedPropertiesShowsTheIndexValues()
        Run(Sub()
                ' The properties dialog shows the stored strings as they are, even a Publish_Date
                ' that is not a date.
                Dim f As MainForm = Start("[Beta]" & vbLf & "Title=Beta" & vbLf & "Feed_Url=http://127.0.0.1/b" & vbLf & "Last_Check=12/14/2026" & vbLf & "Group=All" & vbLf & "Publish_Date=today" & vbLf)
                f.objFeedsList.SelectedItem = "Beta"
                Dim strShown As String = ""
                Answer(Sub(d)
                           With CType(d, FeedPropertiesDetails)
                               strShown = String.Join("|", .txtTitle.Text, .txtAddress.Text, .txtGroup.Text, .txtLastCheck.Text, .txtPublishDate.Text)
                               .cmdOk.PerformClick()
                           End With
                       End Sub)
                f.mnuFeedProperties.PerformClick()
                Assert.Equal("Beta|http://127.0.0.1/b|All|12/14/2026|today", strShown)
            End Sub)
    End Sub

    <Fact>
    Public Sub ValidateFeedOpensABrowserTab()
        Run(Sub()
                Dim f As MainForm = Start("[Beta]" & vbLf & "Feed_Url=http://127.0.0.1/b" & vbLf)
                f.objFeedsList.SelectedItem = "Beta"
                ' Validation opens one new tab, selects it, and puts a BrowserDetails in it as its
                ' first control.
                Dim intTabs As Integer = f.objTab.TabCount
                f.mnuValidateFeed.PerformClick()
                Assert.Equal(intTabs + 1, f.objTab.TabCount)
                Assert.IsType(Of BrowserDetails)(f.objTab.SelectedItem.Controls(0))
            End Sub)
    End Sub
End Class
