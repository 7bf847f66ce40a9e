Imports SurveyApp.My
Imports System.Reflection

''' <summary>The typical opening editor (CreateTypicalDoor) as the program opens it, behind the licence check.</summary>
Public Class TypicalDoorTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so this constructor runs before
    ''' each one. TestDb.Fresh therefore gives every test reset forms and its own copy of the
    ''' database, and the assembly-wide setting in TestDb.vb keeps the tests from running in
    ''' parallel on that shared file.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
    End Sub

    Private Shared Sub Pick(c As ComboBox, text As String)
        ' FindStringExact gives -1 when no item matches, and setting SelectedIndex to -1 just
        ' clears the selection. A misspelt text therefore leaves the box empty and fails only at
        ' the later asserts.
        c.SelectedIndex = c.FindStringExact(text)
    End Sub

    Private Shared Sub Press(f As CreateTypicalDoor, text As String)
        ' The wizard's buttons sit one level below its direct children (the bar beside the step
        ' host), so the children's children are flattened and the first control with that exact
        ' text is clicked. A text that matches nothing makes First throw.
        Ui.Click(f.WizardControl1.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)).First(Function(b) b.Text = text))
    End Sub

    ''' <summary>Clicks a cell of the first row, as the user does.</summary>
    Private Shared Sub CellClick(g As DataGridView, column As Integer)
        ' Row 0 is selected before the click so that handlers reading the grid's selected rows see
        ' the row being clicked.
        g.Rows(0).Selected = True
        ' OnCellClick is protected, so it is called through reflection; this raises the grid's
        ' CellClick handlers with the given column and row 0, as a mouse click would.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(column, 0)})
    End Sub

    ''' <summary>Logs in, makes opening 100/1 and saves it as typical "T1" from the survey wizard, which opens the editor on it.</summary>
    Private Shared Function NewTypical() As CreateTypicalDoor
        StartTests.LogIn("admin", "admin")
        Dim de = MyProject.Forms.DoorExist
        de.txtFacility.Text = "100" : de.txtDoor.Text = "1" : de.txtCompanyName.Text = "Co"
        ' With no answer function, every modal window that Go opens (message boxes included) is
        ' closed with OK.
        Ui.Run(Sub() Ui.Click(de.btnGo))
        ' Only the save-as-typical dialog is worked: name T1, then its Save. Returning None leaves
        ' its closing to the dialog, and Ui.Run clears its mark, so it is answered again on a
        ' later tick if still open; any other modal gets OK.
        Ui.Run(Sub() Ui.Click(MyProject.Forms.Survey_Detail_Form.btnSaveAsTypical), Function(f)
                                                                                     Dim s = TryCast(f, SaveTypicalDoor)
                                                                                     If s Is Nothing Then Return DialogResult.OK
                                                                                     s.txtDoorName.Text = "T1"
                                                                                     Ui.Click(s.btnSave)
                                                                                     Return DialogResult.None
                                                                                 End Function)
        ' The editor is reached through the program's default form instance, which the save path
        ' is expected to have opened.
        Return MyProject.Forms.CreateTypicalDoor
    End Function

    ''' <summary>Typical Openings on the search screen: search "100", View Facility Details, then View Opening.</summary>
    Private Shared Function OpenFromSearch() As CreateTypicalDoor
        ' The search dialog is closed with Cancel after the two cell clicks. The editor they open
        ' is then read from the default instance.
        Ui.Run(Sub() Ui.Click(MyProject.Forms.Search_Records.btnTypicalDoors), Function(f)
                                                                                   Dim s = TryCast(f, SearchTypicalDoors)
                                                                                   If s Is Nothing Then Return DialogResult.OK
                                                                                   s.txtFacilityName.Text = "100"
                                                                                   Ui.Click(s.btnSearch)
                                                                                   ' The cells are clicked by column index, so
                                                                                   ' reordering the grid's columns changes which
                                                                                   ' actions run.
                                                                                   CellClick(s.dgvSearchedItems, 4)
                                                                                   CellClick(s.dgvSearchedItems, 6)
                                                                                   Return DialogResult.Cancel
                                                                               End Function)
        Return MyProject.Forms.CreateTypicalDoor
    End Function

    <Fact>
    Public Sub SearchOpensTheTypicalWithItsSavedValues()
        ' The editor is closed at once; the test then edits the saved rows directly through the
        ' data-access classes, so only the loading path of the editor is under test.
        NewTypical().Close()
        Dim id = dalFacilityShared.FacilityId
        Dim fr = New dalFrameDA().GetByFacility(id)
        ' DataTable.Select returns the matching rows; indexing (0) throws when no frame type has
        ' that description.
        fr.frmType = New dalFrameTypeDA().GetAll().Select("Description='Pair'")(0)("AssosiacId")
        fr.frmNotes = "Head gap"
        Call New dalFrameDA().Update(fr)
        Dim dr = New dalDoorDA().GetByFacility(id)
        dr.drW = "3`6"
        Call New dalDoorDA().Update(dr)
        Dim hw = New dalHardwareDA().GetByFacility(id)
        hw.hwCloserAdj = New dalItemDA().GetAllByItemType(2).Select("itemDescription='Closure'")(0)("AssosiacId")
        hw.hwCloserCompliance = "Non Comp" : hw.hwCloserCompl = "Replace" : hw.hwCloserQty = 2
        Call New dalHardwareDA().Update(hw)
        Dim f = OpenFromSearch()
        Assert.True(f.Visible)
        ' No cost field is written above, yet 520 is expected: twice the 260 a single Closure
        ' shows in the next test, matching hwCloserQty = 2.
        Assert.Equal({"Pair", "Head gap", "3`6", "Closure", "Replace", "520"}, {f.frmType.Text, f.frmNotes.Text, f.cmbDoorSize.Text, f.hrdCloser.Text, f.closerCompl.Text, f.txtCloserCost.Text})
    End Sub

    <Fact>
    Public Sub WizardChoicesArePricedSavedAndShownAgain()
        Dim f = NewTypical()
        Dim id = dalFacilityShared.FacilityId
        ' All picks and Next clicks run inside one Ui.Run, so any modal window they open is closed
        ' with OK instead of blocking the test.
        Ui.Run(Sub()
                   Pick(f.frmType, "Single") : Pick(f.frmDamage, "Yes") : Pick(f.frmDmgDescription, "15-30 min")
                   Press(f, "Next >")
                   Pick(f.drMater, "Wood") : Pick(f.drDamage, "Yes") : Pick(f.DoorDmgDescription, "30-45 min")
                   Press(f, "Next >")
                   Pick(f.hrdCloser, "Closure") : Pick(f.cmbCloserCompliance, "Non Comp") : Pick(f.closerCompl, "Replace")
                   Pick(f.HrdHinge, "Butt Hinge 4.5x4.5") : Pick(f.cmbHingeCompliance, "Non Comp") : Pick(f.hingeCompl, "Replace") : Pick(f.cmbHingeQty, "3")
               End Sub)
        ' These prices are checked before any save, so they come from the editor's own pricing of
        ' the picks (hinges: 54 for a quantity of 3).
        Assert.Equal({"20", "30", "260", "54"}, {f.frmDmgMaterialCost.Text, f.drDmgMaterialCost.Text, f.txtCloserCost.Text, f.txtHingeCost.Text})
        Ui.Run(Sub() Ui.Click(f.btnSaveAsTypical))
        ' VisibleFlag reads the label's own Visible flag, so the check holds whether or not the
        ' editor is on screen.
        Assert.True(Ui.VisibleFlag(f.lblStatus))
        Assert.Equal({"20", "30", "260", "54"}, {New dalFrameDA().GetByFacility(id).frmDamageMaterial, New dalDoorDA().GetByFacility(id).drDamageMaterial,
                     New dalHardwareDA().GetByFacility(id).hwCloserCost, New dalHardwareDA().GetByFacility(id).hwHingeCost})
        Ui.Run(Sub() Ui.Click(f.btnClose))
        ' Closing and reopening through the search screen proves the values survive the round trip
        ' through the database, not just the open form.
        Dim g = OpenFromSearch()
        Assert.Equal({"Single", "15-30 min", "Wood", "30-45 min", "Closure", "Replace", "260", "54"},
                     {g.frmType.Text, g.frmDmgDescription.Text, g.drMater.Text, g.DoorDmgDescription.Text, g.hrdCloser.Text, g.closerCompl.Text, g.txtCloserCost.Text, g.txtHingeCost.Text})
    End Sub

    <Fact>
    Public Sub SideFormsFillTheEditorAndTheSaveKeepsThem()
        Dim f = NewTypical()
        Dim id = dalFacilityShared.FacilityId
        ' A note is written straight to the table for facility 100 so that the note list has
        ' exactly one row to pick.
        Call New dalNoteDA().Insert(New dalNote With {.Facility = 100, .Type = 1, .Description = "Head gap", .AssosiacId = Guid.NewGuid.ToString})
        Ui.Run(Sub()
                   Ui.Click(f.btnFrameNotes)
                   Ui.Click(f.btnFrameMaterial)
                   Ui.Click(f.btnMissingScrews)
               End Sub, Function(x)
                            If TypeOf x Is TypicalNoteList Then
                                ' Clicking column 1 of the only row picks that note before Select.
                                CellClick(CType(x, TypicalNoteList).dgvNotesList, 1)
                                Ui.Click(CType(x, TypicalNoteList).btnSelect)
                            ElseIf TypeOf x Is Add_Material Then
                                CType(x, Add_Material).txtDescription.Text = "Steel"
                                Ui.Click(CType(x, Add_Material).btnSave)
                            ElseIf TypeOf x Is MissingScrews Then
                                Pick(CType(x, MissingScrews).cmbMissingScrewHinge, "Yes")
                                Ui.Click(CType(x, MissingScrews).btnClose)
                            Else
                                Return DialogResult.OK
                            End If
                            Return DialogResult.None
                        End Function)
        ' The material box shows the new text while its SelectedValue holds the key, which is what
        ' the frame row is expected to store.
        Assert.Equal({"Head gap", "Steel"}, {f.frmNotes.Text, f.frmMater.Text})
        ' No save button is pressed after the side forms, so these stored values were written by
        ' the side forms' own actions.
        Dim fr = New dalFrameDA().GetByFacility(id)
        Assert.Equal({"Head gap", CStr(f.frmMater.SelectedValue)}, {fr.frmNotes, fr.frmMaterials})
        Assert.True(New dalHardwareDA().GetByFacility(id).hwMissingScrewHinge)
    End Sub
End Class
