Imports System.Threading

<Assembly: AssemblyFixture(GetType(UiCleanup))>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one Windows Forms thread, where the program's default form instances live,
''' and answers the modal dialogs and message boxes that the code under test opens.
''' </summary>
Public Module Ui
    Public ReadOnly Folder As String = Application.StartupPath
    Private objHost As Control
    Public objThread As Thread
    Private ReadOnly objSteps As New Queue(Of Action(Of Form))
    Private WithEvents tmrAnswer As System.Windows.Forms.Timer

    Public Sub Run(ByVal action As Action)
        If objHost Is Nothing Then
            Dim objReady As New ManualResetEvent(False)
            Dim objStartError As Exception = Nothing
            objThread = New Thread(Sub()
                                    Try
                                        objHost = New Control
                                        objHost.CreateControl()
                                        tmrAnswer = New System.Windows.Forms.Timer With {.Interval = 150, .Enabled = True}
                                    Catch ex As Exception
                                        objStartError = ex
                                    Finally
                                        objReady.Set()
                                    End Try
                                    If objStartError Is Nothing Then Application.Run()
                                End Sub)
            objThread.IsBackground = True
            objThread.SetApartmentState(ApartmentState.STA)
            objThread.Start()
            objReady.WaitOne()
            'A window thread that cannot start (no display) fails the test instead of leaving it waiting
            If objStartError IsNot Nothing Then
                objHost = Nothing
                Throw New Exception("The window thread could not start: " & objStartError.GetBaseException().Message, objStartError)
            End If
        End If
        Dim objError As Exception = Nothing
        objHost.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 action()
                                             Catch ex As Exception
                                                 objError = ex
                                             End Try
                                         End Sub))
        If objError IsNot Nothing Then Throw New Exception(objError.Message, objError)
    End Sub

    ''' <summary>Each step answers the next modal window that opens, in order.</summary>
    Public Sub Answer(ParamArray steps() As Action(Of Form))
        objSteps.Clear()
        For Each objStep In steps
            objSteps.Enqueue(objStep)
        Next
    End Sub

    Public Function Reply(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f)
                   Dim objText = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                   LastMessage = If(objText Is Nothing, f.Text, CStr(objText.GetValue(f)))
                   f.DialogResult = result
               End Sub
    End Function

    ''' <summary>The text of the last message box answered by Reply.</summary>
    Public LastMessage As String

    Private objAnswered As Form

    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        If Application.OpenForms.Count = 0 Then Exit Sub
        Dim objTop As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        If objTop.Modal AndAlso objTop IsNot objAnswered AndAlso objTop.Visible Then
            objAnswered = objTop
            'A window that no step expects is cancelled, so the test fails instead of hanging
            Dim objStep As Action(Of Form) = If(objSteps.Count = 0, Reply(DialogResult.Cancel), objSteps.Dequeue())
            objTop.BeginInvoke(New MethodInvoker(Sub() objStep(objTop)))
        End If
    End Sub

    ''' <summary>Calls one of the form's private event handlers, as the control's event would.</summary>
    Public Sub Handler(ByVal objForm As Object, ByVal strName As String, ByVal e As EventArgs)
        objForm.GetType().GetMethod(strName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(objForm, {objForm, e})
    End Sub

    ''' <summary>Keeps the window responsive until the condition holds, or fails after ten seconds.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim dtEnd As Date = Now.AddSeconds(10)
        While Not condition()
            If Now > dtEnd Then Throw New TimeoutException("condition not met")
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Writes an RSS 2.0 feed file in the test folder and gives its path; each item is title, link, description, date.</summary>
    Public Function Feed(ByVal strFile As String, ByVal strTitle As String, ByVal strDescription As String, ParamArray items()() As String) As String
        Dim strXml As String = "<rss version=""2.0""><channel><title>" & strTitle & "</title><description>" & strDescription & "</description><pubDate>Mon, 14 Dec 2026 10:00:00 GMT</pubDate>"
        For Each item In items
            strXml &= "<item>" & If(item.Length > 0, "<title>" & item(0) & "</title><link>" & item(1) & "</link><description>" & item(2) & "</description><pubDate>" & item(3) & "</pubDate>", "") & "</item>"
        Next
        Directory.CreateDirectory(Path.Combine(Folder, "feeds"))
        Dim strPath As String = Path.Combine(Folder, "feeds", strFile)
        File.WriteAllText(strPath, strXml & "</channel></rss>")
        Return strPath
    End Function

    Public Function Ini(ByVal strFile As String) As String
        Return File.ReadAllText(Path.Combine(Folder, strFile))
    End Function

    Friend ReadOnly Property Forms As IXREZO.Applications.myRSS.My.MyProject.MyForms
        Get
            Return IXREZO.Applications.myRSS.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Puts back the shipped data files, with the given Index.ini, and shows a new main form.</summary>
    Friend Function Start(Optional ByVal strIndex As String = Nothing) As MainForm
        For Each strName In {"Config.ini", "Index.ini", "Links.ini"}
            File.Copy(Path.Combine(Folder, "shipped", strName), Path.Combine(Folder, strName), True)
        Next
        If Directory.Exists(Path.Combine(Folder, "XML")) Then Directory.Delete(Path.Combine(Folder, "XML"), True)
        If strIndex IsNot Nothing Then File.AppendAllText(Path.Combine(Folder, "Index.ini"), strIndex)
        Forms.MainForm = Nothing
        Forms.MainForm.Show()
        Return Forms.MainForm
    End Function
End Module

''' <summary>Closes the forms and runs their finalizers while the display is still open, so the process exits cleanly.</summary>
Public Class UiCleanup
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(Sub()
                For Each objForm As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    objForm.Dispose()
                Next
                Application.ExitThread()
            End Sub)
        objThread.Join()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class

''' <summary>
''' Runs the tests, then leaves at once with their result: Mono can fail an assertion while it
''' aborts the Windows Forms threads at a normal shutdown.
''' </summary>
Public Module Program
    Public Function Main(ByVal args As String()) As Integer
        Environment.Exit(Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult())
        Return 1
    End Function
End Module
