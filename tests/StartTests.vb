Public Class StartTests

    <Fact>
    Public Sub StartShowsGroupsVersionUserAndDate()
        Run(Sub()
                Dim f As MainForm = Start()
                Assert.Equal("All", f.objGroupSelector.SelectedItem)
                Assert.StartsWith("Product Version: 1.0.0.0", f.lblVersion.Text)
                Assert.Equal(New ApplicationServices.User().Name, f.lblUser.Text)
                Assert.Equal(CStr(Now.Date), f.lblDate.Text)
                Assert.Equal("News List:", f.objTabFeed.Text)
            End Sub)
    End Sub
End Class
