Imports System.Collections.Generic
Imports System.Linq
Imports System.Threading

<Assembly: AssemblyFixture(GetType(UiCleanup))>

''' <summary>
''' Runs test code on one Windows Forms thread, where the program's default form instances live,
''' and answers the modal dialogs and message boxes that the code under test opens.
''' </summary>
Public Module Ui
    Public ReadOnly Folder As String = Application.StartupPath
    Private objHost As Control
    Private ReadOnly objSteps As New Queue(Of Action(Of Form))
    Private WithEvents tmrAnswer As System.Windows.Forms.Timer
    Private ReadOnly strShipped As New Dictionary(Of String, String)

    Public Sub Run(ByVal action As Action)
        If objHost Is Nothing Then
            Dim objReady As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    objHost = New Control
                                    objHost.CreateControl()
                                    tmrAnswer = New System.Windows.Forms.Timer With {.Interval = 150, .Enabled = True}
                                    objReady.Set()
                                    Application.Run()
                                End Sub)
            t.IsBackground = True
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            objReady.WaitOne()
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
        Return Sub(f) f.DialogResult = result
    End Function

    Private objAnswered As Form

    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        If objSteps.Count = 0 OrElse Application.OpenForms.Count = 0 Then Exit Sub
        Dim objTop As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        If objTop.Modal AndAlso objTop IsNot objAnswered AndAlso objTop.Visible Then
            objAnswered = objTop
            objSteps.Dequeue()(objTop)
        End If
    End Sub

    Friend ReadOnly Property Forms As IXREZO.Applications.myRSS.My.MyProject.MyForms
        Get
            Return IXREZO.Applications.myRSS.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Puts back the shipped data files, with the given Index.ini, and shows a new main form.</summary>
    Friend Function Start(Optional ByVal strIndex As String = Nothing) As MainForm
        For Each strName In {"Config.ini", "Index.ini", "Links.ini"}
            If Not strShipped.ContainsKey(strName) Then strShipped(strName) = File.ReadAllText(Path.Combine(Folder, strName))
            File.WriteAllText(Path.Combine(Folder, strName), strShipped(strName))
        Next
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
            End Sub)
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
