Option Compare Text

Imports System.IO 'Necessary for StreamWriter/Reader classes and also checking if a file exists.
Imports System.Xml.XPath
Imports System.Threading
Imports System.Xml
Imports System.Math
Imports System.Net
Imports System.Collections.Generic
Imports IXREZO.Framework.Components.Controls.Windows.Forms
Imports IXREZO.Framework.Components.Controls.Windows.Forms.TabStrip
Imports Wunnell.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called by the delete button and, after a right-click in objFeedsList has selected the item
    ''' under the pointer, acting on that item; nothing changes unless the user confirms. The INI
    ''' entry is removed before the XML file, and a failed file delete returns before RefreshFeeds,
    ''' so on that path the list is not refreshed.
    ''' </summary>
    Public Sub DeleteFeed()
        'This deletes a feed, first gives the user a chance to change their mind and then proceeds with the deletion.
        Dim answer As DialogResult = MessageBox.Show("Are you sure you want to delete " & objFeedsList.SelectedItem & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = Windows.Forms.DialogResult.Yes Then
            Call IniWriteable()
            ' The removal runs only when objNull is True after IniWriteable returns; otherwise
            ' nothing is deleted, and the method still falls through to the refresh.
            If objNull = True Then
                ' Called with no key name, so the whole section named after the feed is targeted
                ' rather than one value in it.
                INIDelete(strPath, CStr(objFeedsList.SelectedItem))
                Try
                    File.Delete(Application.StartupPath & "\XML\" & objFeedsList.SelectedItem & ".xml")
                Catch ex As Exception
                    MessageBox.Show("Error deleting feed, XML file not found, or permission was denied", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End If
        End If
        ' Reached after a No answer as well, so declining still rebuilds the feed list.
        RefreshFeeds()
    End Sub

    ''' <summary>
    ''' Works through every feed section in Index.ini and downloads each feed's URL to a temporary
    ''' .xml.new file. The old .xml is deleted and the new file renamed into its place, and each
    ''' failure is recorded in one of three error lists. It is entered from the update button on the
    ''' UI thread and from the F5 worker thread, and the first step moves the worker case onto the
    ''' UI thread.
    ''' </summary>
    Public Sub UpdateFeeds()
        ' When called from the F5 thread, Invoke re-runs this method on the UI thread and blocks
        ' the worker until it returns, so the rest of the body always touches controls from the UI
        ' thread.
        If Me.InvokeRequired Then
            Me.Invoke(New UpdateFeedsDelegate(AddressOf UpdateFeeds))
            Exit Sub
        End If

        ' Application.DoEvents inside the loop lets a button click or F5 arrive mid-run and call
        ' this method again; the flag turns that second call into a message instead of a nested
        ' update.
        If bolUpdateFeeds = True Then
            MessageBox.Show("There is already an update in progress")
            Exit Sub
        Else
            bolUpdateFeeds = True
        End If

        objUpdate.Text = "Updating feeds...Please wait a few moments... "
        objUpdate.Image = Image.FromFile(Application.StartupPath & "/images/loading.gif")
        objUpdate.Visible = True

        ' The three slots collect feed names, one per line: slot 0 for failed downloads, slot 1
        ' for failed deletes of the old file, slot 2 for failed renames.
        strErrors(0) = ""
        strErrors(1) = ""
        strErrors(2) = ""

        Dim strAllFeeds As String()
        Dim strTempServerAddress As String
        Dim i As Integer, strValue As String

        ' Built from the current clock without milliseconds, once per run, so every feed updated
        ' in this pass gets the same Last_Check value.
        Dim dtDate As Date = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)

        ' If the read returns "MadeGroups", NUL, "News", NUL, NUL, the replacements give
        ' "|News||", which splits into "", "News", "", "", so the first feed name is at index 1
        ' and the loop stops at index 2.
        i = 1
        strTempDump = ""

        strValue = INIRead(strPath)
        strValue = strValue.Replace("MadeGroups", "")
        strValue = strValue.Replace(Chr(0), "|"c)

        strAllFeeds = strValue.Split("|")

        ' The loop ends at the first empty element, so the name list must be followed by an empty
        ' entry.
        While strAllFeeds(i) <> ""

            strTempServerAddress = ""

            'Get the feed url
            strValue = INI_Function.INIRead(strPath, strAllFeeds(i), "Feed_Url", "Unknown")

            ' The proxy is set on the shared WebClient and never cleared here, so with UseProxy
            ' off, a proxy set earlier in the session stays in place.
            If My.Settings.UseProxy = True Then
                Dim ProxyCredential As ICredentials = New NetworkCredential(My.Settings.Username, My.Settings.Password)
                ' The False argument keeps local addresses going through the proxy too, and the
                ' empty array means no addresses bypass it.
                objWebClient.Proxy = New WebProxy(My.Settings.ProxyAddress, False, New String() {}, ProxyCredential)
            End If

            'Download the feed.
            Dim bolDownloaded As Boolean = True
            Try
                ' Downloading beside the real file keeps the previous .xml intact until a complete
                ' copy has arrived.
                objWebClient.DownloadFile(strValue, Application.StartupPath & "\XML\" & strAllFeeds(i) & ".xml" & ".new")
            Catch ex As Exception
                bolDownloaded = False
                strErrors(0) = strErrors(0) & strAllFeeds(i) & vbNewLine
            End Try


            'Delete if it's already downloaded
            Try
                ' The old file is removed only after a successful download, because File.Move in
                ' the next step does not overwrite an existing destination.
                If bolDownloaded Then File.Delete(Application.StartupPath & "\XML\" & strAllFeeds(i) & ".xml")
            Catch ex As Exception
                strErrors(1) = strErrors(1) & strAllFeeds(i) & vbNewLine
            End Try


            'Rename the .new file to .xml
            Try
                ' Also tried after a failed download; with no .new file present, the move throws,
                ' so a feed that failed to download is listed under both download and move
                ' failures.
                File.Move(Application.StartupPath & "\XML\" & strAllFeeds(i) & ".xml" & ".new", Application.StartupPath & "\XML\" & strAllFeeds(i) & ".xml")
            Catch ex As Exception
                strErrors(2) = strErrors(2) & strAllFeeds(i) & vbNewLine
                ' A leftover .new file is removed so the next run starts clean; any error here is
                ' ignored because the failure is already recorded.
                Try
                    File.Delete(Application.StartupPath & "\XML\" & strAllFeeds(i) & ".xml" & ".new")
                Catch rr As Exception

                End Try
            End Try


            'Update the last check setting
            INIDelete(strPath, strAllFeeds(i), "Last_Check")
            ' Written whether or not the download succeeded, so Last_Check records the attempt
            ' rather than a successful update.
            INIWrite(strPath, strAllFeeds(i), "Last_Check", dtDate)

            ' The loop runs on the UI thread, so this lets the window repaint and handle input
            ' between feeds; it is also what makes the busy flag above necessary.
            Application.DoEvents()

            i = i + 1
        End While

        ' Runs after the whole loop, once, rather than per feed.
        RefreshFeeds() 'Refresh the feed tree since new numbers might be there.

        If strErrors(0) = "" And strErrors(1) = "" And strErrors(2) = "" Then
            objUpdate.Text = "Updated all feeds with no errors. "
            objUpdate.Image = Image.FromFile(Application.StartupPath & "/images/accept.png")
        Else
            ' strTempDump is only filled when something failed, combining the non-empty lists
            ' under their headings in the order download, delete, move.
            If strErrors(0) <> "" Then strTempDump = strTempDump & "The following feeds failed to download: " & vbNewLine & strErrors(0)
            If strErrors(1) <> "" Then strTempDump = strTempDump & "The following feeds failed to be deleted: " & vbNewLine & strErrors(1)
            If strErrors(2) <> "" Then strTempDump = strTempDump & "The following feeds failed to be moved: " & vbNewLine & strErrors(2)
            objUpdate.Text = "Unknown error, not all feeds are updated. "
            objUpdate.Image = Image.FromFile(Application.StartupPath & "/images/delete.png")
        End If

        ' Cleared only at the end of a completed run, after which another update may start.
        bolUpdateFeeds = False

    End Sub

    ''' <summary>
    ''' Updates just the feed selected in objFeedsList using the same download, delete and rename
    ''' sequence as UpdateFeeds, then shows the result with Read. It has neither the Invoke step nor
    ''' the busy flag, so it must be called on the UI thread.
    ''' </summary>
    Public Sub UpdateFeed()

        objUpdate.Text = "Updating feed...Please wait a few moments... "
        objUpdate.Image = Image.FromFile(Application.StartupPath & "/images/loading.gif")
        objUpdate.Visible = True

        strErrors(0) = ""
        strErrors(1) = ""
        strErrors(2) = ""

        Dim dtDate As Date = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)

        ' i and strValue here are the class fields, not locals, so this method changes them for
        ' every other method that uses them.
        i = 1
        strTempDump = ""

        'Get the feed url
        strValue = INIRead(strPath, CStr(objFeedsList.SelectedItem), "Feed_Url", "Unknown")

        If My.Settings.UseProxy = True Then
            Dim ProxyCredential As ICredentials = New NetworkCredential(My.Settings.Username, My.Settings.Password)
            objWebClient.Proxy = New WebProxy(My.Settings.ProxyAddress, False, New String() {}, ProxyCredential)
        End If

        'Download the feed.
        Dim bolDownloaded As Boolean = True
        Try
            ' The selected item is read again for each path, so the selection must not change
            ' while this method runs.
            objWebClient.DownloadFile(strValue, Application.StartupPath & "\XML\" & objFeedsList.SelectedItem & ".xml" & ".new")
        Catch ex As Exception
            bolDownloaded = False
            strErrors(0) = strErrors(0) & objFeedsList.SelectedItem & vbNewLine
        End Try


        'Delete if it's already downloaded
        Try
            If bolDownloaded Then File.Delete(Application.StartupPath & "\XML\" & objFeedsList.SelectedItem & ".xml")
        Catch ex As Exception
            strErrors(1) = strErrors(1) & objFeedsList.SelectedItem & vbNewLine
        End Try


        'Rename the .new file to .xml
        Try
            ' As in UpdateFeeds, a failed download makes this move throw as well, so the feed is
            ' listed under two headings.
            File.Move(Application.StartupPath & "\XML\" & objFeedsList.SelectedItem & ".xml" & ".new", Application.StartupPath & "\XML\" & objFeedsList.SelectedItem & ".xml")
        Catch ex As Exception
            strErrors(2) = strErrors(2) & objFeedsList.SelectedItem & vbNewLine
            ' When the download failed there is no .new file, and File.Delete does nothing for a
            ' missing file, so this call returns without error in that case.
            File.Delete(Application.StartupPath & "\XML\" & objFeedsList.SelectedItem & ".xml" & ".new")
        End Try

        'Update the last check setting
        INIDelete(strPath, CStr(objFeedsList.SelectedItem), "Last_Check")
        INIWrite(strPath, CStr(objFeedsList.SelectedItem), "Last_Check", dtDate)

        Application.DoEvents()

        i = i + 1

        ' Runs even after a failure, so the view then shows whatever .xml copy is still on disk.
        Read(Application.StartupPath & "\XML\" & objFeedsList.SelectedItem & ".xml")

        If strErrors(0) = "" And strErrors(1) = "" And strErrors(2) = "" Then
            objUpdate.Text = "Updated feed with no errors. "
            objUpdate.Image = Image.FromFile(Application.StartupPath & "/images/accept.png")
        Else
            If strErrors(0) <> "" Then strTempDump = strTempDump & "The following feeds failed to download: " & vbNewLine & strErrors(0)
            If strErrors(1) <> "" Then strTempDump = strTempDump & "The following feeds failed to be deleted: " & vbNewLine & strErrors(1)
            If strErrors(2) <> "" Then strTempDump = strTempDump & "The following feeds failed to be moved: " & vbNewLine & strErrors(2)
            objUpdate.Text = "Unknown error, feed has not been updated. "
            objUpdate.Image = Image.FromFile(Application.StartupPath & "/images/delete.png")
        End If

    End Sub

    ''' <summary>
    ''' Brings the window back maximized and hides the tray icon.
    ''' </summary>
    Private Sub objTray_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles objTray.MouseDoubleClick
        Cursor = Cursors.WaitCursor
        Me.Show()
        Me.WindowState = FormWindowState.Maximized
        objTray.Visible = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only the right button opens the tray menu, placed at the current pointer position.
    ''' </summary>
    Private Sub objTray_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles objTray.MouseDown
        Cursor = Cursors.WaitCursor
        If e.Button = MouseButtons.Right Then
            objTrayContext.Show(MousePosition)
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached to an event at run time.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = Cursors.WaitCursor
        RefreshFeeds()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Right-click selects the item under the pointer before showing the options menu, so menu
    ''' commands act on the clicked item rather than the earlier selection. Left-click switches to
    ''' the feed tab and loads that feed's XML.
    ''' </summary>
    Private Sub objFeedsList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles objFeedsList.MouseDown
        Cursor = Cursors.WaitCursor
        Dim index As Integer

        If e.Button = MouseButtons.Right Then

            ' Get the index of the item that was clicked.  
            index = objFeedsList.IndexFromPoint(e.Location)

            ' Confirm that the mouse is pointing to an item.  
            If (index <> ListBox.NoMatches) Then
                objFeedsList.SelectedIndex = index
                objOptionsContext.Show(MousePosition)
            End If
        End If

        If e.Button = MouseButtons.Left Then

            ' The tab switch happens even when the click lands on empty space in the list.
            objTab.SelectedItem = objTabFeed
            ' Get the index of the item that was clicked.  
            index = objFeedsList.IndexFromPoint(e.Location)
            ' Confirm that the mouse is pointing to an item.  
            If (index <> ListBox.NoMatches) Then

                objFeedsList.SelectedIndex = index 'Fixes a bug when multiple right mouse click's are executed and the item is active was not being refreshed to the newest version
                If FileExists(Application.StartupPath & "\XML\" & objFeedsList.SelectedItem & ".xml") = True Then
                    'If Index.ini is updated, but the .xml file is not then this will cause a critical error, so we check to see if it's there before executing.
                    Read(Application.StartupPath & "\XML\" & objFeedsList.SelectedItem & ".xml")
                Else
                    MessageBox.Show("Critical error has occured, could not read XML file please re-download the feed. " & objFeedsList.SelectedItem, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' F5 starts a background thread that calls UpdateFeeds; that method immediately invokes itself
    ''' back onto the UI thread, so the worker only waits for it. IsBackground keeps that thread
    ''' from holding the process open at exit.
    ''' </summary>
    Private Sub MainForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Cursor = Cursors.WaitCursor
        Select Case e.KeyCode
            Case Keys.F5
                Dim file_thread As New Thread(AddressOf UpdateFeeds)
                file_thread.IsBackground = True
                file_thread.Priority = ThreadPriority.Normal
                file_thread.Start()
            Case Keys.F1
                MessageBox.Show("Coming soon! ", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
        ' Restored right after Start, since the thread runs on its own and the update has not
        ' finished by this point.
        Cursor = Cursors.Default
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        Cursor = Cursors.WaitCursor
        MessageBox.Show("Coming soon! ", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A form shown with ShowDialog is hidden, not disposed, when closed, so each dialog is
    ''' disposed explicitly once it returns.
    ''' </summary>
    Private Sub cmdNewFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewFeed.Click
        Cursor = Cursors.WaitCursor
        Dim objNewFeedDialog As New NewFeedDetails
        objNewFeedDialog.ShowDialog(Me)
        objNewFeedDialog.Dispose()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdEditFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditFeed.Click
        Cursor = Cursors.WaitCursor
        EditFeed()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdDeleteFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteFeed.Click
        Cursor = Cursors.WaitCursor
        DeleteFeed()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdNewGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewGroup.Click
        Cursor = Cursors.WaitCursor
        NewGroup()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdEditGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditGroup.Click
        Cursor = Cursors.WaitCursor
        EditGroup()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdDeleteGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteGroup.Click
        Cursor = Cursors.WaitCursor
        DeleteGroup()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        Cursor = Cursors.WaitCursor
        Dim MyAboutBox As New AboutDetails
        MyAboutBox.ShowDialog(Me)
        MyAboutBox.Dispose()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Has no Handles clause. bolOnClose is set before Close so the flag is already True while the
    ''' form is closing.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = Cursors.WaitCursor
        Dim answer As DialogResult = MessageBox.Show("Are you sure you want to exit?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = Windows.Forms.DialogResult.Yes Then
            bolOnClose = True
            Me.Close()
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Called on the UI thread, so UpdateFeeds runs inline and the wait cursor stays up for the
    ''' whole update.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Cursor = Cursors.WaitCursor
        UpdateFeeds()
        Cursor = Cursors.Default
    End Sub

    Private Sub objDetailsBrowser_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
    End Sub

    ''' <summary>
    ''' Writes the third column of the first selected row to TempRss.html as UTF-8, replacing the
    ''' previous file, and points the browser at it; an empty selection returns early.
    ''' </summary>
    Private Sub objNewsList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles objNewsList.Click
        If objNewsList.SelectedItems.Count = 0 Then Exit Sub
        Dim objFile As New FileStream(Application.StartupPath & "\TempRss.html", FileMode.Create, FileAccess.Write)
        Dim objWriter As New StreamWriter(objFile, System.Text.Encoding.UTF8)
        objWriter.WriteLine(objNewsList.SelectedItems.Item(0).SubItems(2).Text)
        objWriter.Close()

        bolMine = False
        ' bolMine is cleared before the browser starts loading the page.
        objFeedBrowser.Navigate(Application.StartupPath & "\TempRss.html")

    End Sub

    Private Sub objGroupSelector_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles objGroupSelector.SelectedIndexChanged
        Me.Cursor = Cursors.WaitCursor
        RefreshFeeds()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens one new tab for each checked link, using the hidden Address column; the last one
    ''' opened ends up selected. Setting Parent adds the tab to objTab.
    ''' </summary>
    Private Sub VisitLink()
        Try
            For Each CurrentItem As ListViewItem In objLinksView.Items
                If CurrentItem.Checked = True Then
                    Dim newTabItem As New TabStripItem()
                    Dim myBrowserDetails As New BrowserDetails(CurrentItem.SubItems(1).Text, newTabItem)
                    newTabItem.Parent = objTab
                    objTab.SelectedItem = newTabItem
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Could not visit the website.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' On Error Resume Next skips any failing statement and carries on with the next link.
    ''' </summary>
    Private Sub RemoveLink()
        On Error Resume Next
        Dim CurrentItem As ListViewItem
        ' ToArray takes a snapshot, so removing items inside the loop does not break the
        ' enumeration.
        For Each CurrentItem In objLinksView.Items.Cast(Of ListViewItem).ToArray()
            If CurrentItem.Checked = True Then
                ' The section is removed by the item's displayed title, so the INI entry only goes
                ' when a link's section name equals its Title value.
                INIDelete(Application.StartupPath & "\Links.ini", CurrentItem.Text)
                CurrentItem.Remove()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the favourites list from Links.ini, one row per section, with the title visible and
    ''' the address kept in a second column.
    ''' </summary>
    Private Sub LoadLinks()
        objLinksView.View = View.Details
        objLinksView.Columns.Clear()
        objLinksView.Columns.Add("Title", 250, HorizontalAlignment.Left)
        ' A width of 0 hides the address column while keeping the text in SubItems(1) for
        ' VisitLink.
        objLinksView.Columns.Add("Address", 0, HorizontalAlignment.Left)
        objLinksView.Items.Clear()
        ' Resets the shared class field, which UpdateFeed may have left at another value.
        i = 0
        Dim allgroups As String
        Dim strAllLinks As String()
        Dim NewItem As ListViewItem

        allgroups = INIRead(Application.StartupPath & "\Links.ini")
        allgroups = allgroups.Replace(Chr(0), "|"c)

        strAllLinks = allgroups.Split("|")

        ' In VB, comparing a String with Nothing treats Nothing as "", so this stops at the first
        ' empty name. "A", NUL, "B", NUL, NUL becomes "A|B||", giving two rows, starting from
        ' index 0.
        While strAllLinks(i) <> Nothing
            NewItem = objLinksView.Items.Add(INIRead(Application.StartupPath & "\Links.ini", strAllLinks(i), "Title", "Unknown"))
            NewItem.SubItems.Add(INIRead(Application.StartupPath & "\Links.ini", strAllLinks(i), "Address", "Unknown"))
            i += 1
        End While
    End Sub

    Private Sub cmdHeaderAddGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHeaderAddGroup.Click
        Cursor = Cursors.WaitCursor
        NewGroup()
        Cursor = Cursors.Default

    End Sub

    Private Sub cmdHeaderEditGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHeaderEditGroup.Click
        Cursor = Cursors.WaitCursor
        EditGroup()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdHeaderDeleteGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHeaderDeleteGroup.Click
        Cursor = Cursors.WaitCursor
        DeleteGroup()
        Cursor = Cursors.Default
    End Sub

    Private Sub mnuOpenLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenLink.Click
        Cursor = Cursors.WaitCursor
        VisitLink()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdFavGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFavGo.Click
        Cursor = Cursors.WaitCursor
        VisitLink()
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdFavDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFavDelete.Click
        Cursor = Cursors.WaitCursor
        RemoveLink()
        Cursor = Cursors.Default

    End Sub

    Private Sub mnuDeleteLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteLink.Click
        Cursor = Cursors.WaitCursor
        RemoveLink()
        Cursor = Cursors.Default
    End Sub

    Private Sub mnuContextDeleteLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextDeleteLink.Click
        Cursor = Cursors.WaitCursor
        RemoveLink()
        Cursor = Cursors.Default
    End Sub

    Private Sub mnuContextOpenLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextOpenLink.Click
        Cursor = Cursors.WaitCursor
        VisitLink()
        Cursor = Cursors.Default
    End Sub

    Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click
        Cursor = Cursors.WaitCursor
        Dim mySettingsForm As New SettingsDetails
        mySettingsForm.ShowDialog(Me)
        mySettingsForm.Dispose()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Zips the three settings files into a fixed file in the startup folder, then moves it to a
    ''' place the user picks in a save dialog.
    ''' </summary>
    Private Sub mnuBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackup.Click
        Cursor = Cursors.WaitCursor

        ' VB bounds are inclusive, so this array holds the three names at 0 to 2.
        Dim FileArray(2) As String
        FileArray(0) = "Config.ini"
        FileArray(1) = "Index.ini"
        FileArray(2) = "Links.ini"


        Try
            ' Removes a zip left over from a cancelled earlier backup before a new one is written.
            If File.Exists(Application.StartupPath & "\QuickRSS Backup.zip") Then
                File.Delete(Application.StartupPath & "\QuickRSS Backup.zip")
            End If

            ' The array holds bare file names, so the startup folder is made current before they
            ' are passed to the zip call.
            ChDir(Application.StartupPath)

            Wunnell.IO.Compression.Zip.CompressFiles(FileArray, Application.StartupPath & "\QuickRSS Backup.zip")

            objSaveFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

            ' On Cancel the zip stays in the startup folder until the next backup deletes it.
            If objSaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' File.Move does not overwrite, so an existing file at the chosen path is deleted
                ' first.
                If File.Exists(objSaveFileDialog.FileName) = True Then
                    File.Delete(objSaveFileDialog.FileName)
                End If
                Application.DoEvents()
                File.Move(Application.StartupPath & "\QuickRSS Backup.zip", objSaveFileDialog.FileName)
                MessageBox.Show("Note: To restore your backup click File > Restore Backup.  You will have to update all feeds after restoring backups.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Any failure in the chain, from the zip step through the move, ends here with one
            ' general message.
            MessageBox.Show("Unknown error while creating the backup.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        Cursor = Cursors.Default


    End Sub




End Class
