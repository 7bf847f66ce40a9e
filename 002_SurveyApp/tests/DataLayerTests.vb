''' <summary>The desktop database through the program's own data classes.</summary>
Public Class DataLayerTests
    ''' <summary>
    ''' Each test starts from a fresh database, so rows from other tests do not change ids or search
    ''' results.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
    End Sub

    Private Shared Function AddOpening(facility As String, door As Integer, alpha As String, created As Date) As Integer
        Dim fda As New dalFacilityDA
        fda.Insert(New dalFacility With {.Facility = facility, .FacilityName = facility & " Hospital", .Door = door, .DoorAlpha = alpha,
                                         .Building = "B1", .Floor = "1", .CreatedDate = created, .AssosiacId = Guid.NewGuid.ToString})
        ' FindDoor takes the door number and letter joined, e.g. 2 and "B" give "2B". The found
        ' row's FacilityId is the id of the opening just inserted.
        Return fda.FindDoor(facility, door & alpha).FacilityId
    End Function

    <Fact>
    Public Sub OpeningsSearchKeepsToTheDateRange()
        AddOpening("F200", 5, "", New Date(2024, 3, 10))
        AddOpening("F200", 6, "", New Date(2024, 5, 20))
        AddOpening("F200", 7, "", New Date(2023, 12, 31))
        ' Range 1 Jan to 31 Mar 2024. Door 5 (10 Mar) is inside it, door 6 (20 May) is after it,
        ' and door 7 (31 Dec 2023) is before it, so only "5" is expected.
        Dim dt = New dalFacilityDA().GetOpeningsbyDoorAndFacility("", "", "F200", "", New Date(2024, 1, 1), New Date(2024, 3, 31))
        Assert.Equal({"5"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("Door").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub DoorNumberLookupJoinsDoorAndLetter()
        AddOpening("F300", 2, "", Date.Today)
        AddOpening("F300", 2, "B", Date.Today)
        Assert.Equal("B", New dalFacilityDA().FindDoor("F300", "2B").DoorAlpha)
        ' No opening has letter C, so FindDoor returns Nothing.
        Assert.Null(New dalFacilityDA().FindDoor("F300", "2C"))
    End Sub

    <Fact>
    Public Sub MostRecentIdIsTheLastOpeningAdded()
        AddOpening("F400", 1, "", Date.Today)
        ' The second insert is the last one, so its id must equal GetMostRecentId.
        Assert.Equal(AddOpening("F400", 2, "", Date.Today), New dalFacilityDA().GetMostRecentId())
    End Sub
End Class
