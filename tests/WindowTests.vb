''' <summary>J16-J18: closing and the tray, the window's place, and the timed update.</summary>
Public Class WindowTests

    ''' <summary>
    ''' Writes into the Config section of the Config.ini that Start restored.
    ''' </summary>
    Private Sub SetConfig(ByVal strKey As String, ByVal strValue As String)
        INIWrite(Path.Combine(Folder, "Config.ini"), "Config", strKey, strValue)
    End Sub

    <Fact>
    Public Sub ClosingWithPromptAsksAndNoKeepsTheWindow()
        Run(Sub()
                Dim f As MainForm = Start()
                ' The reply is queued before Close, because Close opens the prompt modally; Reply
                ' stores the prompt's text in LastMessage.
                Answer(Reply(DialogResult.No))
                f.Close()
                Assert.Contains("Are you sure you want to exit?", LastMessage)
                Assert.True(f.Visible)
                INIDelete(Path.Combine(Folder, "Config.ini"), "Config", "WindowState")
                Answer(Reply(DialogResult.Yes))
                f.Close()
                Assert.True(f.IsDisposed)
                Assert.Equal("Normal", INIRead(Path.Combine(Folder, "Config.ini"), "Config", "WindowState"))
            End Sub)
    End Sub

    <Fact>
    Public Sub OnExitSysTrayHidesAndUnknownClosesWithoutAsking()
        Run(Sub()
                Dim f As MainForm = Start()
                ' With OnExit set to SysTray, Close hides the window behind the tray icon.
                ' Restoring is checked both from the tray menu and by double-clicking the icon.
                SetConfig("OnExit", "SysTray")
                f.Close()
                Assert.False(f.Visible)
                Assert.True(f.objTray.Visible)
                f.mnuTrayContextRestore.PerformClick()
                Assert.True(f.Visible)
                Assert.False(f.objTray.Visible)
                f.Close()
                ' Handler calls the private handler through reflection with a left-button
                ' double-click, as the icon's event would.
                Handler(f, "objTray_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                Assert.True(f.Visible)
                Assert.False(f.objTray.Visible)

                SetConfig("OnExit", "Other")
                ' Cleared first, because an unexpected message box would be cancelled by the Ui
                ' timer's Reply and would set LastMessage.
                LastMessage = Nothing
                f.Close()
                Assert.True(f.IsDisposed)
                Assert.Null(LastMessage)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitFromTheMenuAndTheTrayAskOnce()
        Run(Sub()
                Dim f As MainForm = Start()
                Answer(Reply(DialogResult.No))
                f.mnuTrayContextExit.PerformClick()
                Assert.False(f.IsDisposed)
                ' Yes answers the prompt; No would answer a second prompt if one opened.
                Answer(Reply(DialogResult.Yes), Reply(DialogResult.No))
                f.mnuExit.PerformClick()
                Assert.True(f.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub MovingWritesThePlaceAndTheNextStartRestoresIt()
        Run(Sub()
                Dim f As MainForm = Start()
                ' Setting Location is expected to write X and Y to Config.ini at once.
                f.Location = New Drawing.Point(123, 45)
                Assert.Equal("123", INIRead(Path.Combine(Folder, "Config.ini"), "Config", "X"))
                Assert.Equal("45", INIRead(Path.Combine(Folder, "Config.ini"), "Config", "Y"))
                SetConfig("WindowState", "Normal")
                ' The text is saved and written back after the form is dropped, so the new form
                ' reads these values whatever the old one wrote while it went away.
                Dim strConfig As String = Ini("Config.ini")
                Forms.MainForm = Nothing
                File.WriteAllText(Path.Combine(Folder, "Config.ini"), strConfig)
                Forms.MainForm.Show()
                Assert.Equal(New Drawing.Point(123, 45), Forms.MainForm.Location)
            End Sub)
    End Sub

    <Fact>
    Public Sub TimerCountsDownThenUpdatesAllFeeds()
        Run(Sub()
                Dim f As MainForm = Start()
                ' The private countdown is reached through reflection; starting it at 2 lets one
                ' tick count down to 1 without updating.
                Dim objCount = f.GetType().GetField("intUpdateTime", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                objCount.SetValue(f, 2)
                ' Cleared so that the tick's refresh of the date label can be seen.
                f.lblDate.Text = ""
                Handler(f, "tmrUpdateFeeds_Tick", EventArgs.Empty)
                Assert.Equal(1, objCount.GetValue(f))
                Assert.False(f.objUpdate.Visible)
                Assert.Equal(CStr(Now.Date), f.lblDate.Text)
                ' This tick reaches the end: the counter goes back to 20 and the update of all
                ' feeds starts.
                Handler(f, "tmrUpdateFeeds_Tick", EventArgs.Empty)
                Assert.Equal(20, objCount.GetValue(f))
                WaitFor(Function() f.objUpdate.Text = "Updated all feeds with no errors. ")

                ' Even without CheckInterval, the counter resets to 20, and a newly built form
                ' also starts at 20.
                INIDelete(Path.Combine(Folder, "Config.ini"), "Config", "CheckInterval")
                objCount.SetValue(f, 1)
                f.objUpdate.Text = ""
                Handler(f, "tmrUpdateFeeds_Tick", EventArgs.Empty)
                Assert.Equal(20, objCount.GetValue(f))
                WaitFor(Function() f.objUpdate.Text = "Updated all feeds with no errors. ")
                Forms.MainForm = Nothing
                Forms.MainForm.Show()
                Assert.Equal(20, objCount.GetValue(Forms.MainForm))
            End Sub)
    End Sub
End Class
