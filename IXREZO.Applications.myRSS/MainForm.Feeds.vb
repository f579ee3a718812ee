Option Compare Text

Imports System.Xml
Imports IXREZO.Framework.Components
Imports IXREZO.Framework.Components.Controls.Windows.Forms
Imports IXREZO.Framework.Components.Controls
Imports System.Net
Imports System.IO
Imports System.Threading
Imports System.Net.Sockets
Imports System.Windows.Forms.UserControl
Imports Wunnell.IO
Imports System.Drawing
Imports System.ComponentModel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    'Declaring ini strings


    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load builds the layout while hidden, restores the lists, the settings and the position
        ' from the INI files, and then shows the form.
        Me.Cursor = Cursors.AppStarting

        Dim objNewTab As New TabStripItem
        ' The first tab gets its own TabStripItem, which is handed to BrowserDetails and then
        ' attached to objTab and selected.
        Dim objNewBrowser As New BrowserDetails("http://feedreader.example?page=donate.php", objNewTab)

        objNewTab.Parent = objTab
        objTab.SelectedItem = objNewTab

        ' The form stays hidden while panels are re-parented, and DoEvents lets pending messages
        ' run before the layout work.
        Me.Visible = False
        Application.DoEvents()

        objDock.DocumentStyle = DocumentStyles.DockingSdi  '  Set the style of docking
        objDock.Dock = DockStyle.Fill

        Dim objDockTab1 As Dockpanel
        Dim objDockTab2 As Dockpanel
        Dim objLinksTab As New LinkPanel
        ' The links panel is docked left before the groups panel, and then the details panel takes
        ' the document area.
        objLinksTab.Show(objDock, DockState.DockLeft)
        objLinksPanel.Parent = objLinksTab
        objLinksPanel.Dock = DockStyle.Fill

        objDockTab1 = New Dockpanel
        objDockTab1.Show(objDock, DockState.DockLeft)

        objGroupsPanel.Parent = objDockTab1
        objGroupsPanel.Dock = DockStyle.Fill

        objDockTab2 = New Dockpanel
        objDockTab2.Show(objDock, DockState.Document)

        objPanelDetails.Parent = objDockTab2
        objPanelDetails.Dock = DockStyle.Fill

        Me.lblVersion.Text = "Product Version: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
        Me.lblUser.Text = My.User.Name
        Me.lblDate.Text = Now.Date

        With Me.objPanelFeed
            .Parent = Me.objTabFeed
            .Dock = DockStyle.Fill
        End With

        objTab.Dock = DockStyle.Fill

        ' AddFeed saves downloaded feeds as XML\<title>.xml, so the folder must exist; a failure
        ' is reported but loading goes on.
        If Not FolderExists(Application.StartupPath & "\XML") Then
            Try
                MkDir(Application.StartupPath & "\XML")
            Catch ex As Exception
                MessageBox.Show("Critical error, could not create directory 'XML' in the installation directory " & vbNewLine & Application.StartupPath, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        ' objNull is held False while the lists are first filled and set True afterwards.
        ' IniWriteable also stores its result in this field, and the edit forms check it before
        ' writing.
        objNull = False

        If INIRead(Application.StartupPath & "\Config.ini", "Config", "UpdateFeedsOnLoad", "Unknown") = "1" Then
            ' BeginInvoke queues UpdateFeeds on this UI thread to run once messages are pumped,
            ' which can be as early as the DoEvents at the end of this method; without the
            ' setting, the list is filled straight from the index.
            Me.BeginInvoke(New UpdateFeedsDelegate(AddressOf UpdateFeeds))
        Else
            RefreshFeeds()
        End If
        RefreshCombo()
        objNull = True

        KeyPreview = True

        ' CheckInterval counts timer ticks; tmrUpdateFeeds_Tick counts it down, and the default is
        ' 20.
        intUpdateTime = CInt(INIRead(Application.StartupPath & "\Config.ini", "Config", "CheckInterval", "20"))

        ' Only "Maximized" and "Normal" are applied, which are the names the closing handler
        ' saves; any other value leaves the designer's state.
        If INIRead(Application.StartupPath & "\Config.ini", "Config", "WindowState", "Unknown") = "Maximized" Then
            Me.WindowState = FormWindowState.Maximized
        ElseIf INIRead(Application.StartupPath & "\Config.ini", "Config", "WindowState", "Unknown") = "Normal" Then
            Me.WindowState = FormWindowState.Normal
        End If
        ' A missing X or Y gives "Unknown", so CInt throws, and the empty Catch leaves the
        ' location unchanged.
        Try
            Me.Location = New Point(CInt(INIRead(Application.StartupPath & "\Config.ini", "Config", "X", "Unknown")), CInt(INIRead(Application.StartupPath & "\Config.ini", "Config", "Y", "Unknown")))
        Catch
        End Try
        ' LocationChanged saves X and Y only while bolLocationLoad is False, so the flag is
        ' cleared only after the saved position has been applied.
        bolLocationLoad = False
        LoadLinks()

        Me.Visible = True
        Application.DoEvents()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub MainForm_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Positions taken while minimized are not saved. Each move in Normal or Maximized state
        ' writes both keys.
        If bolLocationLoad = False And (Me.WindowState = FormWindowState.Normal Or Me.WindowState = FormWindowState.Maximized) Then
            INIWrite(Application.StartupPath & "\Config.ini", "Config", "X", Me.Location.X.ToString)
            INIWrite(Application.StartupPath & "\Config.ini", "Config", "Y", Me.Location.Y.ToString)
        End If
    End Sub

    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            ' With OnMinimize set to SysTray, minimizing hides the window and leaves only the tray
            ' icon, and the tray Restore item brings it back.
            If INIRead(Application.StartupPath & "\Config.ini", "Config", "OnMinimize", "Unknown") = "SysTray" Then
                Me.Hide()
                objTray.Visible = True
            End If
        End If
    End Sub

    Private Sub mnuOptionsContextUpdateFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsContextUpdateFeed.Click
        Me.Cursor = Cursors.WaitCursor
        UpdateFeed()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' bolOnClose set True makes MainForm_FormClosing skip the OnExit setting, so after this
    ''' confirmation the form closes without a second prompt or a hide to the tray.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Cursor = Cursors.WaitCursor
        Dim objAnswer As DialogResult
        objAnswer = MessageBox.Show("Are you sure you want to exit?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If objAnswer = DialogResult.Yes Then
            bolOnClose = True
            Me.Close()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuNewGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewGroup.Click
        Me.Cursor = Cursors.WaitCursor
        NewGroup()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuEditGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditGroup.Click
        Me.Cursor = Cursors.WaitCursor
        EditGroup()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuDeleteGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteGroup.Click
        Me.Cursor = Cursors.WaitCursor
        DeleteGroup()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuCheckFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheckFeed.Click
        Me.Cursor = Cursors.WaitCursor
        UpdateFeed()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' UpdateFeeds runs on a background thread, which does not keep the process alive at exit;
    ''' Start returns at once, so the wait cursor only covers the thread start.
    ''' </summary>
    Private Sub mnuCheckAllFeeds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheckAllFeeds.Click
        Me.Cursor = Cursors.WaitCursor
        Dim file_thread As Thread
        file_thread = New Thread(AddressOf UpdateFeeds)
        file_thread.IsBackground = True
        file_thread.Priority = ThreadPriority.Normal
        file_thread.Start()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuEditFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditFeed.Click
        Me.Cursor = Cursors.WaitCursor
        EditFeed()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuDeleteFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteFeed.Click
        Me.Cursor = Cursors.WaitCursor
        DeleteFeed()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuFeedProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeedProperties.Click
        Me.Cursor = Cursors.WaitCursor
        FeedProperties()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuNewFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewFeed.Click
        Me.Cursor = Cursors.WaitCursor
        ' A form shown with ShowDialog is not disposed when closed, so every dialog here is
        ' disposed by hand.
        Dim objNewFeed As New NewFeedDetails
        objNewFeed.ShowDialog(Me)
        objNewFeed.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuTrayContextExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrayContextExit.Click
        Me.Cursor = Cursors.WaitCursor
        Dim objAnswer As DialogResult
        objAnswer = MessageBox.Show("Are you sure you want to exit?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If objAnswer = DialogResult.Yes Then
            bolOnClose = True
            Me.Close()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuTrayContextUpdateAllFeeds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrayContextUpdateAllFeeds.Click
        Me.Cursor = Cursors.WaitCursor
        Dim file_thread As Thread
        file_thread = New Thread(AddressOf UpdateFeeds)
        file_thread.IsBackground = True
        file_thread.Priority = ThreadPriority.Normal
        file_thread.Start()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuTrayContextRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrayContextRestore.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Show()
        objTray.Visible = False
        ' Restore always maximizes, whatever WindowState was saved.
        Me.WindowState = FormWindowState.Maximized
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Me.Cursor = Cursors.WaitCursor
        Dim objAbout As New AboutDetails
        objAbout.ShowDialog(Me)
        objAbout.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuOptionsContextUpdateAllFeeds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsContextUpdateAllFeeds.Click
        Me.Cursor = Cursors.WaitCursor
        Dim file_thread As Thread
        file_thread = New Thread(AddressOf UpdateFeeds)
        file_thread.IsBackground = True
        file_thread.Priority = ThreadPriority.Normal
        file_thread.Start()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuOptionsContextEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsContextEdit.Click
        Me.Cursor = Cursors.WaitCursor
        EditFeed()
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub mnuOptionsContextProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsContextProperties.Click
        Me.Cursor = Cursors.WaitCursor
        FeedProperties()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuOptionsContextDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsContextDelete.Click
        Me.Cursor = Cursors.WaitCursor
        DeleteFeed()
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub objFeedBrowser_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles objFeedBrowser.Navigating
        Me.Cursor = Cursors.WaitCursor


        ' After the first navigation passes, bolMine is True, so every later one except the
        ' excluded address is cancelled and handled here.
        If bolMine = True And Not e.Url.ToString = "http://www.feedreader.example/?page=donate.php" Then
            If e.Url.Scheme = "rss" Then
                e.Cancel = True
                INIWrite(Application.StartupPath & "\Links.ini", objNewsList.SelectedItems.Item(0).Text, "Address", e.Url.ToString.Replace("rss://http//", "http://"))
                INIWrite(Application.StartupPath & "\Links.ini", objNewsList.SelectedItems.Item(0).Text, "Title", objNewsList.SelectedItems.Item(0).Text)
                LoadLinks()
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                ' Any other address is cancelled in this browser and opened in a new tab.
                e.Cancel = True
                Dim objNewTab As New TabStripItem
                Dim objNewBrowser As New BrowserDetails(e.Url.ToString, objNewTab)

                objNewTab.Parent = objTab
                objTab.SelectedItem = objNewTab
            End If
        End If

        bolMine = True

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' i and strValue are form fields shared with RefreshCombo, so both methods reset them. On
    ''' Error Resume Next skips any failing statement, so SetSelected on an empty list is passed
    ''' over and the count is still shown.
    ''' </summary>
    Public Sub RefreshFeeds()
        On Error Resume Next

        objFeedsList.Items.Clear()

        ' The index lists section names separated by nulls. For example, "MadeGroups\0Feed A\0Feed
        ' B\0\0" becomes "|Feed A|Feed B||", so entry 0 is empty, Feed A and Feed B are added, and
        ' the first empty entry after them ends the loop.
        i = 1
        strValue = INIRead(strPath)
        strValue = strValue.Replace("MadeGroups", "")
        strValue = strValue.Replace(ChrW(0), "|")

        Dim afterchange() As String = strValue.Split("|")

        Do While afterchange(i) <> Nothing

            If Me.objGroupSelector.SelectedItem <> "All" Then
                ' A feed with no Group key reads as "Unknown", so it appears only under "All".
                strValue = INIRead(strPath, afterchange(i), "Group", "Unknown")

                If strValue = Me.objGroupSelector.SelectedItem Then
                    objFeedsList.Items.Add(afterchange(i))
                End If
            Else
                objFeedsList.Items.Add(afterchange(i))
            End If
            i = i + 1
        Loop

        objFeedsList.SetSelected(0, True)
        objItemsCount.Text = "RSS Items Count: " & objFeedsList.Items.Count
    End Sub
    Public Sub RefreshCombo()
        On Error Resume Next
        objGroupSelector.Items.Clear()

        ' Unlike RefreshFeeds, this starts at 0, because the key list of MadeGroups has no blanked
        ' entry in front.
        i = 0

        strValue = INIRead(strPath, "MadeGroups")
        strValue = strValue.Replace(ChrW(0), "|")

        Dim afterchange() As String = strValue.Split("|")

        Do While afterchange(i) <> Nothing
            ' The selector lists each key's value, not the key name.
            strValue = INIRead(strPath, "MadeGroups", afterchange(i))
            objGroupSelector.Items.Add(strValue)
            i = i + 1
        Loop
        ' Selecting index 0 on an empty list fails silently under On Error Resume Next.
        objGroupSelector.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' DirectoryInfo.Exists is False both for a missing folder and for a path that cannot be
    ''' checked.
    ''' </summary>
    Public Function FolderExists(ByVal FolderPath As String) As Boolean
        Dim objDirectoryInfo As IO.DirectoryInfo = New IO.DirectoryInfo(FolderPath)
        Return objDirectoryInfo.Exists
    End Function
    Public Function FileExists(ByVal FileFullPath As String) As Boolean
        Dim objFileInfo As IO.FileInfo = New IO.FileInfo(FileFullPath)
        Return objFileInfo.Exists
    End Function
    Private Sub Read(ByVal URL As String)
        Try
            ' A load failure shows the full exception and returns before the news list is cleared,
            ' so the old items stay.
            objXMLDoc.Load(URL)
            Clean(URL)
        Catch ex As Exception
            MessageBox.Show(ex.GetBaseException().ToString(), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        'Donot fix this ! Next Try, I did not recieve this error for some reason.
        Try
            Dim objTempString As String
            ' If the channel has no title or description, SelectSingleNode gives Nothing and the
            ' empty Catch keeps the old labels. Text over 70 characters is cut, so an 85-character
            ' string shows its first 70 characters plus "...".
            objTempString = objXMLDoc.SelectSingleNode("rss/channel/title").InnerText & " - " & objXMLDoc.SelectSingleNode("rss/channel/description").InnerText
            If objTempString.Length > 70 Then
                objFeederDetails.Text = objTempString.Substring(0, 70) & "..."
                objTabFeed.Text = objTempString.Substring(0, 70) & "... News List:"
            Else
                objFeederDetails.Text = objTempString
                objTabFeed.Text = objTempString & " News List:"
            End If
        Catch
        End Try

        objNewsList.Items.Clear()

        For Each objNode In objXMLDoc.SelectNodes("rss/channel/item")
            objRSSItem = New RSSItem
            With objRSSItem
                ' The four reads share one Try, so the first missing element stops the rest. For
                ' an item with a title but no link, Link, Description and PubDate are never read,
                ' and the Catch fills them with "Not Found", "Not Found" and today's date.
                Try
                    .Title = objNode.SelectSingleNode("title").InnerText
                    .Link = objNode.SelectSingleNode("link").InnerText
                    .Description = objNode.SelectSingleNode("description").InnerText
                    .PubDate = objNode.SelectSingleNode("pubDate").InnerText
                Catch ex As Exception
                    If .Title = Nothing Then
                        .Title = "Not Found"
                    End If
                    If .Description = Nothing Then
                        .Description = "Not Found"
                    End If
                    If .Link = Nothing Then
                        .Link = "Not Found"
                    End If
                    If .PubDate = Nothing Then
                        .PubDate = Now.Date
                    End If
                End Try
                ' Only the title is passed through Clean.
                .Title = Clean(.Title)
            End With


            Dim strLink As String
            strLink = objRSSItem.Title.Replace(" ", "%20")
            Dim objBind As ListViewItem

            With objNewsList
                objBind = New ListViewItem(objRSSItem.Title)
                objBind.SubItems.Add(objRSSItem.PubDate)

                ' Each field is HTML-encoded before being put into the fragment, so markup in feed
                ' text shows as text. The fragment becomes the third column, after the title and
                ' the date.
                Dim strHtmlLink As String = WebUtility.HtmlEncode(objRSSItem.Link)
                Dim strHtmlTitle As String = WebUtility.HtmlEncode(objRSSItem.Title)
                Dim strHtmlDate As String = WebUtility.HtmlEncode(objRSSItem.PubDate)
                Dim strHtmlDescription As String = WebUtility.HtmlEncode(objRSSItem.Description)

                objBind.SubItems.Add("<table width='100%'><tr><td><b><font face='Tahoma' size='2'><img src='images\email.gif'> <a href=""" & strHtmlLink & """>" & strHtmlTitle & "</a></b></font><font face='Tahoma' size='2'> <img src='images\date.gif'> " & strHtmlDate & "</td></tr></table><br><h7><font face='Tahoma' size='2'>" & strHtmlDescription & "</h7><br><br><a href=""" & strHtmlLink & """>" & "[Read More...]" & "</a> <Font size=2><a href=""rss://" & strHtmlLink & """>" & "[Add to favorites]" & "</a></font><br>")

                Dim strDate As String
                Try
                    strDate = Format(CDate(objRSSItem.PubDate), "D")
                Catch ex As Exception
                    strDate = Format(Now.Date, "D")
                End Try


                objBind.ImageIndex = 6

                .Items.Add(objBind)
            End With
        Next
    End Sub
    ''' <summary>
    ''' Removes / \ : * ? &lt; &gt; and the double quote, since the title becomes a file name under
    ''' XML and an index section. For example, "News: Tech/AI" gives "News TechAI".
    ''' </summary>
    Public Function StripTitle(ByVal Strip As String)
        Strip = Strip.Replace("/", "")
        Strip = Strip.Replace("\", "")
        Strip = Strip.Replace(":", "")
        Strip = Strip.Replace("*", "")
        Strip = Strip.Replace("?", "")
        Strip = Strip.Replace("<", "")
        Strip = Strip.Replace(">", "")
        Strip = Strip.Replace(Chr(34), "")
        Return Strip
    End Function
    ''' <summary>
    ''' Opening Index.ini for append creates it if missing and writes nothing; success or failure
    ''' only decides objNull, which callers test before writing.
    ''' </summary>
    Public Sub IniWriteable()
        Try
            Dim objNewFileStream As New FileStream(Application.StartupPath & "\Index.ini", FileMode.Append, FileAccess.Write)
            Dim objNewStreamWriter As New StreamWriter(objNewFileStream)
            objNewStreamWriter.Close()
        Catch ex As Exception
            MessageBox.Show("Could not write to index file because it's read only." & vbNewLine & Application.StartupPath & "\Index.ini", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            objNull = False
            Exit Sub
        End Try
        objNull = True
    End Sub

    ''' <summary>
    ''' Each wrapper shows its dialog modally, then disposes it.
    ''' </summary>
    Public Sub NewGroup()
        Dim objNew As New NewGroupDetails
        objNew.ShowDialog(Me)
        objNew.Dispose()
    End Sub
    Public Sub EditGroup()
        Dim objEditGroup As New EditGroupDetails
        objEditGroup.ShowDialog(Me)
        objEditGroup.Dispose()
    End Sub
    Public Sub DeleteGroup()
        Dim objDeleteGroup As New DeleteGroupDetails
        objDeleteGroup.ShowDialog(Me)
        objDeleteGroup.Dispose()
    End Sub
    Public Sub FeedProperties()
        Dim objFeedProperties As New FeedPropertiesDetails
        objFeedProperties.ShowDialog(Me)
        objFeedProperties.Dispose()
    End Sub
    Public Sub EditFeed()
        Dim objEditFeed As New EditFeedDetails
        objEditFeed.ShowDialog(Me)
        objEditFeed.Dispose()
    End Sub
    Public Sub AddFeed(ByVal RssLink As String, ByVal UserTitle As String, ByVal Group As String)
        If My.Settings.UseProxy Then
            'With proxy
            Dim cache As ICredentials = New NetworkCredential(My.Settings.Username, My.Settings.Password)

            ' With UseProxy on, the proxy and the credentials from My.Settings apply to this Load,
            ' and the resolver is cleared afterwards.
            Dim resolver As ProxyXmlUrlResolver = New ProxyXmlUrlResolver
            resolver.Proxy = New WebProxy(My.Settings.ProxyAddress, False, New String() {}, cache)

            objXMLDoc.XmlResolver = resolver

            Try
                objXMLDoc.Load(RssLink)
            Catch ex As Exception
                MessageBox.Show("Error loading XML document.  Not a valid RSS feed?", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            objXMLDoc.XmlResolver = Nothing
            resolver = Nothing
        Else
            'Without proxy
            Try
                objXMLDoc.Load(RssLink)
            Catch ex As Exception
                MessageBox.Show("Error loading XML document.  Not a valid RSS feed?", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If

        ' With no user title, the channel title is used; both pass through StripTitle because the
        ' result names the file and the index section.
        If UserTitle = "" Then
            strTitle = objXMLDoc.SelectSingleNode("rss/channel/title").InnerText
            strTitle = StripTitle(strTitle)
        Else
            UserTitle = StripTitle(UserTitle)
            strTitle = UserTitle
        End If

        IniWriteable()
        If objNull = True Then
            If My.Settings.UseProxy Then
                'With proxy
                Dim objNetwork As ICredentials = New NetworkCredential(My.Settings.Username, My.Settings.Password)
                ' The feed is downloaded a second time into XML\<title>.xml through objWebClient.
                ' The same title replaces the existing file and that section's keys.
                objWebClient.Proxy = New WebProxy(My.Settings.ProxyAddress, False, New String() {}, objNetwork)
            End If

            Try
                objWebClient.DownloadFile(RssLink, Application.StartupPath & "\XML\" & strTitle & ".xml")
            Catch ex As Exception
                MessageBox.Show("Error loading XML document.  Not a valid RSS feed?", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            MessageBox.Show("Added " & strTitle & " successfully!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Try
                ' Comparing with vbNullString matches both Nothing and "", so either way the feed
                ' goes to "All".
                If Group = vbNullString Then
                    Group = "All"
                End If
                INIWrite(strPath, strTitle, "Title", strTitle)
                INIWrite(strPath, strTitle, "Feed_Url", RssLink)
                ' Last_Check is the saved file's write time, stored as text.
                INIWrite(strPath, strTitle, "Last_Check", File.GetLastWriteTime(Application.StartupPath & "\XML\" & strTitle & ".xml"))
                INIWrite(strPath, strTitle, "Group", Group)
                ' Publish_Date is written last, so a channel without pubDate throws into the empty
                ' Catch after the other four keys are saved.
                INIWrite(strPath, strTitle, "Publish_Date", objXMLDoc.SelectSingleNode("rss/channel/pubDate").InnerText)
            Catch ex As Exception
            End Try

            RefreshFeeds()
        End If
        ' strTitle is a shared field, so it is cleared after each add.
        strTitle = Nothing
        UserTitle = Nothing
    End Sub
    ''' <summary>
    ''' Decodes only these five forms. For example, "Tom&amp;#39;s &amp;lt;b&amp;gt;" becomes "Tom's
    ''' &lt;b&gt;".
    ''' </summary>
    Public Function Clean(ByVal txt As String)
        txt = txt.Replace("&quot;", Chr(34))
        txt = txt.Replace("&#39;", "'")
        txt = txt.Replace("&#039;", "'")
        txt = txt.Replace("&lt;", "<")
        txt = txt.Replace("&gt;", ">")
        Return txt
    End Function

End Class
