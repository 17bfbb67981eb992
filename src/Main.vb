Imports System
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Public Class Main
    ''' <summary>
    ''' Ordered chain of conversion steps; order matters because ProcessConversion feeds each node's
    ''' Output into the next node's Input. The list is rebound to ConversionGrid and is never left
    ''' empty by the handlers that remove rows.
    ''' </summary>
    Dim ConversionNodes As New System.Collections.ArrayList
    ''' <summary>
    ''' Traffic sources whose volumes and costs are summed in ProcessConversion, so their order does
    ''' not affect any result; like ConversionNodes, handlers keep at least one entry.
    ''' </summary>
    Dim VisitorSources As New System.Collections.ArrayList
    Dim cManager2 As CurrencyManager
    ''' <summary>
    ''' Empty string means the project has not been saved or opened yet, so Save falls back to the
    ''' Save dialog; SaveData and OpenData set it to the full path.
    ''' </summary>
    Dim WorkingSaveLocation As String
    Dim CurrentProjectSaved As Boolean
    ''' <summary>
    ''' Set by RegisterProjectChange and cleared by SaveData, OpenData and NewDataSet;
    ''' CheckChangesQuerySave asks about saving only while it is True.
    ''' </summary>
    Dim CurrentProjectChangesMade As Boolean
    ''' <summary>
    ''' Set only in the constructor, when a last project path is remembered; Main_VisibleChanged
    ''' reads it to decide whether to reload that file.
    ''' </summary>
    Dim OpenExisting As Boolean

    ''' <summary>
    ''' With no remembered project a blank data set is built right away; otherwise loading is left
    ''' to Main_VisibleChanged, which also checks that the file still exists.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        If My.Settings.LastProject = "" Then
            NewDataSet()
        Else
            OpenExisting = True
        End If
    End Sub
    Sub RefreshSourceView()
        ' ArrayList raises no list-change notifications, so the grid is unbound and rebound to
        ' make it show the list's current contents.
        SourceGrid.DataSource = Nothing
        SourceGrid.DataSource = VisitorSources
        ' Rebinding regenerates the columns and loses their headers, order and widths, so
        ' formatting must be reapplied after every rebind.
        FormatSourceGrid()
    End Sub
    Sub RefreshConversionView()
        ConversionGrid.DataSource = Nothing
        ConversionGrid.DataSource = ConversionNodes
        FormatConversionGrid()
    End Sub
    ''' <summary>
    ''' Resets to one blank conversion step and one blank traffic source, plus a zeroed results row,
    ''' so ProcessConversion always has a first node and ResultsGrid.Rows(0) exists.
    ''' </summary>
    Sub NewDataSet()
        SourceGrid.DataSource = Nothing
        VisitorSources.Clear()
        ConversionGrid.DataSource = Nothing
        ConversionNodes.Clear()
        ConversionNodes.Add(New ConversionNode)
        ' The CurrencyManager for the list is refreshed so bindings that reuse it drop their
        ' cached view of the old items before the grid is rebound.
        CType(BindingContext(ConversionNodes), CurrencyManager).Refresh()
        ConversionGrid.DataSource = ConversionNodes
        VisitorSources.Add(New TrafficSource)
        CType(BindingContext(VisitorSources), CurrencyManager).Refresh()
        SourceGrid.DataSource = VisitorSources
        FormatConversionGrid()
        FormatSourceGrid()
        ResultsGrid.Rows.Clear()
        ' ResultsGrid holds a single row of seven cells, in this order: profitable events, gross
        ' visitor spend, total cost, revenue, net gain, cost per final conversion and profit per
        ' initial visitor; ProcessConversion overwrites them by index.
        ResultsGrid.Rows.Add("0", "$0.00", "$0.00", "$0.00", "$0.00", "$0.00", "$0.00")

        ResultsGrid.Rows(0).Cells(0).Style.BackColor = Color.SkyBlue
        WorkingSaveLocation = ""
        CurrentProjectChangesMade = False
        ' A fresh title without the "*" marker that RegisterProjectChange appends.
        Me.Text = "ZenConversion - [New Project]"
    End Sub
    ''' <summary>
    ''' Looks up columns by name, so every named column must exist in the grid after binding; a
    ''' missing name makes Columns.Item fail.
    ''' </summary>
    Sub FormatConversionGrid()
        ConversionGrid.Columns.Item("Input").HeaderText = "Visitors"
        ConversionGrid.Columns.Item("Input").DisplayIndex = 3
        ConversionGrid.Columns.Item("Input").DefaultCellStyle.BackColor = Color.SkyBlue
        ' Input is filled by ProcessConversion from the previous step's output, or from the total
        ' visitor count on the first step, so it is shown read-only.
        ConversionGrid.Columns.Item("Input").ReadOnly = True
        ConversionGrid.Columns.Item("Input").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        ConversionGrid.Columns.Item("Title").HeaderText = "Name"
        ConversionGrid.Columns.Item("Title").ReadOnly = False
        ConversionGrid.Columns.Item("Title").DisplayIndex = 4
        ConversionGrid.Columns.Item("Title").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        ConversionGrid.Columns.Item("Output").Visible = False
        ConversionGrid.Columns.Item("InputType").HeaderText = "Input Type"
        ConversionGrid.Columns.Item("InputType").DisplayIndex = 5
        ' The type columns are changed through the NodeSelection menu opened from
        ' ConversionGrid_CellClick, not by typing.
        ConversionGrid.Columns.Item("InputType").ReadOnly = True
        ConversionGrid.Columns.Item("InputType").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        ConversionGrid.Columns.Item("OutputType").HeaderText = "Output Type"
        ConversionGrid.Columns.Item("OutputType").DisplayIndex = 6
        ConversionGrid.Columns.Item("OutputType").ReadOnly = True
        ConversionGrid.Columns.Item("OutputType").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        ConversionGrid.Columns.Item("BaseRate").HeaderText = "Conversion Rate (%)"
        ConversionGrid.Columns.Item("BaseRate").ReadOnly = False
        ConversionGrid.Columns.Item("BaseRate").DisplayIndex = 7
        ConversionGrid.Columns.Item("BaseRate").AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
        ConversionGrid.Columns.Item("BaseRate").Width = 65
        ConversionGrid.Columns.Item("ConversionValue").HeaderText = "Conversion Value ($)"
        ConversionGrid.Columns.Item("ConversionValue").ReadOnly = False
        ConversionGrid.Columns.Item("ConversionValue").DisplayIndex = 8
        ConversionGrid.Columns.Item("ConversionValue").AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
        ConversionGrid.Columns.Item("ConversionValue").Width = 65
        ConversionGrid.Columns.Item("Description").DisplayIndex = 10
        ConversionGrid.Columns.Item("Description").ReadOnly = False
        ConversionGrid.Columns.Item("Description").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ConversionGrid.Columns.Item("Up").Width = 30
        ConversionGrid.Columns.Item("Up").HeaderText = ""
        ConversionGrid.Columns.Item("Down").Width = 30
        ConversionGrid.Columns.Item("Down").HeaderText = ""
        ConversionGrid.Columns.Item("Delete").Width = 30
        ConversionGrid.Columns.Item("Delete").HeaderText = ""

        ' Button captions are written row by row, so rows present after a rebind get them only
        ' when this method runs again.
        For Each row As DataGridViewRow In ConversionGrid.Rows
            row.Cells("Up").Value = "UP"
            row.Cells("Down").Value = "DN"
            row.Cells("Delete").Value = "X"

        Next


    End Sub
    ''' <summary>
    ''' Every column is first set to fill and editable; the lines after that override Type as
    ''' read-only and rename or reorder the rest.
    ''' </summary>
    Sub FormatSourceGrid()
        For Each c As DataGridViewColumn In SourceGrid.Columns
            c.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            c.ReadOnly = False
        Next
        SourceGrid.Columns.Item("Title").HeaderText = "Name"
        SourceGrid.Columns.Item("Title").DisplayIndex = 1
        SourceGrid.Columns.Item("Type").HeaderText = "Source Type"
        SourceGrid.Columns.Item("Type").DisplayIndex = 2
        ' Type is set through the SourceSelection menu in SourceGrid_CellClick rather than by
        ' direct editing.
        SourceGrid.Columns.Item("Type").ReadOnly = True
        SourceGrid.Columns.Item("VisitorPrice").HeaderText = " Cost Per Visitor"
        SourceGrid.Columns.Item("VisitorPrice").DisplayIndex = 3
        SourceGrid.Columns.Item("Volume").HeaderText = "Number of Visitors"
        SourceGrid.Columns.Item("Volume").DisplayIndex = 4
        SourceGrid.Columns.Item("Volume").DefaultCellStyle.BackColor = Color.SkyBlue
        SourceGrid.Columns.Item("Description").DisplayIndex = 5
        SourceGrid.Columns.Item("SDelete").Width = 30
        SourceGrid.Columns.Item("SDelete").HeaderText = ""

        For Each row As DataGridViewRow In SourceGrid.Rows

            row.Cells("SDelete").Value = "X"

        Next

    End Sub
    ''' <summary>
    ''' Builds the catalog address by putting the category between the base address and a trailing
    ''' slash, then opens it through the shell with the default handler.
    ''' </summary>
    Sub LaunchZRCat(ByVal sCat As String)
        Dim Web As New ProcessStartInfo()
        Web.Verb = "open"
        Web.WindowStyle = ProcessWindowStyle.Hidden
        Web.FileName = "http://www.catalog.example/" & sCat & "/"
        Web.UseShellExecute = True
        Try
            Process.Start(Web)
        Catch ex As System.ComponentModel.Win32Exception
            ' Mono starts no URL handler itself; hand the address to the desktop's opener.
            Process.Start("xdg-open", Web.FileName)
        End Try
    End Sub
    ''' <summary>
    ''' The new step goes at the end of the chain, so its Input will be the output of the current
    ''' last step. The project is not marked changed here; that happens once a cell in it is edited.
    ''' </summary>
    Private Sub AddConversionStep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddConversionStep.Click
        ConversionNodes.Add(New ConversionNode)
        ConversionGrid.DataSource = Nothing
        ConversionGrid.DataSource = ConversionNodes
        FormatConversionGrid()
    End Sub
    ''' <summary>
    ''' Each of these menu handlers opens one catalog category page through LaunchZRCat.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        LaunchZRCat("computing")
    End Sub
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        LaunchZRCat("money")
    End Sub
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        LaunchZRCat("marketing")
    End Sub
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        LaunchZRCat("home")
    End Sub
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        LaunchZRCat("health")
    End Sub
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        LaunchZRCat("fun")
    End Sub
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        LaunchZRCat("sports")
    End Sub
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        LaunchZRCat("society")
    End Sub
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        LaunchZRCat("businesstobusiness")
    End Sub
    Private Sub AddSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSource.Click
        VisitorSources.Add(New TrafficSource)
        SourceGrid.DataSource = Nothing
        SourceGrid.DataSource = VisitorSources
        FormatSourceGrid()
    End Sub
    ''' <summary>
    ''' Recomputes all figures, then repaints the three grids so the new Input values and results
    ''' show right away.
    ''' </summary>
    Sub ProcessConversionUI()
        ProcessConversion()
        ConversionGrid.Refresh()
        SourceGrid.Refresh()
        ResultsGrid.Refresh()
    End Sub
    ''' <summary>
    ''' Walks the funnel: the visitor total from all sources becomes the first step's Input, and
    ''' each later step's Input is the previous step's Output. Revenue and cost are taken from each
    ''' step's Output times its ConversionValue.
    ''' </summary>
    Sub ProcessConversion()

        Dim ConversionValueConvSpend As Double
        Dim ProfitableEvents As Double
        Dim ConversionValueRevenue As Double
        Dim GrossValueSpend As Double
        Dim NetGain As Double
        Dim NetFinalConversionCost As Double
        Dim ProfitPerVisitor As Double

        Dim BoolFillin As Boolean
        Dim TotalVisitorCost As Double
        Dim ConversionOutputTemp As Double
        Dim VisitorTotal As Long
        Dim Source As TrafficSource
        Dim Node As ConversionNode

        ' Example: one source of 1000 visitors at 0.50 gives VisitorTotal 1000, and
        ' TotalVisitorCost and GrossValueSpend both 500.
        For Each Source In VisitorSources
            VisitorTotal += Source.Volume
            TotalVisitorCost += Source.VisitorPrice * Source.Volume
            GrossValueSpend += Source.VisitorPrice * Source.Volume
        Next
        For Each Node In ConversionNodes
            ' BoolFillin is False only on the first pass, so only the first node takes
            ' VisitorTotal.
            If Not BoolFillin Then
                Node.Input = VisitorTotal
                BoolFillin = True
            Else
                Node.Input = ConversionOutputTemp
            End If

            ' Output is read right after Input is assigned, so whatever ConversionNode computes
            ' from Input is what flows on to the next step and into the totals below.
            ConversionOutputTemp = Node.Output

            ' A positive value counts as income. Example: Output 20 at value 40 adds 800 to
            ' revenue and 20 to ProfitableEvents. A step with value exactly 0 adds to neither
            ' branch.
            If Node.ConversionValue > 0 Then
                ConversionValueRevenue += (Node.ConversionValue * ConversionOutputTemp)
                ProfitableEvents += ConversionOutputTemp
            End If
            ' A negative value counts as a cost per event. Example: Output 10 at value -5 adds 50
            ' to both TotalVisitorCost and ConversionValueConvSpend.
            If Node.ConversionValue < 0 Then
                TotalVisitorCost += (Math.Abs(Node.ConversionValue) * ConversionOutputTemp)
                ConversionValueConvSpend += (Math.Abs(Node.ConversionValue) * ConversionOutputTemp)
            End If
        Next
        ' Continuing the example: 800 - 500 - 0 gives 300.
        NetGain = ConversionValueRevenue - GrossValueSpend - ConversionValueConvSpend
        ' Divides by the last step's Output. Example: 500 / 20 gives 25.00, and 300 / 1000 on the
        ' next line gives 0.30. These are Double divisions, so a zero divisor yields infinity or
        ' NaN instead of an exception.
        NetFinalConversionCost = Math.Round(TotalVisitorCost / ConversionOutputTemp, 2)
        ProfitPerVisitor = Math.Round(NetGain / VisitorTotal, 2)
        ' Results are computed even with no results row; only the display is skipped.
        If ResultsGrid.Rows.Count = 0 Then Exit Sub
        With ResultsGrid.Rows(0)
            ' Each currency cell is set from the number's text, typed as Decimal and given the C2
            ' format, then set again with CSng of that text. The format applies only to a numeric
            ' value, and both the text and the CSng conversion use the current culture.
            .Cells(0).Value = Math.Round(ProfitableEvents).ToString
            .Cells(1).Value = GrossValueSpend.ToString
            .Cells(1).ValueType = GetType(Decimal)
            .Cells(1).Style.Format = "C2"
            .Cells(1).Value = CSng(.Cells(1).Value)
            .Cells(2).Value = TotalVisitorCost.ToString
            .Cells(2).ValueType = GetType(Decimal)
            .Cells(2).Style.Format = "C2"
            .Cells(2).Value = CSng(.Cells(2).Value)
            .Cells(3).Value = ConversionValueRevenue.ToString
            .Cells(3).ValueType = GetType(Decimal)
            .Cells(3).Style.Format = "C2"
            .Cells(3).Value = CSng(.Cells(3).Value)
            ' When the net gain is exactly zero, neither branch runs, so the colour and header
            ' from the previous calculation stay as they were.
            If NetGain > 0 Then
                .Cells(4).Style.ForeColor = Color.Green
                ResultsGrid.Columns("TotalProfit").HeaderText = "Total Profit"
            End If
            If NetGain < 0 Then
                .Cells(4).Style.ForeColor = Color.Red
                ResultsGrid.Columns("TotalProfit").HeaderText = "Total Loss"
            End If
            .Cells(4).Value = NetGain.ToString
            .Cells(4).ValueType = GetType(Decimal)
            .Cells(4).Style.Format = "C2"
            .Cells(4).Value = CSng(.Cells(4).Value)
            .Cells(5).Value = NetFinalConversionCost.ToString
            .Cells(5).ValueType = GetType(Decimal)
            .Cells(5).Style.Format = "C2"
            .Cells(5).Value = CSng(.Cells(5).Value)
            ' Same rule for profit per visitor: at zero, the last colour and header are kept.
            If ProfitPerVisitor > 0 Then
                .Cells(6).Style.ForeColor = Color.Green
                ResultsGrid.Columns("VisitorProfit").HeaderText = "Profit Per Initial Visitor"
            End If
            If ProfitPerVisitor < 0 Then
                .Cells(6).Style.ForeColor = Color.Red
                ResultsGrid.Columns("VisitorProfit").HeaderText = "Loss Per Initial Visitor"
            End If
            .Cells(6).Value = ProfitPerVisitor.ToString
            .Cells(6).ValueType = GetType(Decimal)
            .Cells(6).Style.Format = "C2"
            .Cells(6).Value = CSng(.Cells(6).Value)
        End With
    End Sub
    ''' <summary>
    ''' The dialog is shown only for a project without a path; later saves go straight to
    ''' WorkingSaveLocation.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If WorkingSaveLocation = "" Then
            If SaveFile.ShowDialog() = DialogResult.OK Then SaveData(SaveFile.FileName)
        Else
            SaveData(WorkingSaveLocation)
        End If
    End Sub
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        ' Called before the open dialog so unsaved edits can be stored first; the open goes ahead
        ' whatever the user answers.
        CheckChangesQuerySave()
        If OpenFile.ShowDialog() = DialogResult.OK Then
            OpenData(OpenFile.FileName)
            ' Recomputes after loading, so Input values and results match the loaded steps rather
            ' than whatever was stored with them.
            ProcessConversionUI()
        End If
    End Sub
    ''' <summary>
    ''' Returns no result, so callers continue whether the user saves, declines or cancels the Save
    ''' dialog.
    ''' </summary>
    Sub CheckChangesQuerySave()
        If CurrentProjectChangesMade = True Then
            If MsgBox("Save changes to current project?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "ZenConversion") = MsgBoxResult.Yes Then
                If WorkingSaveLocation = "" Then
                    If SaveFile.ShowDialog() = DialogResult.OK Then SaveData(SaveFile.FileName)
                Else
                    SaveData(WorkingSaveLocation)
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' FileMode.Open throws if the file is missing. Types are resolved through DataStoreBinder
    ''' while deserializing, and a stream that is not a DataStore fails the CType.
    ''' </summary>
    Sub OpenData(ByVal OpenPath As String)
        Dim DataZen As DataStore
        Using OpenedStream As New FileStream(OpenPath, FileMode.Open)
            Dim binaryFormatter As New BinaryFormatter
            binaryFormatter.Binder = New DataStoreBinder
            DataZen = CType(binaryFormatter.Deserialize(OpenedStream), DataStore)
        End Using
        SourceGrid.DataSource = Nothing
        ' The old lists are emptied and then replaced by the deserialized ones, so the fields
        ' point at the loaded ArrayLists from here on.
        VisitorSources.Clear()
        ConversionGrid.DataSource = Nothing
        ConversionNodes.Clear()
        VisitorSources = DataZen.StoreVisitorSources
        ConversionNodes = DataZen.StoreConversionNodes
        ConversionGrid.DataSource = ConversionNodes
        FormatConversionGrid()
        SourceGrid.DataSource = VisitorSources
        FormatSourceGrid()

        WorkingSaveLocation = OpenPath
        ' Remembering the path makes the next start set OpenExisting and reload this file.
        My.Settings.LastProject = OpenPath
        CurrentProjectSaved = False
        CurrentProjectChangesMade = False
        Me.Text = "ZenConversion - [" & Path.GetFileName(OpenPath) & "]"
    End Sub
    ''' <summary>
    ''' Replaces any existing file of that name (FileMode.Create). The path is stored with the
    ''' extension added, so later saves reuse the adjusted name.
    ''' </summary>
    Sub SaveData(ByVal SavePath As String)
        Dim DataZen As New DataStore
        DataZen.StoreConversionNodes = ConversionNodes
        DataZen.StoreVisitorSources = VisitorSources

        ' EndsWith is case-sensitive here, so a name ending in ".ZVT" still gets ".zvt" appended.
        If Not SavePath.EndsWith(".zvt") Then SavePath = SavePath & ".zvt"
        Using FileStream As New FileStream(SavePath, FileMode.Create)
            Dim BinaryFormatter As New BinaryFormatter
            BinaryFormatter.Serialize(FileStream, DataZen)
        End Using

        WorkingSaveLocation = SavePath
        My.Settings.LastProject = SavePath
        CurrentProjectSaved = True
        CurrentProjectChangesMade = False


        Me.Text = "ZenConversion - [" & Path.GetFileName(SavePath) & "]"

    End Sub

    ''' <summary>
    ''' Always asks for a path, even when the project already has one.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        If SaveFile.ShowDialog() = DialogResult.OK Then SaveData(SaveFile.FileName)
    End Sub
    ''' <summary>
    ''' The blank data set is recomputed so the results row shows the figures for one empty step and
    ''' source.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        CheckChangesQuerySave()
        NewDataSet()
        ProcessConversionUI()

    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Settings are saved explicitly so LastProject is stored before the process ends.
        CheckChangesQuerySave()
        My.Settings.Save()
        End
    End Sub
    Private Sub ConversionGrid_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles ConversionGrid.CellBeginEdit


    End Sub
    Private Sub ResultsGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ResultsGrid.CellContentClick

    End Sub

    Private Sub TableDataLabel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableDataLabel2.Paint

    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Asks about unsaved changes on any close; the close is never cancelled here.
        CheckChangesQuerySave()
    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Only while the grid is visible, so edits raised while the form is hidden neither recompute
    ''' nor mark the project changed.
    ''' </summary>
    Private Sub ConversionGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ConversionGrid.CellEndEdit
        If ConversionGrid.Visible = True Then
            ProcessConversionUI()
            RegisterProjectChange()
        End If
    End Sub
    ''' <summary>
    ''' Appends the "*" marker only once; SaveData, OpenData and NewDataSet rewrite the title
    ''' without it.
    ''' </summary>
    Sub RegisterProjectChange()
        CurrentProjectChangesMade = True
        If Me.Text.Contains("*") = False Then Me.Text = Me.Text & "*"
    End Sub
    Private Sub ConversionGrid_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ConversionGrid.CellLeave
        ' Recomputes on leaving a cell but does not mark the project changed; only CellEndEdit
        ' does.
        If ConversionGrid.Visible = True Then ProcessConversionUI()
    End Sub
    Private Sub ConversionGrid_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles ConversionGrid.CellValidating

    End Sub
    Private Sub ConversionGrid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ConversionGrid.CellValueChanged

    End Sub

    Private Sub SaveAsToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.MouseLeave

    End Sub

    Private Sub ConversionGrid_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles ConversionGrid.CellValueNeeded

    End Sub

    Private Sub ConversionGrid_CellValuePushed(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles ConversionGrid.CellValuePushed

    End Sub

    Private Sub ConversionGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ConversionGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Reads the clicked cell's displayed text first, so the matching menu item can be checked
    ''' before the menu opens. The header row (RowIndex -1) is ignored.
    ''' </summary>
    Private Sub SourceGrid_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SourceGrid.CellClick
        Dim DataGridCurrentCellDimensions As Rectangle
        Dim DataGridCurrentCell As String
        DataGridCurrentCell = CStr(SourceGrid.CurrentCell.FormattedValue)
        If SourceGrid.CurrentCell.OwningColumn.Name = "Type" And e.RowIndex <> -1 Then

            Dim ToolStripMenuLoop As ToolStripMenuItem
            For Each ToolStripMenuLoop In SourceSelection.Items
                ToolStripMenuLoop.Checked = False
                ' A menu item is checked when its Tag text equals the cell's formatted value, that
                ' is, the TrafficType name shown in the grid.
                If DataGridCurrentCell = ToolStripMenuLoop.Tag Then
                    ToolStripMenuLoop.Checked = True
                End If
            Next

            DataGridCurrentCellDimensions = SourceGrid.GetCellDisplayRectangle(SourceGrid.CurrentCell.ColumnIndex, SourceGrid.CurrentCell.RowIndex, False)
            ' The menu opens at the cell's top-left corner within SourceGrid; the chosen item is
            ' applied in SourceSelection_Click.
            SourceSelection.Show(SourceGrid, DataGridCurrentCellDimensions.X, DataGridCurrentCellDimensions.Y)
        End If
        If SourceGrid.CurrentCell.OwningColumn.Name = "SDelete" And e.RowIndex <> -1 Then


            ' Unbinding before RemoveAt keeps the grid from reading an index that no longer exists
            ' while the list shrinks.
            SourceGrid.DataSource = Nothing
            VisitorSources.RemoveAt(e.RowIndex)
            ' Keeps at least one source so the grid always has a row to edit.
            If VisitorSources.Count = 0 Then
                VisitorSources.Add(New TrafficSource)

            End If
            CType(BindingContext(VisitorSources), CurrencyManager).Refresh()
            SourceGrid.DataSource = VisitorSources
            FormatSourceGrid()
            ProcessConversionUI()
            RegisterProjectChange()

        End If

    End Sub

    Private Sub SourceGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SourceGrid.CellContentClick

    End Sub

    Private Sub SourceGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SourceGrid.CellEndEdit
        If SourceGrid.Visible = True Then
            ProcessConversionUI()
            RegisterProjectChange()
        End If
    End Sub

    ''' <summary>
    ''' Runs the startup sequence each time the form becomes visible: a blank data set, then the
    ''' remembered project if the file still exists, then a .zvt file named as the first
    ''' command-line argument. The last of these to load is the one shown.
    ''' </summary>
    Private Sub Main_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            ConversionNodes.Add(New ConversionNode)
            ConversionGrid.DataSource = Nothing
            ConversionGrid.DataSource = ConversionNodes
            FormatConversionGrid()
            NewDataSet()
            ' NewDataSet has just added the results row, so row 0 exists; its first cell is
            ' unselected so no highlight shows on it.
            ResultsGrid.Rows(0).Cells(0).Selected = False
            If OpenExisting = True AndAlso File.Exists(My.Settings.LastProject) Then OpenData(My.Settings.LastProject)
            ProcessConversionUI()
            If My.Application.CommandLineArgs.Count > 0 Then
                ' Any first argument containing ".zvt" is opened; other arguments are ignored but
                ' still trigger a recompute.
                If My.Application.CommandLineArgs(0).Contains(".zvt") Then OpenData(My.Application.CommandLineArgs(0))
                ProcessConversionUI()

            ElseIf My.Settings.WelcomeAuto Then

                Me.Show()

                ' BeginInvoke queues the Welcome dialog to open after this event returns, so the
                ' main form is shown before the modal dialog blocks.
                BeginInvoke(New MethodInvoker(AddressOf My.Forms.Welcome.ShowDialog))
            End If


        End If
    End Sub

    ''' <summary>
    ''' Finds the item that was pressed and writes the TrafficType member named by its Tag into the
    ''' cell that opened the menu. The Tag text must match a member name, or Enum.Parse throws.
    ''' </summary>
    Private Sub SourceSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SourceSelection.Click

            Dim ToolStripMenuLoop As ToolStripMenuItem


            For Each ToolStripMenuLoop In SourceSelection.Items
                ToolStripMenuLoop.Checked = False
                If ToolStripMenuLoop.Pressed Then
                    ' Assigning to CurrentCell.Value pushes the enum into the bound TrafficSource
                    ' before the grid is rebound.
                    SourceGrid.CurrentCell.Value = [Enum].Parse(GetType(TrafficType), ToolStripMenuLoop.Tag)
                    RefreshSourceView()
                    RegisterProjectChange()
                End If
            Next



    End Sub


    Private Sub SourceSelection_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SourceSelection.Opening

    End Sub



    ''' <summary>
    ''' One NodeSelection menu serves both the InputType and OutputType columns; the cell that was
    ''' clicked decides which property NodeSelection_Click writes.
    ''' </summary>
    Private Sub ConversionGrid_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ConversionGrid.CellClick
        Dim DataGridCurrentCellDimensions As Rectangle
        Dim DataGridCurrentCell As String
        DataGridCurrentCell = CStr(ConversionGrid.CurrentCell.FormattedValue)
        If (ConversionGrid.CurrentCell.OwningColumn.Name = "InputType" Or ConversionGrid.CurrentCell.OwningColumn.Name = "OutputType") And e.RowIndex <> -1 Then

            Dim ToolStripMenuLoop As ToolStripMenuItem
            For Each ToolStripMenuLoop In NodeSelection.Items
                ToolStripMenuLoop.Checked = False
                If DataGridCurrentCell = ToolStripMenuLoop.Tag Then
                    ToolStripMenuLoop.Checked = True
                End If
            Next

            DataGridCurrentCellDimensions = ConversionGrid.GetCellDisplayRectangle(ConversionGrid.CurrentCell.ColumnIndex, ConversionGrid.CurrentCell.RowIndex, False)
            NodeSelection.Show(ConversionGrid, DataGridCurrentCellDimensions.X, DataGridCurrentCellDimensions.Y)
        End If
        ' Delete, Up and Down are exclusive, and each one unbinds, changes ConversionNodes,
        ' rebinds, reformats, recomputes and marks the project changed.
        If ConversionGrid.CurrentCell.OwningColumn.Name = "Delete" And e.RowIndex <> -1 Then
            ConversionGrid.DataSource = Nothing
            ConversionNodes.RemoveAt(e.RowIndex)
            ' Keeps at least one step, since ProcessConversion needs a first node to receive the
            ' visitor total.
            If ConversionNodes.Count = 0 Then
                ConversionNodes.Add(New ConversionNode)

            End If
            CType(BindingContext(ConversionNodes), CurrencyManager).Refresh()
            ConversionGrid.DataSource = ConversionNodes
            FormatConversionGrid()
            ProcessConversionUI()
            RegisterProjectChange()
        ElseIf ConversionGrid.CurrentCell.OwningColumn.Name = "Up" And e.RowIndex <> -1 Then
            ConversionGrid.DataSource = Nothing
            ShiftConversionNode(e.RowIndex, -1)
            ConversionGrid.DataSource = ConversionNodes
            FormatConversionGrid()
            ProcessConversionUI()
            RegisterProjectChange()
        ElseIf ConversionGrid.CurrentCell.OwningColumn.Name = "Down" And e.RowIndex <> -1 Then
            ConversionGrid.DataSource = Nothing
            ShiftConversionNode(e.RowIndex, 1)
            ConversionGrid.DataSource = ConversionNodes
            FormatConversionGrid()
            ProcessConversionUI()
            RegisterProjectChange()

        End If
    End Sub
    ''' <summary>
    ''' Swaps the step at ItemIndex with its neighbour in the given direction, -1 for up or 1 for
    ''' down. Moves past either end are ignored. Example: with 3 steps, index 2 moving by 1 targets
    ''' 3, which is above Count - 1 (2), so nothing moves; index 0 moving by -1 targets -1 and also
    ''' exits.
    ''' </summary>
    Sub ShiftConversionNode(ByVal ItemIndex As Long, ByVal Direction As Integer)
        If (ItemIndex + Direction) > (ConversionNodes.Count - 1) Then Exit Sub
        If (ItemIndex + Direction) < 0 Then Exit Sub
        Dim NodeA As ConversionNode
        Dim NodeB As ConversionNode
        NodeB = ConversionNodes.Item(ItemIndex)
        NodeA = ConversionNodes.Item(ItemIndex + Direction)
        ' The two slots are swapped through NodeA and NodeB; the node objects themselves are not
        ' copied.
        ConversionNodes.Item(ItemIndex + Direction) = NodeB
        ConversionNodes.Item(ItemIndex) = NodeA
    End Sub

    ''' <summary>
    ''' Same as SourceSelection_Click, but it parses the Tag as a TrafficDescriptor member and
    ''' writes it to the current InputType or OutputType cell.
    ''' </summary>
    Private Sub NodeSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NodeSelection.Click

            Dim ToolStripMenuLoop As ToolStripMenuItem

            For Each ToolStripMenuLoop In NodeSelection.Items
                ToolStripMenuLoop.Checked = False
                If ToolStripMenuLoop.Pressed Then
                    ConversionGrid.CurrentCell.Value = [Enum].Parse(GetType(TrafficDescriptor), ToolStripMenuLoop.Tag)
                    RefreshConversionView()
                    RegisterProjectChange()
                End If
            Next


    End Sub

    Private Sub NodeSelection_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NodeSelection.Opening

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Welcome.ShowDialog()
    End Sub

    Private Sub QuickHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickHelpToolStripMenuItem.Click
        QuickHelp.Show()
    End Sub


    ''' <summary>
    ''' Handles a value the grid could not convert by stripping every character except digits, "."
    ''' and "-" and storing the rest as a Double. Example: "$12.50" becomes "12.50", then 12.5.
    ''' </summary>
    Private Sub ConversionGrid_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles ConversionGrid.DataError
        ConversionGrid.CurrentCell.Value = CDbl(System.Text.RegularExpressions.Regex.Replace(CStr(ConversionGrid.CurrentCell.Value), "[^0-9.-]", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase))
        ' RefreshEdit redraws the cell under edit with the cleaned value instead of the rejected
        ' text.
        ConversionGrid.RefreshEdit()
        ConversionGrid.Update()
    End Sub

    Private Sub SourceGrid_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles SourceGrid.DataError
        ' Same clean-up as ConversionGrid_DataError, applied to source values such as cost per
        ' visitor and volume.
        SourceGrid.CurrentCell.Value = CDbl(System.Text.RegularExpressions.Regex.Replace(CStr(SourceGrid.CurrentCell.Value), "[^0-9.-]", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase))
        SourceGrid.RefreshEdit()
        SourceGrid.Update()
    End Sub
End Class
