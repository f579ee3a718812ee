' Shows a web page inside a tab strip item, with an address box, a progress bar and back, forward,
' stop and refresh buttons. The constructor navigates to the given address, then places and docks
' the control in the tab. Each progress event then updates the address box, the tab caption and
' the progress bar.
Option Explicit On

Imports IXREZO.Framework.Components.Controls.Windows.Forms
Public Class BrowserDetails

#Region "   Objects and Variables   "

  ''' <summary>
  ''' Tab that hosts this control; the progress handler rewrites its caption with the page title on
  ''' every progress event.
  ''' </summary>
  Private m_TabItem As TabStripItem

#End Region

#Region "   Event Handlers  "

  Private Sub objDetailsBrowser_ProgressChanged(ByVal sender As Object, ByVal e As WebBrowserProgressChangedEventArgs) Handles objDetailsBrowser.ProgressChanged
    objBrowserProgress.Visible = True
    objUrl.Text = objDetailsBrowser.Url.ToString
    m_TabItem.Text = objDetailsBrowser.Document.Title
    With objBrowserProgress
      .Maximum = CInt(e.MaximumProgress)
      ' Current progress is clamped into 0..Maximum because a ProgressBar rejects values outside
      ' its range; e.g. 150 of 100 shows 100, and a negative value shows 0.
      .Value = CInt(Math.Max(0, Math.Min(e.CurrentProgress, e.MaximumProgress)))
    End With
  End Sub

  Private Sub objUrl_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles objUrl.KeyDown
    Me.Cursor = Cursors.WaitCursor
    ' Only Enter navigates, using the typed text; other keys just set and reset the cursor.
    If e.KeyCode = Keys.Enter Then
      objDetailsBrowser.Navigate(objUrl.Text)
    End If
    Me.Cursor = Cursors.Default
  End Sub

  Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
    Me.Cursor = Cursors.WaitCursor
    objDetailsBrowser.GoBack()
    Me.Cursor = Cursors.Default
  End Sub

  Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
    Me.Cursor = Cursors.WaitCursor
    objDetailsBrowser.GoForward()
    Me.Cursor = Cursors.Default
  End Sub

  Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
    Me.Cursor = Cursors.WaitCursor
    objDetailsBrowser.Stop()
    Me.Cursor = Cursors.Default
  End Sub

  Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
    Me.Cursor = Cursors.WaitCursor
    objDetailsBrowser.Refresh()
    Me.Cursor = Cursors.Default
  End Sub

#End Region

#Region "   New **"

  Public Sub New(ByVal strUrl As String, ByVal objTabItem As TabStripItem)
    ' This code is required by the Windows Form Designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.
    objDetailsBrowser.Navigate(strUrl)
    m_TabItem = objTabItem
    Me.Parent = m_TabItem
    Me.Dock = DockStyle.Fill
  End Sub

#End Region

End Class
