Option Compare Text

Imports IXREZO.Framework.Components.Controls
Imports IXREZO.Framework.Components.Controls.Windows.Forms

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every close request. With bolOnClose True, the OnExit setting is skipped and the
    ''' window always closes; otherwise the setting decides between prompting, hiding to the tray or
    ''' closing at once.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Closing form action goes here
        Me.Cursor = Cursors.WaitCursor

        If Not bolOnClose = True Then
            ' Config.ini is read from the program folder on each close. Option Compare Text makes
            ' the match case-insensitive, so "prompt" also matches. A missing key gives "Unknown",
            ' which matches neither branch, so the form simply closes.
            If INIRead(Application.StartupPath & "\Config.ini", "Config", "OnExit", "Unknown") = "Prompt" Then
                Dim Ans As DialogResult
                Ans = MessageBox.Show("Are you sure you want to exit?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                Select Case Ans
                    ' Any other result ends the Select and the close goes ahead.
                    Case DialogResult.No
                        'User has chosen "No" to exit, so cancel the closure event.
                        e.Cancel = True
                        ' The wait cursor was set on entry, so every early exit must put it back.
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    Case DialogResult.Yes
                        'User has chosen "Yes" to exit, so begin the closure sequence
                        objTray.Visible = False
                        If Me.WindowState = FormWindowState.Minimized Then
                        End If
                End Select
            ElseIf INIRead(Application.StartupPath & "\Config.ini", "Config", "OnExit", "Unknown") = "SysTray" Then
                'Hide to System Tray if this setting is active
                e.Cancel = True
                ' Cancelling keeps the process and the form alive; only the window is hidden, and
                ' the tray icon stays on show.
                objTray.Visible = True
                Me.Hide()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        'Hide the System Tray icon when closing
        objTray.Visible = False

        ' This path is reached only when the close was not cancelled above. The saved value is the
        ' enum name, such as "Normal" or "Maximized".
        If Not (Me.WindowState = FormWindowState.Minimized) Then
            'Save current Window State, to restore back to the last position, when the application is opened 
            'again. Will not save the WindowState if it's Minimized
            INIWrite(Application.StartupPath + "\Config.ini", "Config", "WindowState", Me.WindowState.ToString)
        End If

        Me.Cursor = Cursors.Default
    End Sub
End Class
