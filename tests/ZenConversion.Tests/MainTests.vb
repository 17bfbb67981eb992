Imports ZenConversion

<TestFixture>
Public Class MainTests
    Private Form As Main

    <SetUp>
    Public Sub Start()
        ' Each test starts a fresh Main. CloseForms at tear-down drops it, so the next read of
        ' My.Forms.Main makes a new one.
        Form = StartMain()
    End Sub

    <TearDown>
    Public Sub CloseMain()
        CloseForms()
    End Sub

    ''' <summary>
    ''' Assigning Value directly skips the editing control and its parsing, unlike TypeInto.
    ''' </summary>
    Private Sub SetSource(ByVal Row As Integer, ByVal Volume As Double, ByVal VisitorPrice As Double)
        Form.SourceGrid.Rows(Row).Cells("Volume").Value = Volume
        Form.SourceGrid.Rows(Row).Cells("VisitorPrice").Value = VisitorPrice
    End Sub

    Private Sub SetStep(ByVal Row As Integer, ByVal Title As String, ByVal BaseRate As Double, ByVal ConversionValue As Double)
        Form.ConversionGrid.Rows(Row).Cells("Title").Value = Title
        Form.ConversionGrid.Rows(Row).Cells("BaseRate").Value = BaseRate
        Form.ConversionGrid.Rows(Row).Cells("ConversionValue").Value = ConversionValue
    End Sub

    ''' <summary>
    ''' The results grid has one row. Column 4 is the total profit and column 6 the profit per
    ''' initial visitor, as the header and colour checks below show.
    ''' </summary>
    Private Function Result(ByVal Column As Integer) As Double
        Return CDbl(Form.ResultsGrid.Rows(0).Cells(Column).Value)
    End Function

    <Test>
    Public Sub StartOpensNewProject()
        Assert.AreEqual("ZenConversion - [New Project]", Form.Text)
        Assert.AreEqual(1, Form.SourceGrid.Rows.Count)
        Assert.AreEqual(1, Form.ConversionGrid.Rows.Count)
        Assert.AreEqual(1, Form.ResultsGrid.Rows.Count)
    End Sub

    <Test>
    Public Sub ResultsOfPaidSourceRevenueStepAndCostStep()
        ' This adds a second step to the single one a new project starts with.
        Form.AddConversionStep.PerformClick()
        SetSource(0, 1000, 0.5)
        SetStep(0, "Visit", 10, 20)
        SetStep(1, "Trial", 50, -2)
        Form.ProcessConversionUI()
        ' 1000 visitors at 0.5 cost 500. A 10% Visit rate gives 100 visits worth 20 each, 2000.
        ' Half of those become 50 trials costing 2 each, 100. Total cost is 600, profit is 1400,
        ' and that is 1.4 per initial visitor.
        Dim Expected() As Double = {100, 500, 600, 2000, 1400, 12, 1.4}
        For Column As Integer = 0 To 6
            Assert.AreEqual(Expected(Column), Result(Column), 0.001, "column " & Column)
        Next
        ' A profit shows green, and the two headers use the profit wording.
        Assert.AreEqual(Color.Green, Form.ResultsGrid.Rows(0).Cells(4).Style.ForeColor)
        Assert.AreEqual("Total Profit", Form.ResultsGrid.Columns("TotalProfit").HeaderText)
        Assert.AreEqual("Profit Per Initial Visitor", Form.ResultsGrid.Columns("VisitorProfit").HeaderText)
    End Sub

    <Test>
    Public Sub LossShowsRedUnderLossHeaders()
        ' 1000 visitors at 5 cost 5000, against 100 visits worth 20 each, 2000. Profit is
        ' therefore -3000, or -3 per visitor, shown red under the loss headers.
        SetSource(0, 1000, 5)
        SetStep(0, "Visit", 10, 20)
        Form.ProcessConversionUI()
        Assert.AreEqual(-3000, Result(4), 0.001)
        Assert.AreEqual(-3, Result(6), 0.001)
        Assert.AreEqual(Color.Red, Form.ResultsGrid.Rows(0).Cells(4).Style.ForeColor)
        Assert.AreEqual(Color.Red, Form.ResultsGrid.Rows(0).Cells(6).Style.ForeColor)
        Assert.AreEqual("Total Loss", Form.ResultsGrid.Columns("TotalProfit").HeaderText)
        Assert.AreEqual("Loss Per Initial Visitor", Form.ResultsGrid.Columns("VisitorProfit").HeaderText)
    End Sub

    <Test>
    Public Sub NewProjectAfterWorkingOnALaterRow()
        Form.AddSource.PerformClick()
        Form.AddConversionStep.PerformClick()
        ' Making row 1 current in both grids checks that clearing the project still works while a
        ' row it removes holds the current cell.
        Form.SourceGrid.CurrentCell = Form.SourceGrid.Rows(1).Cells("Title")
        Form.ConversionGrid.CurrentCell = Form.ConversionGrid.Rows(1).Cells("Title")
        Form.NewDataSet()
        Assert.AreEqual(1, Form.SourceGrid.Rows.Count)
        Assert.AreEqual(1, Form.ConversionGrid.Rows.Count)
    End Sub

    Private Function StepTitles() As String
        ' Refresh first so the grid shows the current step order before the titles are joined.
        Form.RefreshConversionView()
        Dim Titles As String = ""
        For Each Row As DataGridViewRow In Form.ConversionGrid.Rows
            Titles &= CStr(Row.Cells("Title").Value)
        Next
        Return Titles
    End Function

    <Test>
    Public Sub ShiftConversionNodeStopsAtBothEnds()
        Form.AddConversionStep.PerformClick()
        Form.AddConversionStep.PerformClick()
        SetStep(0, "A", 0, 0)
        SetStep(1, "B", 0, 0)
        SetStep(2, "C", 0, 0)
        ' Moves past either end are ignored, so shifting the first row up or the last row down
        ' leaves ABC.
        Form.ShiftConversionNode(0, -1)
        Form.ShiftConversionNode(2, 1)
        Assert.AreEqual("ABC", StepTitles())
        ' Shifting row 0 down swaps A and B. Shifting row 2 up then swaps it with row 1, turning
        ' BAC into BCA.
        Form.ShiftConversionNode(0, 1)
        Assert.AreEqual("BAC", StepTitles())
        Form.ShiftConversionNode(2, -1)
        Assert.AreEqual("BCA", StepTitles())
    End Sub

    Private Sub TypeInto(ByVal Grid As DataGridView, ByVal Cell As DataGridViewCell, ByVal Text As String)
        ' Typing goes through the grid's editing control, so the cell's parsing runs as it would
        ' for a user. BeginEdit creates the EditingControl whose text is set here.
        Grid.CurrentCell = Cell
        Grid.Focus()
        Grid.BeginEdit(True)
        Grid.EditingControl.Text = Text
        Grid.EndEdit()
    End Sub

    <Test>
    Public Sub TypoInNumberCellKeepsTheNumber()
        SetSource(0, 1000, 0.5)
        SetStep(0, "Visit", 10, -5)
        ' Text that is not a number is rejected, so both cells keep their earlier values, 0.5 and
        ' -5.
        TypeInto(Form.SourceGrid, Form.SourceGrid.Rows(0).Cells("VisitorPrice"), "abc")
        TypeInto(Form.ConversionGrid, Form.ConversionGrid.Rows(0).Cells("ConversionValue"), "abc")
        Assert.AreEqual(0.5, CDbl(Form.SourceGrid.Rows(0).Cells("VisitorPrice").Value))
        Assert.AreEqual(-5, CDbl(Form.ConversionGrid.Rows(0).Cells("ConversionValue").Value))
    End Sub

    Private Sub ClickCell(ByVal Grid As DataGridView, ByVal Cell As DataGridViewCell)
        Grid.CurrentCell = Cell
        ' CellClick has no public trigger, so the protected OnCellClick is called by reflection
        ' with the cell's column and row. CurrentCell is set first, as a real click would do.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Cell.ColumnIndex, Cell.RowIndex)})
    End Sub

    <Test>
    Public Sub DeleteCellRemovesItsRowOnly()
        Form.AddSource.PerformClick()
        SetSource(0, 100, 0)
        SetSource(1, 200, 0)
        ' Clicking the SDelete cell of row 1 removes only that source, and the row holding 100
        ' stays.
        ClickCell(Form.SourceGrid, Form.SourceGrid.Rows(1).Cells("SDelete"))
        Assert.AreEqual(1, Form.SourceGrid.Rows.Count)
        Assert.AreEqual(100.0, Form.SourceGrid.Rows(0).Cells("Volume").Value)

        Form.AddConversionStep.PerformClick()
        Form.AddConversionStep.PerformClick()
        SetStep(0, "A", 0, 0)
        SetStep(1, "B", 0, 0)
        SetStep(2, "C", 0, 0)
        ' Starting from A B C, deleting row 1 removes B. Row 1 is then C, so the second click
        ' leaves only A.
        ClickCell(Form.ConversionGrid, Form.ConversionGrid.Rows(1).Cells("Delete"))
        Assert.AreEqual("AC", StepTitles())
        ClickCell(Form.ConversionGrid, Form.ConversionGrid.Rows(1).Cells("Delete"))
        Assert.AreEqual("A", StepTitles())
    End Sub

    <Test>
    Public Sub QuickHelpMenuShowsQuickHelp()
        ' The menu item must leave the QuickHelp form visible.
        Form.QuickHelpToolStripMenuItem.PerformClick()
        Assert.IsTrue(ZenConversion.My.MyProject.Forms.QuickHelp.Visible)
    End Sub
End Class
