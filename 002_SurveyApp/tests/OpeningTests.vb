Imports System.Reflection
Imports SurveyApp.My

''' <summary>Openings: search, open, delete, new survey, typical openings, facility info, standard notes.</summary>
Public Class OpeningTests
    ''' <summary>
    ''' Protected instance methods of DataGridView, reached through reflection.
    ''' </summary>
    Private Const NP = BindingFlags.NonPublic Or BindingFlags.Instance

    Public Sub New()
        TestDb.Fresh()
    End Sub

    ''' <summary>An opening with frame (Single, a material), door and hardware rows whose notes name it.</summary>
    Private Shared Function AddOpening(fac As String, door As Integer, Optional alpha As String = "", Optional name As String = "", Optional created As Date = Nothing) As Integer
        ' Tag that names the opening in its notes, e.g. door 0 and name "Std" give "0Std", so the
        ' frame notes read "frame 0Std".
        Dim tag = door & alpha & name
        Call New dalFacilityDA().Insert(New dalFacility With {.Facility = fac, .FacilityName = "Mercy", .CompanyName = "Acme", .BuildingName = "North", .Door = door, .DoorAlpha = alpha,
            .DoorName = name, .CreatedDate = If(created = Nothing, Date.Now, created), .AssosiacId = Guid.NewGuid.ToString})
        ' The highest FacilityId is the facility row just inserted. The frame, door and hardware
        ' rows are tied to it.
        Dim id = CInt(Db("SELECT max(FacilityId) FROM tblFacility"))
        ' Frame type "Single" and the second frame material are referred to by their AssosiacId.
        Call New dalFrameDA().Insert(New dalFrame With {.FacilityId = id, .frmNotes = "frame " & tag, .frmType = New dalFrameTypeDA().GetByDescription("Single").AssosiacId, .frmMaterials = Material()("AssosiacId")})
        Call New dalDoorDA().Insert(New dalDoor With {.FacilityId = id, .drNotes = "door " & tag})
        Call New dalHardwareDA().Insert(New dalHardware With {.FacilityId = id, .hwNotes = "hw " & tag})
        Return id
    End Function

    Private Shared Sub AddInfo()
        Call New dalFacilityInfoDA().Insert(New dalFacilityInfo With {.FacilityCode = "70", .FacilityName = "Mercy", .CompanyName = "Acme"})
    End Sub

    Private Shared Function Material() As DataRow
        Return New dalFrameMaterialDA().GetAll().Rows(1)
    End Function

    Private Shared Function Db(sql As String) As String
        ' First column of the first row, as a string.
        Return CStr(New dalQuery().GetAll(sql).Rows(0)(0))
    End Function

    Private Shared Function Rows(id As Integer) As String
        ' Row counts of the five tables for this FacilityId, e.g. "1,1,1,1,0" for an opening with
        ' no excessive margin position.
        Return String.Join(",", {"Facility", "Frame", "Door", "Hardware", "ExcessiveMarginPosition"}.Select(Function(t) Db("SELECT count(*) FROM tbl" & t & " WHERE FacilityId=" & id)))
    End Function

    Private Shared Function Search(Optional fac As String = "") As Search_Records
        StartTests.LogIn("admin", "admin")
        Ui.Run(Sub() Ui.Click(MyProject.Forms.frmWelcome.btnSurveyForm))
        Dim s = MyProject.Forms.Search_Records
        s.txtFacilityName.Text = fac
        Ui.Click(s.btnSearch)
        Return s
    End Function

    Private Shared Function Listed(g As DataGridView, col As String) As String
        Return String.Join(" ", g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(col).Value)))
    End Function

    ''' <summary>Clicks (or double-clicks) a grid cell as the mouse does.</summary>
    Private Shared Sub CellClick(g As DataGridView, col As Integer, row As Integer, Optional twice As Boolean = False)
        ' Made current first, so the handlers see the clicked cell as the current one.
        g.CurrentCell = g.Rows(row).Cells(col)
        Dim m = New DataGridViewCellMouseEventArgs(col, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        GetType(DataGridView).GetMethod("OnCellMouseDown", NP).Invoke(g, {m})
        ' The press comes first, then a click or double-click on that cell.
        GetType(DataGridView).GetMethod(If(twice, "OnCellDoubleClick", "OnCellClick"), NP).Invoke(g, {New DataGridViewCellEventArgs(col, row)})
    End Sub

    ''' <summary>Runs action; each window it opens gets work(window) posted once (so what work opens is answered too;
    ''' work closes its window); message boxes get reply.</summary>
    Private Shared Sub Use(action As Action, work As Action(Of Form), Optional reply As DialogResult = DialogResult.OK)
        ' seen makes sure work is posted only once per window. failed carries an exception out of
        ' posted work to the caller.
        Dim seen As New HashSet(Of Form), failed As Exception = Nothing
        Ui.Run(action, Function(f)
            If Ui.MessageText(f) IsNot Nothing Then Return reply
            ' Posted with BeginInvoke, so work runs on the window's thread after this callback
            ' returns rather than inside it.
            If seen.Add(f) Then f.BeginInvoke(Sub()
                Try
                    work(f)
                Catch ex As Exception
                    ' Setting Cancel ends the window, so Ui.Run can return and the exception is
                    ' thrown below.
                    failed = ex : f.DialogResult = DialogResult.Cancel
                End Try
            End Sub)
            Return DialogResult.None
        End Function)
        If failed IsNot Nothing Then Throw failed
    End Sub

    ''' <summary>Search_Records' New Survey: fill works DoorExist, other the other windows (default: closes them).</summary>
    Private Shared Sub NewSurvey(fill As Action(Of DoorExist), Optional other As Action(Of Form) = Nothing, Optional reply As DialogResult = DialogResult.OK)
        Use(Sub() Ui.Click(MyProject.Forms.Search_Records.btnNewDoor), Sub(f)
            ' DoorExist is filled and then closed. Any other window goes to other, or is answered
            ' OK when no other is given.
            If TypeOf f Is DoorExist Then fill(f) : f.Close() Else If other IsNot Nothing Then other(f) Else f.DialogResult = DialogResult.OK
        End Sub, reply)
    End Sub

    <Fact>
    Public Sub SearchListsOnlyTheMatchingOpenings()
        ' Doors 5 and 6B belong to facility 70. Door 7 of 70 has a 2010 creation date, and 6B of
        ' facility 71 is another facility.
        AddOpening("70", 5) : AddOpening("70", 6, "B", created:=New Date(2012, 5, 1)) : AddOpening("71", 6, "B") : AddOpening("70", 7, created:=New Date(2010, 5, 1))
        Dim s = Search("70")
        ' Search "70" is expected to list only doors 5 and 6B.
        Assert.Equal("5 6B", Listed(s.dgvSearchedItems, "Door"))
        s.txtFacilityName.Text = "Mercy" : s.txtDoor.Text = "6" : s.txtDoorAplha.Text = "B"
        Ui.Click(s.btnSearch)
        ' Name Mercy with door 6 and letter B matches across facilities, giving 70 and 71.
        Assert.Equal("70 71", Listed(s.dgvSearchedItems, "Facility"))
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesTheOpeningWithItsRows()
        Dim id = AddOpening("70", 5)
        Call New dalExcessiveMarginPositionDA().Insert(New dalExcessiveMarginPosition With {.FacilityId = id})
        Dim s = Search("70")
        ' The click on column 8 asks first. Answering No must leave every row in place.
        Ui.Run(Sub() CellClick(s.dgvSearchedItems, 8, 0), Function(f) DialogResult.No)
        ' Five tables, including the excessive margin position added above.
        Assert.Equal("1,1,1,1,1", Rows(id))
        Ui.Run(Sub() CellClick(s.dgvSearchedItems, 8, 0), Function(f) DialogResult.Yes)
        Assert.Equal("0,0,0,0,0", Rows(id))
        Assert.Equal(0, s.dgvSearchedItems.Rows.Count)
    End Sub

    <Fact>
    Public Sub NewSurveyFillsFromTheFacilityCreatesTheOpeningAndRefusesADuplicate()
        AddOpening("70", 5)
        AddInfo()
        Search()
        Dim seen = ""
        NewSurvey(Sub(de)
            de.ActiveControl = de.btnFacility ' leaving the box for "+" looks nothing up
            Ui.Click(de.btnFacility)
            de.ActiveControl = de.txtFacility
            ' seen starts with the code the facility button filled in, expected "71".
            seen = de.txtFacility.Text
            de.txtFacility.Text = "70"
            de.ActiveControl = de.txtDoor
            seen &= " " & de.txtFacilityName.Text & "/" & de.txtCompanyName.Text & "/" & de.txtBuildingName.Text
            de.txtDoor.Text = "12"
            Ui.Click(de.btnGo)
        End Sub, Sub(w) seen &= " " & w.Name)
        Assert.Equal("71 Mercy/Acme/North", seen)
        Assert.Empty(Ui.Messages)
        Dim f = MyProject.Forms.Survey_Detail_Form, id = dalFacilityShared.FacilityId
        ' The new opening is shown with door 12. It gets frame, door and hardware rows, frmDW
        ' "Yes" and hwCloserCompliance "Comp".
        Assert.Equal({"True", "12", "1,1,1,1,0", "Yes", "Comp"}, {CStr(f.Visible), f.txtDoor.Text, Rows(id), New dalFrameDA().GetByFacility(id).frmDW, New dalHardwareDA().GetByFacility(id).hwCloserCompliance})
        NewSurvey(Sub(de)
            de.txtFacility.Text = "70" : de.txtDoor.Text = "12"
            Ui.Click(de.btnGo)
        End Sub)
        ' The same facility and door a second time is refused with this single message.
        Assert.Equal({"Data for this door has already been entered. Please choose a new door."}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub TypicalOpeningIsCopiedIntoTheNewOpeningAndCanBeDeleted()
        AddOpening("70", 0, name:="Std")
        Dim old = AddOpening("70", 0, name:="Old"), asked = ""
        Search()
        ' Typical Opening Menu for new opening 70/20: selects or deletes a row; label 60 when asked.
        Dim pick = Sub(row As Integer, delete As Boolean) NewSurvey(Sub(de)
            de.txtFacility.Text = "70" : de.txtDoor.Text = "20"
            Ui.Click(de.btnTypicalDoor)
        End Sub, Sub(w)
            Dim td = TryCast(w, TypicalDoor)
            asked &= " " & w.Name
            ' The label question is answered with the 60 button, which becomes frmLabel below.
            If TypeOf w Is FrameRow1SelectLabel Then Ui.Click(CType(w, FrameRow1SelectLabel).btn60) : Return
            If td Is Nothing Then w.DialogResult = DialogResult.OK : Return
            CellClick(td.dgvDoorList, 1, row)
            Ui.Click(If(delete, td.btnDelete, td.btnSave))
            ' After a delete the TypicalDoor window is closed with Cancel.
            If delete Then Ui.Click(td.btnCancel)
        End Sub, DialogResult.Yes)
        pick(1, False)
        Dim f = MyProject.Forms.Survey_Detail_Form, id = dalFacilityShared.FacilityId
        ' Row 1 is the "Std" opening. Its type and notes are copied into the new door 20.
        Assert.Equal({"20", "Single", "frame 0Std", "door 0Std", "hw 0Std", "60", "1,1,1,1,0"}, {f.txtDoor.Text, f.frmType.Text, f.frmNotes.Text, f.drNotes.Text, f.HrdNotes.Text, f.frmLabel.Text, Rows(id)})
        ' The typical frame already has a material, so no material choice is asked.
        Assert.DoesNotContain("FrameRow1SelectMaterial", asked)
        Ui.Run(Sub() Ui.Click(f.btnClose))
        pick(0, True)
        Assert.Equal("0,0,0,0,0", Rows(old))
        ' Old was deleted, leaving the typical 0Std and the new door 20, whose DoorName is empty.
        Assert.Equal("0Std 20", Db("SELECT group_concat(Door || DoorName, ' ') FROM tblFacility"))
    End Sub

    <Fact>
    Public Sub TypicalOpeningsAreFoundOpenedInTheEditorAndDeleted()
        Dim typ = AddOpening("70", 0, name:="Std", created:=New Date(2012, 1, 1)) : AddOpening("70", 5)
        Dim s = Search(), seen As New List(Of String)
        Use(Sub() Ui.Click(s.btnTypicalDoors), Sub(f)
            Dim st = TryCast(f, SearchTypicalDoors)
            If st Is Nothing Then f.DialogResult = DialogResult.OK : Return
            st.txtFacilityName.Text = "70"
            Ui.Click(st.btnSearch)
            ' Total Doors for facility 70 is expected to be "1", the typical opening.
            seen.Add(Listed(st.dgvSearchedItems, "Total Doors"))
            CellClick(st.dgvSearchedItems, 4, 0)
            seen.Add(Listed(st.dgvSearchedItems, "DoorName"))
            ' Column 6 opens CreateTypicalDoor with the shared FacilityId set to the typical
            ' opening.
            CellClick(st.dgvSearchedItems, 6, 0)
            seen.Add(MyProject.Forms.CreateTypicalDoor.Visible & " " & (dalFacilityShared.FacilityId = typ))
            ' Column 7 deletes after the Yes reply, emptying the grid and all of the opening's
            ' rows.
            CellClick(st.dgvSearchedItems, 7, 0)
            seen.Add(CStr(st.dgvSearchedItems.Rows.Count))
            Ui.Click(st.btnClose)
        End Sub, DialogResult.Yes)
        Assert.Equal({"1", "Std", "True True", "0"}, seen)
        Assert.Equal("0,0,0,0,0", Rows(typ))
    End Sub

    <Fact>
    Public Sub FacilityInfoIsFoundEditedAndComesBack()
        AddOpening("70", 5)
        AddInfo()
        StartTests.LogIn("admin", "admin")
        Ui.Click(MyProject.Forms.frmWelcome.cmdFacilityInfo)
        Dim sf = MyProject.Forms.SearchFacilityInfo, back = ""
        sf.txtFacilityName.Text = "70"
        Ui.Click(sf.btnSearch)
        ' Clicking column 3 opens frmFacilityInfo for the found row.
        Use(Sub() CellClick(sf.dgvSearchedItems, 3, 0), Sub(f)
            Dim fi = CType(f, frmFacilityInfo)
            fi.txtContact.Text = "Jane Roe" : fi.txtCity.Text = "Springfield"
            Ui.Click(fi.cmdSave)
        End Sub)
        ' A double-click on column 0 opens the same record, so the saved contact and city are read
        ' back.
        Use(Sub() CellClick(sf.dgvSearchedItems, 0, 0, True), Sub(f)
            Dim fi = CType(f, frmFacilityInfo)
            back = fi.txtContact.Text & "/" & fi.txtCity.Text
            Ui.Click(fi.cmdCancel)
        End Sub)
        Assert.Equal({"Data updated successfully!"}, Ui.Messages)
        Assert.Equal("Jane Roe/Springfield", back)
        Assert.Equal("Jane Roe", New dalFacilityInfoDA().GetByfacilityCode("70").ContactName)
    End Sub

    <Fact>
    Public Sub StandardNotesAreAddedEditedSelectedIntoTheDoorNotesAndDeleted()
        AddOpening("70", 5)
        ' Column 7 of the found opening opens Survey_Detail_Form.
        CellClick(Search("70").dgvSearchedItems, 7, 0)
        Dim f = MyProject.Forms.Survey_Detail_Form, shown = ""
        Use(Sub() Ui.Click(f.btnDoorNotes), Sub(w)
            ' AddNotes and EditNotes open from inside NoteList. Use posts work to each of them as
            ' they appear.
            If TypeOf w Is AddNotes Then CType(w, AddNotes).txtDescription.Text = "Closer leaks" : Ui.Click(CType(w, AddNotes).btnSave)
            If TypeOf w Is EditNotes Then CType(w, EditNotes).txtDescription.Text &= " oil" : Ui.Click(CType(w, EditNotes).btnSave)
            Dim nl = TryCast(w, NoteList)
            If nl Is Nothing Then Return
            Ui.Click(nl.btnAddNew)
            CellClick(nl.dgvNotesList, 1, 0)
            Ui.Click(nl.btnEdit)
            shown = Listed(nl.dgvNotesList, "Description")
            Ui.Click(nl.btnSelect)
        End Sub)
        ' The door notes "door 5" are longer than two characters, so the chosen note is appended
        ' after " - ".
        Assert.Equal({"Closer leaks oil", "door 5 - Closer leaks oil"}, {shown, f.drNotes.Text})
        Use(Sub() Ui.Click(f.btnDoorNotes), Sub(w)
            Dim nl = CType(w, NoteList)
            CellClick(nl.dgvNotesList, 1, 0)
            Ui.Click(nl.btnDelete)
            ' After deleting its only note, the list is expected to be empty.
            shown = CStr(nl.dgvNotesList.Rows.Count)
            Ui.Click(nl.btnCancel)
        End Sub, DialogResult.Yes)
        ' The note is gone from the grid and from tblNote.
        Assert.Equal({"0", "0"}, {shown, Db("SELECT count(*) FROM tblNote")})
    End Sub
End Class
