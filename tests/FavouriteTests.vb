''' <summary>J5-J7 and J21: favourites made from a news item's link, opened and deleted, and the browser tab.</summary>
Public Class FavouriteTests

    ''' <summary>
    ''' Writes each title as its own section of Links.ini, with Address and Title keys. It then
    ''' drops the default MainForm, so the next use of Forms.MainForm builds a new form that loads
    ''' these favourites.
    ''' </summary>
    Private Function WithFavourites(ByVal ParamArray strTitles() As String) As MainForm
        Dim f As MainForm = Start()
        For Each strTitle In strTitles
            INIWrite(Path.Combine(Folder, "Links.ini"), strTitle, "Address", "http://127.0.0.1/" & strTitle)
            INIWrite(Path.Combine(Folder, "Links.ini"), strTitle, "Title", strTitle)
        Next
        ' Assigning Nothing to a My.Forms default instance disposes it, and reading it again
        ' creates a fresh instance.
        Forms.MainForm = Nothing
        Forms.MainForm.Show()
        Return Forms.MainForm
    End Function

    <Fact>
    Public Sub AddToFavoritesLinkFilesTheItem()
        Run(Sub()
                Dim strFeed As String = Feed("links.xml", "Links", "d", {"Good read", "http://127.0.0.1/good", "Body", "Mon, 14 Dec 2026 09:00:00 GMT"})
                Dim f As MainForm = Start("[Links]" & vbLf & "Feed_Url=" & strFeed & vbLf)
                ' The news list reads the local copy under XML named after the section, so the
                ' feed file is put there by hand before UpdateFeed.
                Directory.CreateDirectory(Path.Combine(Folder, "XML"))
                File.Copy(strFeed, Path.Combine(Folder, "XML", "Links.xml"))
                f.objFeedsList.SelectedItem = "Links"
                f.UpdateFeed()
                f.objNewsList.Items(0).Selected = True
                Handler(f, "objNewsList_Click", EventArgs.Empty)
                Dim strLink As String = Text.RegularExpressions.Regex.Match(Ini("TempRss.html"), "href=""(rss://[^""]*)""").Groups(1).Value
                ' The browser first navigates to the page itself, which must pass. The rss link
                ' that follows is cancelled and, instead of loading, files the item in Links.ini
                ' under its title.
                Handler(f, "objFeedBrowser_Navigating", New WebBrowserNavigatingEventArgs(New Uri(Path.Combine(Folder, "TempRss.html")), ""))
                Dim e As New WebBrowserNavigatingEventArgs(New Uri(strLink), "")
                Handler(f, "objFeedBrowser_Navigating", e)
                Assert.True(e.Cancel)
                Assert.Equal("http://127.0.0.1/good", INIRead(Path.Combine(Folder, "Links.ini"), "Good read", "Address"))
                Assert.Equal("Good read", INIRead(Path.Combine(Folder, "Links.ini"), "Good read", "Title"))
                Assert.Equal("Good read", f.objLinksView.Items(0).Text)
                ' After filing, the favourites view must hold the item and have two columns.
                Assert.Equal(2, f.objLinksView.Columns.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenLinkOpensATabForEachCheckedFavourite()
        Run(Sub()
                Dim f As MainForm = WithFavourites("one", "two", "three")
                ' Counted first, because the form starts with tabs of its own.
                Dim intTabs As Integer = f.objTab.TabCount
                f.objLinksView.Items(0).Checked = True
                f.objLinksView.Items(2).Checked = True
                ' Each of the three commands opens a tab per checked favourite, and the checks are
                ' not cleared. So the menu gives 2 tabs, and the button and the context menu give
                ' 2 each, 6 in all.
                f.mnuOpenLink.PerformClick()
                Assert.Equal(intTabs + 2, f.objTab.TabCount)
                f.cmdFavGo.PerformClick()
                f.mnuContextOpenLink.PerformClick()
                Assert.Equal(intTabs + 6, f.objTab.TabCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteLinkRemovesOnlyCheckedFavourites()
        Run(Sub()
                Dim f As MainForm = WithFavourites("one", "two", "three", "four")
                f.objLinksView.Items(0).Checked = True
                f.objLinksView.Items(1).Checked = True
                ' Items one and two are checked, so three and four remain. Each later command then
                ' deletes the one checked item at the top of the list: three by the button and
                ' four by the context menu.
                f.mnuDeleteLink.PerformClick()
                Assert.Equal({"three", "four"}, f.objLinksView.Items.Cast(Of ListViewItem).Select(Function(o) o.Text))
                f.objLinksView.Items(0).Checked = True
                f.cmdFavDelete.PerformClick()
                f.objLinksView.Items(0).Checked = True
                f.mnuContextDeleteLink.PerformClick()
                Assert.Empty(f.objLinksView.Items)
                ' An empty read of Links.ini shows the deletions reached the file as well as the
                ' view.
                Assert.Equal("", INIRead(Path.Combine(Folder, "Links.ini")))
            End Sub)
    End Sub

    <Fact>
    Public Sub BrowserTabFillsTheTabItIsGiven()
        Run(Sub()
                ' BrowserDetails is given the tab item it belongs to and must become that item's
                ' child control.
                Dim objTab As New IXREZO.Framework.Components.Controls.Windows.Forms.TabStripItem
                Dim b As New BrowserDetails("http://127.0.0.1/start", objTab)
                Assert.Same(objTab, b.Parent)
            End Sub)
    End Sub
End Class
