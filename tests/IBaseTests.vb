''' <summary>J23: the IBase library, through the README's example dialog: its banner and its load time.</summary>
Public Class IBaseTests

    ''' <summary>The README's example, as written there.</summary>
    Public Class GroupDialog
        Inherits IXREZO.Framework.Components.Base.IBase.IBaseInput

        Public Sub New()
            BannerTitle = "Delete Group Details"
            BannerDescription = "Select Group to Delete."
            BannerPicture = New Bitmap(48, 48)
            BannerColor = Color.White
        End Sub
    End Class

    ''' <summary>
    ''' Depth-first: each child comes before its own descendants, and the parent itself is left out;
    ''' the result is lazy, so each Assert.Contains walks the control tree again.
    ''' </summary>
    Private Function AllControls(ByVal objParent As Control) As IEnumerable(Of Control)
        Return objParent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    <Fact>
    Public Sub ExampleDialogShowsItsBannerAndMeasuresItsLoadTime()
        Run(Sub()
                Dim d As New GroupDialog With {.BannerColor = Color.LightBlue}
                Dim strDesigner As String = d.LoadTime
                d.Show()
                Dim objShown = AllControls(d)
                Assert.Contains(objShown, Function(c) c.Text = "Delete Group Details")
                Assert.Contains(objShown, Function(c) c.Text = "Select Group to Delete.")
                Assert.Contains(objShown, Function(c) TypeOf c Is PictureBox AndAlso CType(c, PictureBox).Image Is d.BannerPicture)
                Assert.Contains(objShown, Function(c) TypeOf c Is Panel AndAlso c.BackColor = Color.LightBlue)
                Assert.NotEqual(strDesigner, d.LoadTime)
                Assert.InRange(Double.Parse(d.LoadTime), 0, 10)
                d.Close()
            End Sub)
    End Sub
End Class
