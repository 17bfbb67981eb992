Imports ZenConversion

<TestFixture>
Public Class MainTests
    Private Form As Main

    ' The program's own start: My.Forms makes Main and the application shows it.
    Private Function StartMain() As Main
        ZenConversion.My.Settings.WelcomeAuto = False
        ZenConversion.My.Settings.LastProject = ""
        Form = ZenConversion.My.MyProject.Forms.Main
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    <TearDown>
    Public Sub CloseMain()
        ZenConversion.My.MyProject.Forms.Main = Nothing
    End Sub

    <Test>
    Public Sub StartOpensNewProject()
        StartMain()
        Assert.AreEqual("ZenConversion - [New Project]", Form.Text)
        Assert.AreEqual(1, Form.SourceGrid.Rows.Count)
        Assert.AreEqual(1, Form.ConversionGrid.Rows.Count)
        Assert.AreEqual(1, Form.ResultsGrid.Rows.Count)
    End Sub
End Class
