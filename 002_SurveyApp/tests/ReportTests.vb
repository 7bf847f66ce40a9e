Imports SurveyApp.My

''' <summary>The report hub (main menu, Reports): it lists openings the test enters, ticks them and runs the reports.</summary>
Public Class ReportTests
    ''' <summary>
    ''' Each test starts from a fresh test database, so openings added by one test never show up in
    ''' another.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
    End Sub

    ''' <summary>Enters an opening with its frame, door and hardware rows, as DoorExist does; an excessive undercut fails it.</summary>
    Private Shared Sub AddOpening(facility As String, door As Integer, Optional phase As Integer = 1, Optional underCut As String = "No")
        Dim fda As New dalFacilityDA
        fda.Insert(New dalFacility With {.Facility = facility, .FacilityName = facility & " Hospital", .CompanyName = "Acme", .Door = door, .DoorAlpha = "",
                                         .Building = "B1", .Floor = "1", .PhaseId = phase, .Line = door, .DoorName = "", .CreatedDate = Date.Today, .AssosiacId = Guid.NewGuid.ToString})
        ' The new opening's FacilityId is read back through FindDoor by facility code and door
        ' number, and the frame, door and hardware rows are then keyed to that id.
        Dim id = fda.FindDoor(facility, CStr(door)).FacilityId
        Call New dalFrameDA().Insert(New dalFrame With {.FacilityId = id, .frmDW = "Yes"})
        ' drExUnderCutDescr holds the AssosiacId of the "Door Bottom" cost row only when underCut
        ' is "Yes", and Nothing otherwise. The report tests below expect such an opening to cost
        ' 125, where an opening without it costs 0.
        Call New dalDoorDA().Insert(New dalDoor With {.FacilityId = id, .drExUnderCut = underCut,
                                    .drExUnderCutDescr = If(underCut = "Yes", New dalDoorBottomCostDA().GetByDescription("Door Bottom").AssosiacId, Nothing)})
        Call New dalHardwareDA().Insert(New dalHardware With {.FacilityId = id, .hwCloserCompliance = "Comp"})
    End Sub

    ''' <summary>Logs in, opens the hub from the main menu (or from Opening Entry/Find, which hides the menu) and lists by the search fields.</summary>
    Private Shared Function ListHub(facility As String, Optional phase As String = "", Optional viaOpenings As Boolean = False) As PreviewForm
        ' The hub is reached from frmWelcome, so the helper logs in first; the StartTests tests
        ' show that a successful admin login leaves the menu visible.
        StartTests.LogIn("admin", "admin")
        Dim menu = MyProject.Forms.frmWelcome
        ' With viaOpenings the path is menu, then Search_Records, then its Reports button. The
        ' first test shows that this path leaves frmWelcome hidden while the hub is open.
        Ui.Click(If(viaOpenings, menu.btnSurveyForm, menu.btnReportMainMenu))
        If viaOpenings Then Ui.Click(MyProject.Forms.Search_Records.btnReports)
        Dim hub = MyProject.Forms.PreviewForm
        ' An empty string is passed for a field that the calling test does not filter on.
        hub.txtFacility.Text = facility
        hub.txtPhase.Text = phase
        Ui.Click(hub.btnList)
        Return hub
    End Function

    ''' <summary>
    ''' Fields within a row are joined by ":" and rows by a single space. A table with rows (1, 0)
    ''' and (2, 125) therefore becomes "1:0 2:125", so an assertion can compare a whole table as one
    ''' string.
    ''' </summary>
    Private Shared Function Text(t As DataTable) As String
        Return String.Join(" ", t.Rows.Cast(Of DataRow).Select(Function(r) String.Join(":", r.ItemArray.Select(Function(v) CStr(v)))))
    End Function

    Private Shared Function Db(sql As String) As String
        ' Raw SQL goes straight to dalQuery.GetAll, so assertions read the tables the reports
        ' wrote, not what a form shows.
        Return Text(New dalQuery().GetAll(sql))
    End Function

    ''' <summary>The tables a report form's viewer shows.</summary>
    Private Shared Function Shown(c As Control) As List(Of DataTable)
        ' The control tree is walked recursively, and each branch stops at its first DataGridView,
        ' whose DataSource is taken as the table shown. A viewer that renders through several
        ' grids yields one table per grid, in control order.
        Dim grid = TryCast(c, DataGridView)
        If grid IsNot Nothing Then Return New List(Of DataTable) From {CType(grid.DataSource, DataTable)}
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) Shown(x)).ToList()
    End Function

    <Fact>
    Public Sub HubListsBySearchFieldsTicksAllAndClosesBackToTheMenu()
        ' There are three F1 openings, two in phase 1 and door 3 in phase 2, plus one F2 opening.
        ' Filtering on F1 and phase 1 must therefore leave only doors 1 and 2.
        AddOpening("F1", 1) : AddOpening("F1", 2) : AddOpening("F1", 3, 2) : AddOpening("F2", 1)
        Dim hub = ListHub("F1", "1", True)
        Assert.Equal({"1", "2"}, hub.dgvDetails.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Door").Value)).ToArray)
        Assert.True(Ui.VisibleFlag(hub.btnSelectAll) AndAlso hub.btnClearAll.Enabled)
        Ui.Click(hub.btnSelectAll)
        ' lblSelectedRows counts the ticked rows: Select All gives 2 here, and Clear All brings it
        ' back to 0.
        Assert.Equal("Selected Rows : 2", hub.lblSelectedRows.Text)
        Ui.Click(hub.btnClearAll)
        Assert.Equal("Selected Rows : 0", hub.lblSelectedRows.Text)
        ' The menu stays hidden while the hub is open from Opening Entry/Find. Closing the hub
        ' disposes it and shows the menu again.
        Assert.False(MyProject.Forms.frmWelcome.Visible)
        Ui.Click(hub.btnClose)
        Assert.True(hub.IsDisposed)
        Assert.True(MyProject.Forms.frmWelcome.Visible)
    End Sub

    <Fact>
    Public Sub NonCompliantReportScoresTheTickedOpeningsWithCosts()
        ' Only door 2 has the excessive undercut, so it is the one opening that carries a cost.
        AddOpening("F1", 1) : AddOpening("F1", 2, 1, "Yes") : AddOpening("F1", 3)
        Dim hub = ListHub("F1")
        ' Nothing is ticked yet, so the report stops with a prompt. Ui.Run records the prompt's
        ' text in Ui.Messages.
        Ui.Run(Sub() Ui.Click(hub.btnFacReport))
        Assert.Equal({"Please select an opening before proceeding!"}, Ui.Messages)
        ' Rows 0 and 1 are doors 1 and 2. Door 3 stays unticked, so it must not appear in any of
        ' the report tables.
        hub.dgvDetails.Rows(0).Cells("Checkbox").Value = True
        hub.dgvDetails.Rows(1).Cells("Checkbox").Value = True
        Ui.Run(Sub() Ui.Click(hub.btnFacReport))
        Assert.Single(Ui.Messages)
        ' Only the ticked doors reach tblFacilityReport. Door 2, at 125, is filed as
        ' non-compliant, and door 1, at 0, as compliant.
        Assert.Equal("1:0 2:125", Db("SELECT Door, Cost FROM tblFacilityReport ORDER BY Door"))
        Assert.Equal("2", Db("SELECT Door FROM tblNonCompliantFacilityRecords"))
        Assert.Equal("1", Db("SELECT Door FROM tblCompliantFacilityRecords"))
        Assert.Equal(2, Shown(MyProject.Forms.Facility_Report.CrystalReportViewer1).Single.Rows.Count)
    End Sub

    <Fact>
    Public Sub AnOpeningWithoutExcessiveMarginGetsNoPositionsFromTheOneBefore()
        AddOpening("F1", 1) : AddOpening("F1", 2)
        Dim id = New dalFacilityDA().FindDoor("F1", "1").FacilityId
        ' Every door is first set to no excessive margin, and then only door 1 is set to Yes with
        ' a Position2 row. Door 2 therefore has no positions of its own.
        dalConnectionHandler.ExecuteNonQuery("UPDATE tblDoor SET drExMargin = 'No'")
        dalConnectionHandler.ExecuteNonQuery("UPDATE tblDoor SET drExMargin = 'Yes' WHERE FacilityId = " & id)
        Call New dalExcessiveMarginPositionDA().Insert(New dalExcessiveMarginPosition With {.FacilityId = id, .Position2 = True, .AssosiacId = Guid.NewGuid.ToString})
        Dim hub = ListHub("F1")
        Ui.Click(hub.btnSelectAll)
        Dim seen As New List(Of String)
        ' Both facility reports run in turn on the same ticked selection. Each one rewrites
        ' tblFacilityReport, so its rows are captured right after that report runs.
        For Each report In {hub.btnFacReport, hub.btnFacilityReport_All}
            Ui.Run(Sub() Ui.Click(report))
            seen.Add(Db("SELECT Door, drExcessiveMarginPosition, Position2 FROM tblFacilityReport ORDER BY Door"))
        Next
        ' The columns are Door, drExcessiveMarginPosition and Position2. Door 1 keeps its marker
        ' and True, while door 2 has an empty marker and False under both reports, so door 2
        ' inherits nothing from door 1.
        Assert.Equal({"1:*  2:True 2::False", "1:*  2:True 2::False"}, seen)
    End Sub

    <Fact>
    Public Sub AllFacilityReportScoresEveryTickedOpening()
        AddOpening("F1", 1) : AddOpening("F1", 2, 1, "Yes")
        Dim hub = ListHub("F1")
        Ui.Click(hub.btnSelectAll)
        Ui.Run(Sub() Ui.Click(hub.btnFacilityReport_All))
        ' Unlike the run without a selection in the earlier test, this report shows no message box
        ' at all.
        Assert.Empty(Ui.Messages)
        Assert.Equal("1:0 2:125", Db("SELECT Door, Cost FROM tblFacilityReport ORDER BY Door"))
        Assert.Equal("2", Db("SELECT Door FROM tblNonCompliantFacilityRecords"))
        Assert.Equal(2, Shown(MyProject.Forms.Facility_Report_All.CrystalReportViewer1).Single.Rows.Count)
    End Sub

    <Fact>
    Public Sub BudgetSummaryFillsTheBudgetLinesAndTotals()
        AddOpening("F1", 1) : AddOpening("F1", 2, 1, "Yes")
        Dim hub = ListHub("F1")
        Ui.Click(hub.btnSelectAll)
        Ui.Run(Sub() Ui.Click(hub.btnFacCostReport))
        Assert.Empty(Ui.Messages)
        Dim tables = Shown(MyProject.Forms.Facility_Cost_Report.CrystalReportViewer1)
        ' The budget summary hands its viewer three tables in this order: the header, the budget
        ' lines and the grand total.
        Assert.Equal({"rptFinalDataHeader", "rptFinalData", "GrandTotal"}, tables.Select(Function(t) t.TableName))
        ' The one budget line is door 2's undercut, with the values 1, 85 and 40. The grand total
        ' row 125:85:40 has 85 + 40 = 125 as its first field, which matches door 2's cost in the
        ' facility report.
        Assert.Equal("Door Bottom(Excessive Under Cut):1:85:40", Text(tables(1)))
        Assert.Equal("125:85:40", Text(tables(2)))
    End Sub

    <Fact>
    Public Sub NonBudgetedReportShowsTheUnpricedItems()
        ' A door material and a hinge item are priced at zero material and labour cost. These are
        ' the entries the non-budgeted report is expected to list, by kind, category and
        ' description.
        Call New dalDoorMaterialDA().Insert(New dalDoorMaterial With {.Description = "Lead Lined", .MaterialCost = 0, .LaborCost = 0, .AssosiacId = Guid.NewGuid.ToString})
        Call New dalItemDA().Insert(New dalItem With {.itemType = 1, .itemDescription = "Spring Hinge", .itemMaterialCost = "0", .itemLaborCost = "0", .AssosiacId = Guid.NewGuid.ToString})
        ' This report is run with no facility listed and nothing ticked, and still shows no
        ' prompt.
        Dim hub = ListHub("")
        Ui.Run(Sub() Ui.Click(hub.btnNonBudgetedReport))
        Assert.Empty(Ui.Messages)
        Assert.Equal("Door:Material:Lead Lined Hardware:Hinge:Spring Hinge", Text(Shown(MyProject.Forms.NonBudgetedItemsReport.CrystalReportViewer1).Single))
    End Sub
End Class
