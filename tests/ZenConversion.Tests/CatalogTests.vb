Imports System.IO
Imports ZenConversion

<TestFixture>
Public Class CatalogTests
    <Test>
    Public Sub CatalogItemOpensItsAddressInTheBrowser()
        ' The stubs folder is five levels above the test output folder. It goes first on PATH so
        ' that a program found there runs instead of the system one, and XDG_OPEN_LOG names the
        ' file that program writes.
        Dim Stubs As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../../../stubs"))
        Dim Log As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("PATH", Stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Log)
        Dim Form As Main = StartMain()
        Try
            Form.ToolStripMenuItem5.PerformClick()
            ' Another process fills the log, so poll up to 50 times at 100 ms, about five seconds,
            ' before checking it.
            For Wait As Integer = 1 To 50
                If File.ReadAllText(Log) <> "" Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.AreEqual("http://www.catalog.example/money/" & vbLf, File.ReadAllText(Log))
        Finally
            CloseForms()
            File.Delete(Log)
        End Try
    End Sub
End Class
