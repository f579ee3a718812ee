Option Explicit On
Imports System.Xml, System.Threading
Imports System.IO, System.Net


Imports IXREZO.Framework.Components.Base.IBase
Imports IXREZO.Framework.Components.Controls.Windows.Forms

Imports Wunnell.IO.Compression

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Matches UpdateFeeds, so Load can queue it through BeginInvoke.
    ''' </summary>
    Private Delegate Sub UpdateFeedsDelegate()

#Region "Menu Code"

    Private Sub mnuRestoreBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRestoreBackup.Click
        Me.Cursor = Cursors.WaitCursor

        Dim FileToExtract(2) As String

        objOpenFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

        If objOpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The chosen file is copied to a fixed name in the program folder, replacing any
                ' earlier copy.
                If File.Exists(Application.StartupPath & "\QuickRSS Backup.zip") Then File.Delete(Application.StartupPath & "\QuickRSS Backup.zip")

                File.Copy(objOpenFileDialog.FileName, Application.StartupPath & "\QuickRSS Backup.zip")
                ' Opening the copy as a zip archive throws on a file that is not a valid archive,
                ' which happens before any INI file is deleted.
                System.IO.Compression.ZipFile.OpenRead(Application.StartupPath & "\QuickRSS Backup.zip").Dispose()

                ' The three INI files are removed so the extracted ones take their place.
                If File.Exists(Application.StartupPath & "\Links.ini") Then File.Delete(Application.StartupPath & "\Links.ini")
                If File.Exists(Application.StartupPath & "\Index.ini") Then File.Delete(Application.StartupPath & "\Index.ini")
                If File.Exists(Application.StartupPath & "\Config.ini") Then File.Delete(Application.StartupPath & "\Config.ini")

                Zip.ExtractAllEntries(Application.StartupPath & "\QuickRSS Backup.zip", Application.StartupPath, Zip.PathType.Relative, False, False)


                File.Delete(Application.StartupPath & "\QuickRSS Backup.zip")


                ' The update is optional and runs on a background thread.
                If MessageBox.Show("It is highly recommended you update all feeds before continuing.  Not doing so might result in errors." & ControlChars.NewLine & "Do you want to update all feeds?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    Dim t As New Thread(AddressOf UpdateFeeds)

                    t.IsBackground = True
                    t.Priority = ThreadPriority.Normal
                    t.Start()
                End If


            Catch ex As Exception
                MessageBox.Show("Unknown error while restoring the backup.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

        Me.Cursor = Cursors.Default
    End Sub


#End Region


#Region "Timer code"

    Private Sub tmrUpdateFeeds_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdateFeeds.Tick

        ' The counter drops by one each tick, and updates start on the tick that finds it at 1.
        ' With CheckInterval 20, the first update comes on the 20th tick and one follows every 20
        ' ticks; a value below 1 counts away from 1 and never triggers.
        If intUpdateTime <> 1 Then
            intUpdateTime -= 1
        Else
            Dim t As New Thread(AddressOf UpdateFeeds)

            t.IsBackground = True
            t.Priority = ThreadPriority.Normal
            t.Start()

            ' The interval is re-read from Config.ini after each update, so a changed setting
            ' takes effect from the next cycle.
            intUpdateTime = CInt(INIRead(Application.StartupPath & "\Config.ini", "Config", "CheckInterval", "20"))
        End If
        lblDate.Text = CStr(Now.Date)
    End Sub

#End Region


#Region "Other events"

    Private Sub mnuValidateFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuValidateFeed.Click
        Me.Cursor = Cursors.WaitCursor

        Dim objBrowserDetails As BrowserDetails
        Dim objTabStripItem As New TabStripItem

        ' The selected feed's address is read from Index.ini, or "Unknown" if missing, and
        ' EscapeDataString keeps its own ? and & from breaking the query; the result opens in a
        ' new tab.
        objBrowserDetails = New BrowserDetails("http://validator.w3.org/feed/check.cgi?url=" & Uri.EscapeDataString(INIRead(Application.StartupPath & "\Index.ini", CStr(objFeedsList.SelectedItem), "Feed_Url", "Unknown")), objTabStripItem)

        objTabStripItem.Parent = objTab
        objTab.SelectedItem = objTabStripItem


        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuDonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDonate.Click
        ' Process.Start with an address opens it in the default browser.
        System.Diagnostics.Process.Start("http://www.feedreader.example?page=donate.php")
    End Sub

#End Region

End Class
