' Settings form that shows and saves values kept under the "Config" section of Config.ini in the
' application folder, and adds or removes a "CKRss" entry in the Windows Run registry key for
' launch at startup. Load fills the controls from the INI file, and OK compares each control
' against the stored value and writes only keys that differ. OK relies on Load having set every
' control first. Cancel discards in-memory My.Settings changes and writes nothing to the INI file.
' Because of Option Compare Text, every = and <> string test here ignores case.
Option Compare Text
Imports Microsoft.Win32
Imports Wunnell.IO

Public Class SettingsDetails
    ''' <summary>
    ''' Reload replaces in-memory My.Settings values with the last saved ones; the INI file is
    ''' untouched on this path.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        My.Settings.Reload()
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' The entry is added only when the INI records "0". A missing key reads as "0", since no
        ' entry has been added yet.
        If chkOnStartup.Checked = True And INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "Startup", "0") = "0" Then
            Try
                ' The machine-wide Run key is tried first, and any exception falls through to the
                ' per-user key below. The INI flag becomes "1" only after one of the two SetValue
                ' calls succeeds.
                Using regKey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
                    regKey.SetValue("CKRss", Application.ExecutablePath)
                End Using
                INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "Startup", "1")

            Catch
                Try
                    Using regKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
                        regKey.SetValue("CKRss", Application.ExecutablePath)
                    End Using
                    INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "Startup", "1")

                Catch
                    MsgBox("Failed to add CK RSSClient to startup.", MsgBoxStyle.Critical)
                End Try
            End Try
        End If

        ' The default here is "Unknown", so a missing key never triggers removal; only an explicit
        ' "1" does.
        If chkOnStartup.Checked = False And INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "Startup", "Unknown") = "1" Then
            Try
                ' If the value is absent, DeleteValue throws, and if the key cannot be opened,
                ' regKey is Nothing and the call throws. Either way control moves to the per-user
                ' attempt.
                Using regKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                    regKey.DeleteValue("CKRss")
                End Using
                INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "Startup", "0")

            Catch ex As Exception
                Try
                    Using regKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                        regKey.DeleteValue("CKRss")
                    End Using
                    INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "Startup", "0")
                Catch
                    MsgBox("Failed to remove CK RssClient from startup.", MsgBoxStyle.Critical)
                End Try
            End Try
        End If
        ' Each of the three exit choices writes only when the stored text differs, ignoring case.
        ' A stored "systray" therefore counts as equal and is left as is.
        If rbtnMinimizeSystray.Checked = True And INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "OnExit", "Unknown") <> "SysTray" Then
            INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "OnExit", "SysTray")
        End If
        If rbtnExit.Checked = True And INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "OnExit", "Unknown") <> "Exit" Then
            INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "OnExit", "Exit")
        End If
        If rbtnPromptExit.Checked = True And INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "OnExit", "Unknown") <> "Prompt" Then
            INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "OnExit", "Prompt")
        End If

        If rbtnMinimize.Checked = True And INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "OnMinimize", "Unknown") <> "Minimize" Then
            INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "OnMinimize", "Minimize")
        End If
        If rbtnMinimizeSystray2.Checked = True And INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "OnMinimize", "Unknown") <> "SysTray" Then
            INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "OnMinimize", "SysTray")
        End If

        ' Compared as text, not as a number. Stored "15" against a shown "15" writes nothing, and
        ' whatever text the control holds is written without any range check.
        If numMinutes.Text <> INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "CheckInterval", "Unknown") Then
            INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "CheckInterval", numMinutes.Text)
        End If


        ' These two checks are exclusive, and a missing key reads as "Unknown", which differs from
        ' both "1" and "0". The current state is therefore always written the first time.
        If chkUpdateOnStart.Checked = True And INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "UpdateFeedsOnLoad", "Unknown") <> "1" Then
            INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "UpdateFeedsOnLoad", "1")
        End If

        If chkUpdateOnStart.Checked = False And INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "UpdateFeedsOnLoad", "Unknown") <> "0" Then
            INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "UpdateFeedsOnLoad", "0")
        End If

        ' Proxy keys are written only while the box is checked. Unchecking it leaves any stored
        ' address, username and password in place.
        If chkProxy.Checked = True Then
            If txtProxyAddress.Text <> INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "ProxyAddress", "Unknown") Then
                INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "ProxyAddress", txtProxyAddress.Text)
            End If

            If txtUsername.Text <> INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "ProxyUsername", "Unknown") Then
                INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "ProxyUsername", txtUsername.Text)
            End If

            If txtPassword.Text <> INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "ProxyPassword", "Unknown") Then
                INI_Function.INIWrite(Application.StartupPath + "\Config.ini", "Config", "ProxyPassword", txtPassword.Text)
            End If
        End If
        ' Shown after every OK, whether or not any key changed and even after a startup failure
        ' message.
        MessageBox.Show("Updated your settings.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the three proxy text boxes editable only while proxy use is checked.
    ''' </summary>
    Private Sub chkProxy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProxy.CheckedChanged
        If chkProxy.Checked = True Then
            txtProxyAddress.ReadOnly = False
            txtUsername.ReadOnly = False
            txtPassword.ReadOnly = False
        Else
            txtProxyAddress.ReadOnly = True
            txtUsername.ReadOnly = True
            txtPassword.ReadOnly = True
        End If
    End Sub

    Private Sub SettingsDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing key puts the literal "Unknown" into the control's text.
        numMinutes.Text = INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "CheckInterval", "Unknown")
        ' Only "0" unchecks the box. With no Config.ini, it shows checked, and OK then reads the
        ' "0" default and adds the Run entry.
        If INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "Startup", "Unknown") = "0" Then
            chkOnStartup.Checked = False
        Else
            chkOnStartup.Checked = True
        End If
        ' Any value other than "SysTray" or "Exit", including a missing key, selects the prompt
        ' option.
        If INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "OnExit", "Unknown") = "SysTray" Then
            rbtnMinimizeSystray.Checked = True
        ElseIf INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "OnExit", "Unknown") = "Exit" Then
            rbtnExit.Checked = True
        Else
            rbtnPromptExit.Checked = True
        End If

        ' Anything but "Minimize" selects the system-tray option.
        If INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "OnMinimize", "Unknown") = "Minimize" Then
            rbtnMinimize.Checked = True
        Else
            rbtnMinimizeSystray2.Checked = True
        End If

        ' Any value other than "0", including a missing key, checks update-on-start.
        If INI_Function.INIRead(Application.StartupPath + "\Config.ini", "Config", "UpdateFeedsOnLoad", "Unknown") = "0" Then

            chkUpdateOnStart.Checked = False
        Else
            chkUpdateOnStart.Checked = True
        End If
    End Sub

End Class
