Imports System.IO
Imports ZenConversion

<TestFixture>
Public Class FileTests
    Private Form As Main
    Private Folder As String

    <SetUp>
    Public Sub Start()
        ' Each test gets its own random folder under the temp path, and tear-down deletes it with
        ' everything in it.
        Folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        ' StartMain clears WelcomeAuto and LastProject first, so each test here begins on a new
        ' project.
        Form = StartMain()
    End Sub

    <TearDown>
    Public Sub CloseMain()
        CloseForms()
        Directory.Delete(Folder, True)
    End Sub

    <Test>
    Public Sub SaveThenOpenKeepsTheProject()
        ' A new project has one source and one step, so after these clicks row 1 is the added row
        ' in each grid.
        Form.AddSource.PerformClick()
        Form.AddConversionStep.PerformClick()
        With Form.SourceGrid.Rows(1)
            .Cells("Title").Value = "Newsletter"
            .Cells("Type").Value = TrafficType.Newsletter
            .Cells("Volume").Value = 200.0
            .Cells("VisitorPrice").Value = 0.25
        End With
        With Form.ConversionGrid.Rows(1)
            .Cells("Title").Value = "Sale"
            .Cells("OutputType").Value = TrafficDescriptor.SaleCompletions
            .Cells("BaseRate").Value = 5.0
            .Cells("ConversionValue").Value = -3.0
        End With
        ' No extension is passed, yet the file and the title both end up with .zvt.
        Form.SaveData(Path.Combine(Folder, "funnel"))
        Assert.IsTrue(File.Exists(Path.Combine(Folder, "funnel.zvt")))
        Assert.AreEqual("ZenConversion - [funnel.zvt]", Form.Text)

        ' Clearing to a new project first makes the checks below read reloaded values rather than
        ' ones left in the grids.
        Form.NewDataSet()
        Form.OpenData(Path.Combine(Folder, "funnel.zvt"))
        Assert.AreEqual("ZenConversion - [funnel.zvt]", Form.Text)
        Assert.AreEqual(2, Form.SourceGrid.Rows.Count)
        Assert.AreEqual(2, Form.ConversionGrid.Rows.Count)
        With Form.SourceGrid.Rows(1)
            Assert.AreEqual("Newsletter", .Cells("Title").Value)
            Assert.AreEqual(TrafficType.Newsletter, .Cells("Type").Value)
            Assert.AreEqual(200.0, .Cells("Volume").Value)
            Assert.AreEqual(0.25, .Cells("VisitorPrice").Value)
        End With
        With Form.ConversionGrid.Rows(1)
            Assert.AreEqual("Sale", .Cells("Title").Value)
            Assert.AreEqual(TrafficDescriptor.SaleCompletions, .Cells("OutputType").Value)
            Assert.AreEqual(5.0, .Cells("BaseRate").Value)
            Assert.AreEqual(-3.0, .Cells("ConversionValue").Value)
        End With

        ' This DataStore's StoreVisitorSources holds a Version instead of sources. Opening it must
        ' throw SerializationException and leave the title on the project that was already open.
        Dim Foreign As New DataStore
        Foreign.StoreVisitorSources = New ArrayList From {New Version(1, 0)}
        Using Stream As New FileStream(Path.Combine(Folder, "foreign.zvt"), FileMode.Create)
            Dim Formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Formatter.Serialize(Stream, Foreign)
        End Using
        Assert.Throws(Of Runtime.Serialization.SerializationException)(Sub() Form.OpenData(Path.Combine(Folder, "foreign.zvt")))
        Assert.AreEqual("ZenConversion - [funnel.zvt]", Form.Text)
    End Sub

    <Test>
    Public Sub WelcomeLoadsTheDefaultProjectBesideTheProgram()
        ' default.zvt has to be deployed next to the program's assembly.
        Assert.IsTrue(File.Exists(Path.Combine(Path.GetDirectoryName(GetType(Main).Assembly.Location), "default.zvt")))
        ' The save happens before the title edit, so funnel.zvt holds the old title.
        ' RegisterProjectChange then marks the project as changed, so Welcome's button asks about
        ' it.
        Form.SaveData(Path.Combine(Folder, "funnel"))
        Form.SourceGrid.Rows(0).Cells("Title").Value = "Newsletter"
        Form.RegisterProjectChange()
        Dim Welcome As Welcome = ZenConversion.My.MyProject.Forms.Welcome
        Welcome.Show()
        ' AnswerYes is posted before the click and runs once the message box's modal loop pumps
        ' messages. Reopening funnel.zvt at the end shows Newsletter, so answering Yes saves the
        ' pending change before the default project loads.
        Form.BeginInvoke(New MethodInvoker(AddressOf AnswerYes))
        Welcome.Button1.PerformClick()
        Assert.AreEqual("ZenConversion - [default.zvt]", Form.Text)
        Assert.AreEqual(2, Form.SourceGrid.Rows.Count)
        Assert.AreEqual(3, Form.ConversionGrid.Rows.Count)
        ' All seven result columns are non-zero, so the default project's results are computed as
        ' it loads.
        For Column As Integer = 0 To 6
            Assert.AreNotEqual(0.0, CDbl(Form.ResultsGrid.Rows(0).Cells(Column).Value), "column " & Column)
        Next
        Form.OpenData(Path.Combine(Folder, "funnel.zvt"))
        Assert.AreEqual("Newsletter", Form.SourceGrid.Rows(0).Cells("Title").Value)
    End Sub

    <Test>
    Public Sub WelcomeCheckboxShowsAndKeepsTheSavedChoice()
        Dim Welcome As Welcome = ZenConversion.My.MyProject.Forms.Welcome
        Welcome.Show()
        ' The box starts unchecked because StartMain set WelcomeAuto to False. Ticking it writes
        ' the setting straight away, with no separate save step.
        Assert.IsFalse(Welcome.CheckShowOnStartup.Checked)
        Assert.IsFalse(ZenConversion.My.Settings.WelcomeAuto)
        Welcome.CheckShowOnStartup.Checked = True
        Assert.IsTrue(ZenConversion.My.Settings.WelcomeAuto)
    End Sub

    <Test>
    Public Sub LastProjectOpensAtTheNextStart()
        Form.SourceGrid.Rows(0).Cells("Title").Value = "Newsletter"
        Form.SaveData(Path.Combine(Folder, "funnel"))
        ' CloseForms sets My.Forms.Main to Nothing, so the next read builds a new Main. DoEvents
        ' then lets its start-up run, and that start-up reopens the saved project.
        CloseForms()
        Form = ZenConversion.My.MyProject.Forms.Main
        Form.Show()
        Application.DoEvents()
        Assert.AreEqual("ZenConversion - [funnel.zvt]", Form.Text)
        Assert.AreEqual("Newsletter", Form.SourceGrid.Rows(0).Cells("Title").Value)

        ' With the last project's file gone, the next start must reach the message loop without an
        ' exception and fall back to a new project.
        File.Delete(Path.Combine(Folder, "funnel.zvt"))
        CloseForms()
        ' The program's start ends on an exception that reaches the message loop; record it here.
        Dim Thrown As Exception = Nothing
        Dim Record As New Threading.ThreadExceptionEventHandler(Sub(Sender, Args) Thrown = Args.Exception)
        AddHandler Application.ThreadException, Record
        Form = ZenConversion.My.MyProject.Forms.Main
        Form.Show()
        Application.DoEvents()
        RemoveHandler Application.ThreadException, Record
        Assert.IsNull(Thrown)
        Assert.AreEqual("ZenConversion - [New Project]", Form.Text)
    End Sub

    <Test>
    Public Sub WelcomeScreenMenuOpensWelcome()
        Dim Welcome As Welcome = ZenConversion.My.MyProject.Forms.Welcome
        Dim Shown As Boolean = False
        ' No DoEvents follows the click, so Shown is set before the assert only if the menu shows
        ' Welcome modally and its loop runs this posted delegate. Closing Welcome lets
        ' PerformClick return.
        Form.BeginInvoke(New MethodInvoker(Sub()
                                               Shown = Welcome.Visible
                                               Welcome.Close()
                                           End Sub))
        Form.ToolStripMenuItem1.PerformClick()
        Assert.IsTrue(Shown)
    End Sub
End Class
