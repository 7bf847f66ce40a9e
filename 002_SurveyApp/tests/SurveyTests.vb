Imports SurveyApp.My

''' <summary>The survey wizard (Survey_Detail_Form) as the program opens it, behind the licence check.</summary>
Public Class SurveyTests
    Public Sub New()
        ' Each test starts from a fresh test database.
        TestDb.Fresh()
    End Sub

    ''' <summary>Logs in and makes opening 100/door through DoorExist's Go, which opens the wizard on it; pop-ups are turned off.</summary>
    Private Shared Function NewOpening(door As String, Optional popUps As Boolean = False, Optional alpha As String = "") As Survey_Detail_Form
        ' The survey is opened from DoorExist on facility 100, inside Ui.Run so any message box is
        ' answered. The pop-up toggle is clicked when pop-ups are not wanted; GuidedQuestions
        ' starts with them on and turns them off with a second click.
        StartTests.LogIn("admin", "admin")
        Dim de = MyProject.Forms.DoorExist
        de.txtFacility.Text = "100"
        de.txtDoor.Text = door
        de.txtDoorAplha.Text = alpha
        Ui.Run(Sub() Ui.Click(de.btnGo))
        Dim f = MyProject.Forms.Survey_Detail_Form
        If Not popUps Then Ui.Click(f.btnPopUpForms)
        Return f
    End Function

    Private Shared Sub Pick(c As ComboBox, text As String)
        ' FindStringExact returns -1 when no item matches, which clears the selection. A mistyped
        ' text therefore picks nothing instead of throwing.
        c.SelectedIndex = c.FindStringExact(text)
    End Sub

    ''' <summary>Presses the wizard's button with that text (Next &gt;, &lt; Back, New Door).</summary>
    Private Shared Sub Press(f As Survey_Detail_Form, text As String)
        ' The search goes two levels down: WizardControl1's children and their children. First
        ' throws if no button with that exact text exists.
        Ui.Click(f.WizardControl1.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)).First(Function(b) b.Text = text))
    End Sub

    ''' <summary>Works the first window of type T once, outside the answering timer so its own message boxes are answered; others get OK.</summary>
    Private Shared Function Once(Of T As Form)(act As Action(Of T)) As Func(Of Form, DialogResult)
        ' done is kept in the closure, so act runs on the first matching window only, even though
        ' the handler is called again while that window stays open. Returning None leaves that
        ' window open, and every other window is closed with OK.
        Dim done = False
        Return Function(x)
                   If Not TypeOf x Is T Then Return DialogResult.OK
                   If Not done Then done = True : x.BeginInvoke(Sub() act(CType(x, T)))
                   Return DialogResult.None
               End Function
    End Function

    Private Shared Function NextDoor(f As Survey_Detail_Form) As Integer
        ' New Door opens EnterDoor, whose New Door button is clicked once.
        ' dalFacilityShared.FacilityId then holds the id of the opening just made.
        Ui.Run(Sub() Press(f, "New Door"), Once(Of EnterDoor)(Sub(d) Ui.Click(d.btnNewDoor)))
        Return dalFacilityShared.FacilityId
    End Function

    <Fact>
    Public Sub EnteringASurveyPricesTheChoicesAndSavesOnEachStep()
        Dim f = NewOpening("12")
        ' The first opening's id is kept, because later steps move the wizard to another opening.
        Dim id = dalFacilityShared.FacilityId
        Pick(f.frmType, "Single") : Pick(f.frmMater, "Wood") : Pick(f.frmDamage, "Yes") : Pick(f.frmDmgDescription, "15-30 min")
        ' A Wood frame with 15-30 min of damage is priced at 20 material and 30 labour.
        Assert.Equal({"20", "30"}, {f.frmDmgMaterialCost.Text, f.frmDmgLaborCost.Text})
        Press(f, "Next >")
        ' Moving to the next step saves the frame. frmDamageDescr stores the damage-cost row's
        ' AssosiacId, which is resolved back to its description here.
        Assert.Equal("15-30 min", New dalDamageCostDA().GetByAssosiacId(New dalFrameDA().GetByFacility(id).frmDamageDescr).Description)
        Pick(f.drMater, "Wood") : Pick(f.drDamage, "Yes") : Pick(f.DoorDmgDescription, "0-15 min")
        Assert.Equal({"10", "15"}, {f.drDmgMaterialCost.Text, f.drDmgLaborCost.Text})
        Press(f, "Next >")
        Pick(f.hrdCloser, "Closure") : Pick(f.cmbCloserCompliance, "Non Comp") : Pick(f.closerCompl, "Replace")
        ' A non-compliant closure marked Replace is priced at 260 material and 120 labour.
        Assert.Equal({"260", "120"}, {f.txtCloserCost.Text, f.txtCloserLabor.Text})
        Pick(f.HrdHinge, "Butt Hinge 4.5x4.5") : Pick(f.cmbHingeCompliance, "Non Comp") : Pick(f.hingeCompl, "Replace") : Pick(f.cmbHingeQty, "3")
        ' Three Butt Hinge 4.5x4.5 hinges, non-compliant and marked Replace, come to 54 material
        ' and 75 labour.
        Assert.Equal({"54", "75"}, {f.txtHingeCost.Text, f.hingeLabor.Text})
        ' Going Back from the hardware step lands on step index 1, the door step, and Next returns
        ' to hardware.
        Press(f, "< Back")
        Assert.Equal(1, f.WizardControl1.CurrentStepIndex)
        Press(f, "Next >")
        ' Making a new door saves the current opening and gives a different id, with the door
        ' number advanced from 12 to 13.
        Assert.NotEqual(id, NextDoor(f))
        Assert.Equal("13", f.txtDoor.Text)
        Dim hw = New dalHardwareDA().GetByFacility(id)
        ' The first opening's saved hardware and door rows hold the prices shown on screen.
        Assert.Equal({"260", "54", "75"}, {hw.hwCloserCost, hw.hwHingeCost, hw.hwHingeLabor})
        Dim dr = New dalDoorDA().GetByFacility(id)
        Assert.Equal({"Wood", "10", "15"}, {New dalDoorMaterialDA().GetByAssosiacId(dr.drMaterial).Description, dr.drDamageMaterial, dr.drDamageLabor})
    End Sub

    <Fact>
    Public Sub AnEmptyFacilityKeepsTheWizardOnTheFirstStep()
        Dim f = NewOpening("12")
        ' Ui.Run records the validation message raised when Next is pressed with no facility.
        Ui.Run(Sub()
                   f.txtFacility.Text = ""
                   Press(f, "Next >")
               End Sub)
        Assert.Equal(0, f.WizardControl1.CurrentStepIndex)
        Assert.Contains("Please enter information for Facility and Door.", Ui.Messages)
    End Sub

    <Fact>
    Public Sub ASavedOpeningShowsItsValuesWhenOpenedAgainFromSearch()
        ' The alpha "B" makes the door show as "12B".
        Dim f = NewOpening("12", alpha:="B")
        ' Door 5 is added to facility 100 so that it sorts ahead of 12B; the reopening click then
        ' uses row index 1.
        Call New dalFacilityDA().Insert(New dalFacility With {.Facility = "100", .Door = 5, .CreatedDate = Date.Today, .AssosiacId = Guid.NewGuid.ToString})
        Pick(f.frmType, "Pair") : Pick(f.frmMater, "Wood") : Pick(f.frmHoles, "Yes") : Pick(f.frmHolesDescription, "30-45 min") : f.frmNotes.Text = "bent"
        Press(f, "Next >") : f.drNotes.Text = "warped" : Press(f, "Next >")
        Pick(f.HrdHinge, "Continuous Hinge") : Pick(f.HrdThrubolts, "Replace") : f.HrdNotes.Text = "loose"
        ' The wizard is closed after values have been entered on all three steps. Reopening the
        ' opening from search must show each of them, so closing saves them.
        Ui.Run(Sub() Ui.Click(f.btnClose))
        Dim sr = MyProject.Forms.Search_Records
        sr.txtFacilityName.Text = "100"
        Ui.Click(sr.btnSearch)
        ' Opens the second row (12B, after 5) with a click on its Open cell.
        Ui.Run(Sub() GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(sr.dgvSearchedItems, {New DataGridViewCellEventArgs(7, 1)}))
        f = MyProject.Forms.Survey_Detail_Form
        Assert.True(f.Visible)
        ' The holes description 30-45 min comes back with 30 in frmExcMaterialCost, and Continuous
        ' Hinge comes back priced at 240.
        Assert.Equal({"12B", "Pair", "Wood", "Yes", "30-45 min", "30", "bent", "warped", "loose", "Continuous Hinge", "240", "Replace"},
            {f.txtDoor.Text, f.frmType.Text, f.frmMater.Text, f.frmHoles.Text, f.frmHolesDescription.Text, f.frmExcMaterialCost.Text, f.frmNotes.Text, f.drNotes.Text, f.HrdNotes.Text,
             f.HrdHinge.Text, f.txtHingeCost.Text, f.HrdThrubolts.Text})
        ' Marking thru-bolts Replace brings back the thru-bolt cost panel when the opening is
        ' reopened.
        Assert.True(Ui.VisibleFlag(f.pnlThruBoltCost))
    End Sub

    <Fact>
    Public Sub MovingToAnotherOpeningSavesTheCurrentOne()
        Dim f = NewOpening("12")
        Dim first = dalFacilityShared.FacilityId
        Dim second = NextDoor(f)
        f.frmNotes.Text = "door 13"
        ' Going back from door 13 to door 12 saves 13's notes, and door 12's frame notes show as
        ' empty.
        Ui.Run(Sub() Ui.Click(f.btnPrevOpening))
        Assert.Equal({"12", ""}, {f.txtDoor.Text, f.frmNotes.Text})
        Assert.Equal("door 13", New dalFrameDA().GetByFacility(second).frmNotes)
        f.frmNotes.Text = "door 12"
        ' ChooseDoor's list is double-clicked on row 1, which opens door 13. Moving away saves
        ' door 12's notes.
        Ui.Run(Sub() Ui.Click(f.btnChooseDoor))
        Dim list = MyProject.Forms.ChooseDoor.dgvSearchedItems
        Ui.Run(Sub() GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {New DataGridViewCellEventArgs(0, 1)}))
        ' MyProject.Forms is read again after each move, in case the wizard instance was replaced.
        f = MyProject.Forms.Survey_Detail_Form
        Assert.Equal({"13", "door 13"}, {f.txtDoor.Text, f.frmNotes.Text})
        Assert.Equal("door 12", New dalFrameDA().GetByFacility(first).frmNotes)
        ' Find opens frmFindDoor; entering 12 and pressing Go brings door 12 back into the wizard.
        Ui.Run(Sub() Ui.Click(f.btnFind), Once(Of frmFindDoor)(Sub(d)
            d.txtdoorNumber.Text = "12"
            Ui.Click(d.btnGo)
        End Sub))
        Assert.Equal("12", MyProject.Forms.Survey_Detail_Form.txtDoor.Text)
    End Sub

    <Fact>
    Public Sub ChangingTheDoorNumberRefusesOneInUse()
        Dim f = NewOpening("12")
        ' id is door 13's opening, the one whose number is changed.
        Dim id = NextDoor(f)
        ' Door 12 is already in use, so Save is refused with a message and ChangeDoor stays open,
        ' which is why Cancel is clicked. Door 20 is free and is saved. Each pass builds its own
        ' Once handler, so its flag starts unset.
        For Each door In {"12", "20"}
            Ui.Run(Sub() Ui.Click(f.btnChangeDoor), Once(Of ChangeDoor)(Sub(d)
            d.txtDoorNo.Text = door
            Ui.Click(d.btnSave)
            If d.Visible Then Ui.Click(d.btnCancel)
        End Sub))
        Next
        Assert.Contains("Door No already exists!", Ui.Messages)
        Assert.Equal("20", f.txtDoor.Text)
        ' The new number is stored in the facility row as well as shown on screen.
        Assert.Equal(20, New dalFacilityDA().GetById(id).Door)
    End Sub
    ''' <summary>Answers each new question dialog with its first button (OK where it has one) and lists the dialogs asked.</summary>
    Private Shared Function FirstButton(asked As List(Of String)) As Func(Of Form, DialogResult)
        ' The handler is called repeatedly while a dialog stays open. seen makes sure each dialog
        ' is listed and clicked only once.
        Dim seen As New HashSet(Of Form)
        Return Function(x)
                   ' Message boxes are answered OK and not listed, so asked holds only the
                   ' question dialogs.
                   If Ui.MessageText(x) IsNot Nothing Then Return DialogResult.OK
                   If Not seen.Add(x) Then Return DialogResult.None
                   asked.Add(x.GetType().Name)
                   ' Buttons are gathered from the dialog's controls and one level of their
                   ' children. btnOk sorts first at -1; without it, the lowest TabIndex wins.
                   Dim b = x.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(c.Controls.Cast(Of Control))).OfType(Of Button).OrderBy(Function(c) If(c.Name = "btnOk", -1, c.TabIndex)).First()
                   x.BeginInvoke(Sub() Ui.Click(b))
                   Return DialogResult.None
               End Function
    End Function

    <Fact>
    Public Sub GuidedQuestionsAskTheRowsInOrderUntilTurnedOff()
        Dim f = NewOpening("12", True)
        Pick(f.frmType, "Single") : Pick(f.frmLabel, "60")
        Press(f, "Next >")
        Dim asked As New List(Of String)
        ' Picking a door size starts a chain of question dialogs. The first eight dialog names are
        ' checked in order.
        Ui.Run(Sub() Pick(f.cmbDoorSize, "3`0"), FirstButton(asked))
        Assert.Equal({"DoorRow1SelectWidth", "DoorRow1SelectMaterial", "DoorRow1SelectHandling", "DoorRow2SelectLabel", "DoorRow2SelectLabelCondition",
            "DoorRow2SelectPressureLabel", "DoorRow4SelectExcessiveMargin", "DoorRow4SelectGap"}, asked.Take(8))
        ' Answering each dialog with its first button fills these door fields.
        Assert.Equal({"Aluminum", "LH", "20", "Yes"}, {f.drMater.Text, f.drHand.Text, f.drLabel.Text, f.drExcessive.Text})
        ' The wizard is enabled again once the chain of questions ends.
        Assert.True(f.Enabled)
        Press(f, "Next >")
        asked.Clear()
        Ui.Run(Sub() Pick(f.HrdHinge, "Butt Hinge 4.5x4.5"), FirstButton(asked))
        ' Picking a hinge asks SelectForHwCompNonComp twice, around the closer question.
        Assert.Equal({"SelectForHwCompNonComp", "SelectForHwCloser", "SelectForHwCompNonComp", "SelectForHwLocks"}, asked.Take(4))
        Assert.Equal({"Closure", "Mortise Lock", "None", "Yes"}, {f.hrdCloser.Text, f.hrdRepairLock.Text, f.hrdDevice.Text, f.HrdSelfClose.Text})
        ' The toggle turns pop-ups off, so the next hinge choice asks nothing.
        Ui.Click(f.btnPopUpForms)
        asked.Clear()
        Ui.Run(Sub() Pick(f.HrdHinge, "Continuous Hinge"), FirstButton(asked))
        Assert.Empty(asked)
    End Sub

    <Fact>
    Public Sub SideFormsSaveWhatTheyShow()
        Dim f = NewOpening("12")
        Dim id = dalFacilityShared.FacilityId
        Pick(f.frmType, "Single")
        ' Add_Material saves a new frame material, which is then selected in frmMater.
        Ui.Run(Sub() Ui.Click(f.btnFrameMaterial), Once(Of Add_Material)(Sub(d)
            d.txtDescription.Text = "Steel"
            Ui.Click(d.btnSave)
        End Sub))
        Assert.Equal("Steel", f.frmMater.Text)
        Press(f, "Next >")
        Pick(f.drHand, "RH") : Pick(f.drExcessive, "Yes")
        ' With the door handed RH and excessive margin set to Yes, the margin button opens the RH
        ' positions dialog. Its first position button sets Position1 for this opening.
        Ui.Run(Sub() Ui.Click(f.btnExMargin), Once(Of DoorRow4ExcessiveMarginRH)(Sub(d)
            Ui.Click(d.btn1)
            Ui.Click(d.btnOk)
        End Sub))
        Assert.True(New dalExcessiveMarginPositionDA().GetByFacilityId(id).Position1)
        Press(f, "Next >")
        Pick(f.HrdScrews, "Yes")
        ' Setting missing screws on the hinge in MissingScrews and closing it saves the flag on
        ' the opening's hardware row.
        Ui.Run(Sub() Ui.Click(f.btnMissingScrews), Once(Of MissingScrews)(Sub(d)
            Pick(d.cmbMissingScrewHinge, "Yes")
            Ui.Click(d.btnClose)
        End Sub))
        Assert.True(New dalHardwareDA().GetByFacility(id).hwMissingScrewHinge)
        Ui.Run(Sub() Ui.Click(f.btnProtectionEdit), Once(Of Protection_Edit)(Sub(d)
            Pick(d.hrdProtection, "Kick Plate") : Pick(d.protectionFinishes, "US26D") : Pick(d.protectionCompl, "Non Comp")
            Ui.Click(d.btnSave)
            Ui.Click(d.btnClose)
        End Sub))
        ' A non-compliant Kick Plate in US26D is saved to the first protection row with 45
        ' material.
        Assert.Equal("45", New dalProtectionDA().GetAllForFacilityId(id).Rows(0)("proMaterial").ToString)
        ' Saving as typical stores a copy of the opening under the door name "Typical A". Its
        ' frame keeps the Steel material, and CreateTypicalDoor is left open.
        Ui.Run(Sub() Ui.Click(f.btnSaveAsTypical), Once(Of SaveTypicalDoor)(Sub(d)
            d.txtDoorName.Text = "Typical A"
            Ui.Click(d.btnSave)
        End Sub))
        Dim typical = New dalFacilityDA().GetFacilityByDoorName("Typical A")
        Assert.Equal("Steel", New dalFrameMaterialDA().GetByAssosiacId(New dalFrameDA().GetByFacility(typical.FacilityId).frmMaterials).Description)
        Assert.True(MyProject.Forms.CreateTypicalDoor.Visible)
    End Sub
End Class
