Imports Microsoft.Win32

''' <summary>J15: the settings dialog opened from Tools > Settings.</summary>
Public Class SettingsTests

    ''' <summary>
    ''' Answer queues two steps before the click, because the click opens the dialog modally and
    ''' only returns once it closes. The Ui timer hands the dialog to the first step, which applies
    ''' the change and then clicks OK or Cancel. Reply(OK) answers the next modal window, if any;
    ''' otherwise it stays queued until the next Answer clears it.
    ''' </summary>
    Private Sub Settings(ByVal f As MainForm, ByVal change As Action(Of SettingsDetails), Optional ByVal bolOk As Boolean = True)
        Answer(Sub(d)
                   change(CType(d, SettingsDetails))
                   If bolOk Then CType(d, SettingsDetails).cmdOk.PerformClick() Else CType(d, SettingsDetails).cmdCancel.PerformClick()
               End Sub, Reply(DialogResult.OK))
        f.mnuSettings.PerformClick()
    End Sub

    ''' <summary>
    ''' A missing key gives "Unknown", so a setting that was never written fails the equality
    ''' checks.
    ''' </summary>
    Private Function Config(ByVal strKey As String) As String
        Return INIRead(Path.Combine(Folder, "Config.ini"), "Config", strKey, "Unknown")
    End Function

    <Fact>
    Public Sub OkWritesTheOptionsAndTheDialogShowsThemAgain()
        Run(Sub()
                Dim f As MainForm = Start()
                Settings(f, Sub(d)
                                d.numMinutes.Text = "5"
                                d.rbtnMinimizeSystray.Checked = True
                                d.rbtnMinimizeSystray2.Checked = True
                                d.chkUpdateOnStart.Checked = True
                            End Sub)
                ' Text 5 gives CheckInterval "5", the two tray radio buttons give OnExit and
                ' OnMinimize "SysTray", and the ticked box gives "1".
                Assert.Equal({"5", "SysTray", "SysTray", "1"}, {Config("CheckInterval"), Config("OnExit"), Config("OnMinimize"), Config("UpdateFeedsOnLoad")})
                ' The second opening must show the saved values again; switching to Exit and
                ' unticking must then write "Exit" and "0".
                Settings(f, Sub(d)
                                Assert.Equal("5", d.numMinutes.Text)
                                Assert.True(d.rbtnMinimizeSystray.Checked AndAlso d.rbtnMinimizeSystray2.Checked AndAlso d.chkUpdateOnStart.Checked)
                                d.rbtnExit.Checked = True
                                d.chkUpdateOnStart.Checked = False
                            End Sub)
                Assert.Equal({"Exit", "0"}, {Config("OnExit"), Config("UpdateFeedsOnLoad")})
            End Sub)
    End Sub

    <Fact>
    Public Sub StartWithWindowsWritesAndRemovesTheRunKey()
        Run(Sub()
                Dim f As MainForm = Start()
                Settings(f, Sub(d) d.chkOnStartup.Checked = True)
                Assert.Equal("1", Config("Startup"))
                ' The program's entry in the machine-wide Run key is the value named CKRss, and it
                ' must hold this executable's path.
                Dim objRun As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
                Assert.Equal(Application.ExecutablePath, objRun.GetValue("CKRss"))
                Settings(f, Sub(d) d.chkOnStartup.Checked = False)
                Assert.Equal("0", Config("Startup"))
                Assert.Null(Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("CKRss"))

                ' With no Startup key in Config.ini, the dialog is expected to open ticked, and OK
                ' then writes the Run value back.
                INIDelete(Path.Combine(Folder, "Config.ini"), "Config", "Startup")
                Settings(f, Sub(d) Assert.True(d.chkOnStartup.Checked))
                Assert.Equal(Application.ExecutablePath, Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("CKRss"))
                ' Unticks again so the Run value is gone when the test ends.
                Settings(f, Sub(d) d.chkOnStartup.Checked = False)
            End Sub)
    End Sub

    <Fact>
    Public Sub ProxyIsKeptInSettingsAndCancelDiscardsEdits()
        Run(Sub()
                Dim f As MainForm = Start()
                Settings(f, Sub(d)
                                d.chkProxy.Checked = True
                                d.txtProxyAddress.Text = "http://127.0.0.1:3128"
                            End Sub)
                Assert.Equal("http://127.0.0.1:3128", Config("ProxyAddress"))
                ' The proxy choice is also kept in My.Settings; saving here fixes the value that
                ' the cancelled edit is compared with.
                Dim objSettings = IXREZO.Applications.myRSS.My.MySettings.Default
                Assert.True(objSettings.UseProxy)
                objSettings.Save()
                ' False clicks Cancel, so the edited address must not reach ProxyAddress.
                Settings(f, Sub(d) d.txtProxyAddress.Text = "http://127.0.0.1:9999", False)
                Assert.Equal("http://127.0.0.1:3128", objSettings.ProxyAddress)
                ' Turns the proxy off and saves it, so later tests do not start with it on.
                objSettings.UseProxy = False
                objSettings.Save()
            End Sub)
    End Sub
End Class
