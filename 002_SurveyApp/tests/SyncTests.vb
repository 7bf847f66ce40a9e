Imports CysaTro.BLL
Imports CysaTro.Controller
Imports SurveyApp.My

''' <summary>The menu's Sync button: openings and lookup lists between the handheld database (named in c:\xml\path.xml, as start.sh writes it) and the desktop's.</summary>
Public Class SyncTests
    ''' <summary>
    ''' This is the full path of the handheld .sdf that path.xml names for every sync in the class.
    ''' </summary>
    Private ReadOnly handheld As String

    Public Sub New()
        TestDb.Fresh()
        handheld = Path.GetFullPath("handheld.sdf")
        ' The handheld file is deleted, path.xml is pointed at it, and HandheldData.sql is run, in
        ' that order. Each test thus starts with a rebuilt handheld database, an empty desktop one
        ' and an admin login.
        File.Delete(handheld)
        PointAt(handheld)
        CysaTro.Database.DatabaseConnection.ExecuteNonQuery(File.ReadAllText("HandheldData.sql"))
        StartTests.LogIn("admin", "admin")
    End Sub

    Private Shared Sub PointAt(db As String)
        ' path.xml is rewritten completely, with a single Handheld entry of kind sdf.
        File.WriteAllText("c:\xml\path.xml", "<Paths><Path><Name>Handheld</Name><Kind>sdf</Kind><Location>" & db & "</Location></Path></Paths>")
    End Sub

    ''' <summary>An opening surveyed on the handheld, with frame, door, hardware, pair hardware and protection.</summary>
    Private Shared Function Surveyed(facility As String, door As String) As Integer
        tblFacilityController.Insert(New tblFacility With {.Line = 1, .LPID = "L1", .Facility = facility, .FacilityName = "Sync Hospital", .CompanyName = "Acme", .Building = "B1", .Floor = "2", .Door = door, .CreatedDate = Date.Today, .AssosiacId = Guid.NewGuid})
        ' The id is read back by facility, building, door and floor, in that argument order.
        Dim id = CInt(tblFacilityController.GetForFacility(facility, "B1", door, "2").FacilityId)
        tblFrameController.Insert(New tblFrame With {.FacilityId = id, .frmNotes = "bent"})
        tblDoorController.Insert(New tblDoor With {.FacilityId = id, .drW = "36"})
        tblHardwareController.Insert(New tblHardware With {.FacilityId = id, .hwHinge = True, .hwNotes = "loose"})
        tblPairHardwareController.Insert(New tblPairHardware With {.FacilityId = id, .phHWPairItem = "Bolt", .AssosiacId = Guid.NewGuid})
        tblProtectionController.Insert(New tblProtection With {.FacilityId = id, .proItem = "Plate", .AssosiacId = Guid.NewGuid})
        Return id
    End Function

    ''' <summary>Opens the sync dialog from the menu, runs it one way (for one facility code if given) and gives the status it shows.</summary>
    Private Shared Function Sync(toHandheld As Boolean, Optional facility As String = Nothing) As String
        ' status and started live in the closure. status carries the label text out of Ui.Run, and
        ' started makes the handler act on the first Syncprocess call only.
        Dim status = ""
        Dim started = False
        Ui.Run(Sub() Ui.Click(MyProject.Forms.frmWelcome.btnTest),
               Function(f)
                   ' Windows other than the sync dialog, such as message boxes, are closed with
                   ' OK.
                   If Not TypeOf f Is Syncprocess Then Return DialogResult.OK
                   If started Then Return DialogResult.None
                   started = True
                   Dim s = DirectCast(f, Syncprocess)
                   ' Radio buttons that are left alone give the other direction, handheld to
                   ' desktop, over all facilities.
                   If toHandheld Then s.rdoToHandheld.Checked = True
                   If facility IsNot Nothing Then s.rdoFacility.Checked = True : s.txtFacility.Text = facility
                   ' Clicked outside the timer's tick, so a message box the sync shows is answered too.
                   s.BeginInvoke(Sub()
                                     Ui.Click(s.btnSync)
                                     status = s.lblStatus.Text
                                     ' Setting DialogResult closes the modal dialog once its
                                     ' status has been read.
                                     s.DialogResult = DialogResult.Cancel
                                 End Sub)
                   Return DialogResult.None
               End Function)
        Return status
    End Function

    <Fact>
    Public Sub HandheldSurveysComeIntoTheDesktopOnceAndOpen()
        Dim id = Surveyed("101", "12")
        ' A fixed Guid lets the test look the label up on the desktop by the same AssosiacId.
        Dim label = New Guid("69c474dc-9d53-4d31-b6e2-109af439698d")
        tblDoorLabelController.Insert("20 minutes", label)
        Assert.Equal("Synchronization completed.", Sync(False))
        Dim hw = tblHardwareController.GetByFacilityId(id)
        hw.hwNotes = "hinge loose"
        tblHardwareController.Update(hw)
        ' A second sync after the handheld edit still leaves one desktop opening, and its notes
        ' are updated rather than copied again.
        Assert.Equal("Synchronization completed.", Sync(False))

        Dim rows = New dalFacilityDA().GetAll().Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal({"Sync Hospital", "Acme"}, {rows(0)("FacilityName"), rows(0)("CompanyName")})
        Dim deskId = CInt(rows(0)("FacilityId"))
        Assert.Equal("bent", New dalFrameDA().GetByFacility(deskId).frmNotes)
        Assert.Equal(1, New dalPairHardwareDA().GetAllForFacilityId(deskId).Rows.Count)
        Assert.Equal(1, New dalProtectionDA().GetAllForFacilityId(deskId).Rows.Count)
        Assert.Equal("20 minutes", New dalDoorLabelDA().GetByAssosiacId(label.ToString).Description)

        ' The synced opening is loaded and bound inside Ui.Run. No message may appear, and the
        ' fields show the handheld values.
        SearchLoad.LoadData(deskId)
        Dim form = MyProject.Forms.Survey_Detail_Form
        Ui.Run(Sub() form.Bind_Data())
        Assert.Empty(Ui.Messages)
        Assert.Equal("101", form.txtFacility.Text)
        Assert.Equal("12", form.txtDoor.Text)
        Assert.Equal("hinge loose", form.HrdNotes.Text)
    End Sub

    <Fact>
    Public Sub OneFacilityCodeCopiesOnlyItsOpenings()
        Surveyed("101", "12")
        Surveyed("102", "7")
        ' An opening with no frame, door or hardware surveyed yet gets blank ones.
        tblFacilityController.Insert(New tblFacility With {.Line = 2, .LPID = "L2", .Facility = "102", .FacilityName = "Sync Hospital", .CompanyName = "Acme", .Building = "B1", .Floor = "2", .Door = "8", .CreatedDate = Date.Today, .AssosiacId = Guid.NewGuid})
        ' Only facility 102 is synced. Door 8 gets blank frame, door and hardware rows, giving two
        ' of each.
        Sync(False, "102")
        Dim rows = New dalFacilityDA().GetAll().Rows
        Assert.Equal({"102", "102"}, rows.Cast(Of DataRow).Select(Function(r) CStr(r("Facility"))).ToArray)
        Assert.Equal({2, 2, 2}, {New dalFrameDA().GetAll().Rows.Count, New dalDoorDA().GetAll().Rows.Count, New dalHardwareDA().GetAll().Rows.Count})
    End Sub

    <Fact>
    Public Sub DesktopOpeningsGoToTheHandheldOnce()
        Dim fda As New dalFacilityDA
        fda.Insert(New dalFacility With {.Facility = "109", .FacilityName = "Sync Hospital", .CompanyName = "Acme", .Door = 3, .Building = "B1", .Floor = "1", .CreatedDate = Date.Today, .AssosiacId = Guid.NewGuid.ToString})
        Dim id = fda.FindDoor("109", "3").FacilityId
        Call New dalFrameDA().Insert(New dalFrame With {.FacilityId = id, .frmNotes = "bent"})
        Call New dalDoorDA().Insert(New dalDoor With {.FacilityId = id, .drNotes = "warped"})
        Call New dalHardwareDA().Insert(New dalHardware With {.FacilityId = id, .hwNotes = "loose", .hwSelfClosing = "Yes"})
        Call New dalPairHardwareDA().Insert(New dalPairHardware With {.FacilityId = id, .phHWPairItem = "Bolt", .AssosiacId = Guid.NewGuid.ToString})
        Call New dalProtectionDA().Insert(New dalProtection With {.FacilityId = id, .proItem = "Plate", .AssosiacId = Guid.NewGuid.ToString})
        ' Syncing twice with an edit in between leaves one handheld opening carrying the later
        ' door notes.
        Assert.Equal("Synchronization completed.", Sync(True))
        Dim door = New dalDoorDA().GetByFacility(id)
        door.drNotes = "replaced"
        Call New dalDoorDA().Update(door)
        Assert.Equal("Synchronization completed.", Sync(True))

        Dim all = tblFacilityController.GetAll()
        Assert.Equal(1, all.Count)
        Assert.Equal({"Sync Hospital", "Acme"}, {all(0).FacilityName, all(0).CompanyName})
        ' The handheld id is used as a Long here and as a string for pair hardware, matching what
        ' those controllers take.
        Dim hid = CLng(all(0).FacilityId)
        Assert.Equal("bent", tblFrameController.GetByFacilityId(hid).frmNotes)
        Assert.Equal("replaced", tblDoorController.GetDoorObjectByFacilityId(hid).drNotes)
        ' The desktop's "Yes" for self-closing arrives on the handheld as True.
        Assert.True(tblHardwareController.GetByFacilityId(hid).hwSelfClosing)
        Assert.Equal("Bolt", tblPairHardwareController.GetByFacilityId(hid.ToString).Single().phHWPairItem)
        Assert.Equal("Plate", tblProtectionController.GetByFacilityId(hid).Single().proItem)
    End Sub

    <Fact>
    Public Sub NoHandheldDatabaseAtThePathCopiesNothing()
        Surveyed("101", "12")
        ' The desktop's door labels are counted before the sync, so the test can show the failed
        ' sync added none.
        Dim labels = New dalQuery().GetAll("SELECT * FROM tblDoorLabel").Rows.Count
        PointAt(Path.GetFullPath("missing/handheld.sdf"))
        ' With path.xml naming a file that does not exist, the sync reports failure and copies
        ' neither openings nor labels.
        Assert.Equal("Synchronization failed.", Sync(False))
        Assert.Equal(0, New dalFacilityDA().GetAll().Rows.Count)
        Assert.Equal(labels, New dalQuery().GetAll("SELECT * FROM tblDoorLabel").Rows.Count)
    End Sub
End Class
