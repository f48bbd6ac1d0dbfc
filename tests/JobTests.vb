''' <summary>One test for each job of JOBS.md, driven through the main form's own menus.</summary>
Public Class JobTests
    Inherits Harness

    <Fact>
    Public Sub Job01_StartShowsOneEmptyTab()
        Assert.Equal(1, Form.Cpanel.TabCount)
        Assert.Equal("Document 1", Form.Cpanel.SelectedTab.Text)
        Assert.Equal("Document 1 - Notepad X 0.8.6", Form.Text)
        Assert.True(Directory.Exists(AppData))
        Assert.Equal("", Editor().Text)
    End Sub
End Class
