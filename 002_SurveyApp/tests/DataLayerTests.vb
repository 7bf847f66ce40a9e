''' <summary>The desktop database through the program's own data classes and the Jet stand-in.</summary>
Public Class DataLayerTests
    Public Sub New()
        TestDb.Fresh()
    End Sub

    Private Shared Function AddOpening(facility As String, door As Integer, alpha As String, created As Date) As Integer
        Dim fda As New dalFacilityDA
        fda.Insert(New dalFacility With {.Facility = facility, .FacilityName = facility & " Hospital", .Door = door, .DoorAlpha = alpha,
                                         .Building = "B1", .Floor = "1", .CreatedDate = created, .AssosiacId = Guid.NewGuid.ToString})
        Return fda.FindDoor(facility, door & alpha).FacilityId
    End Function

    <Fact>
    Public Sub FacilityWithFrameDoorAndHardwareReadsBack()
        Dim id = AddOpening("F100", 12, "A", Date.Today)
        Assert.True(id > 0)
        Assert.Equal(1, New dalFrameDA().Insert(New dalFrame With {.FacilityId = id, .frmType = "Single", .frmNotes = "dented"}))
        Assert.Equal(1, New dalDoorDA().Insert(New dalDoor With {.FacilityId = id, .drMaterial = "Wood", .drNotes = "warped"}))
        Assert.Equal(1, New dalHardwareDA().Insert(New dalHardware With {.FacilityId = id, .hwHinge = True, .hwNotes = "loose"}))
        Assert.Equal("Single", New dalFrameDA().GetByFacility(id).frmType)
        Assert.Equal("warped", New dalDoorDA().GetByFacility(id).drNotes)
        Dim hw = New dalHardwareDA().GetByFacility(id)
        Assert.True(hw.hwHinge)
        Assert.Equal("loose", hw.hwNotes)
        Assert.Equal(Date.Today, New dalFacilityDA().GetById(id).CreatedDate)
    End Sub

    <Fact>
    Public Sub OpeningsSearchKeepsToTheDateRange()
        AddOpening("F200", 5, "", New Date(2024, 3, 10))
        AddOpening("F200", 6, "", New Date(2024, 5, 20))
        AddOpening("F200", 7, "", New Date(2023, 12, 31))
        Dim dt = New dalFacilityDA().GetOpeningsbyDoorAndFacility("", "", "F200", "", New Date(2024, 1, 1), New Date(2024, 3, 31))
        Assert.Equal({"5"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("Door").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub DoorNumberLookupJoinsDoorAndLetter()
        AddOpening("F300", 2, "", Date.Today)
        AddOpening("F300", 2, "B", Date.Today)
        Assert.Equal("B", New dalFacilityDA().FindDoor("F300", "2B").DoorAlpha)
        Assert.Null(New dalFacilityDA().FindDoor("F300", "2C"))
    End Sub

    <Fact>
    Public Sub DescriptionLookupIgnoresLetterCase()
        Dim da As New dalDoorLabelDA
        Dim first = CType(da.GetAll().Rows(0)("Description"), String)
        Assert.Equal(first, da.GetByDescription(first.ToUpper).Description)
    End Sub

    <Fact>
    Public Sub DeleteStarFromRemovesTheRows()
        AddOpening("F400", 1, "", Date.Today)
        Assert.Equal(1, New dalQuery().Delete("DELETE * FROM tblFacility WHERE Facility='F400'"))
        Assert.Equal(0, New dalFacilityDA().GetAll().Rows.Count)
    End Sub

    <Fact>
    Public Sub LoginStatementTakesItsParameters()
        Dim asm = GetType(dalConnection).Assembly
        Dim con As Object = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbConnection"), "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dalConnection.ConnectionString)
        con.Open()
        For Each pwd In {"admin", "wrong"}
            Dim cmd As Object = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbCommand"), "Select * From tblUser Where LoginName=? and UserPwd=?", con)
            cmd.Parameters.AddWithValue("@LoginName", "admin")
            cmd.Parameters.AddWithValue("@UserPwd", pwd)
            Dim dr As Object = cmd.ExecuteReader
            Assert.Equal(pwd = "admin", CBool(dr.Read))
            dr.Close()
        Next
        con.Close()
    End Sub
End Class
