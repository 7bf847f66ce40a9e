' Event handlers for a door survey form. They react to combo box and button changes by looking up
' cost records through data-access objects, writing the choices into the shared holders
' dalHardwareShared, dalDoorShared and dalFacilityShared, and filling the cost text boxes. Most
' quantity handlers multiply a unit material and labor cost by the chosen quantity, then call the
' matching adjustment handler directly. Saving a typical first saves the current opening, then
' copies its frame, door and hardware rows to a newly inserted facility and reloads through
' SearchLoad. When the form is shown for a typical new door, it runs a chain of modal pickers for
' frame fields that are still empty; formLoaded is false while Shown runs unless a new door turns
' it on early.
Imports AFDSLM.dal
Imports System.Drawing.Imaging


Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When the fire pin text is Damaged or Missing, this shows the cost panel and fills it from
    ''' the item record; any other selection hides and clears it. A null SelectedValue also clears
    ''' hwFirePinIntegrity, so the shared value never keeps a stale choice.
    ''' </summary>
    Private Sub cmbFirePinIntegrity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFirePinIntegrity.SelectedIndexChanged
        If Not IsNothing(cmbFirePinIntegrity.SelectedValue) Then
            Dim firePinItem As New dalItem
            Dim _firePinItemDA As New dalItemDA
            ' The lookup runs for every non-null selection, but its costs are used only in the
            ' Damaged or Missing branch.
            firePinItem = _firePinItemDA.GetByAssosiacId(cmbFirePinIntegrity.SelectedValue)
            ' ToUpper makes the match case-insensitive, so "damaged" and "Damaged" both open the
            ' panel.
            If cmbFirePinIntegrity.Text.ToUpper.Equals("DAMAGED") Or cmbFirePinIntegrity.Text.ToUpper.Equals("MISSING") Then
                pnlFirePinCost.Visible = True
                If Not IsNothing(firePinItem) Then
                    txtFirePinMaterialCost.Text = firePinItem.itemMaterialCost
                    txtFirePinLaborCost.Text = firePinItem.itemLaborCost
                End If

            Else
                pnlFirePinCost.Visible = False
                txtFirePinMaterialCost.Text = String.Empty
                txtFirePinLaborCost.Text = String.Empty
            End If
            ' The selected value is stored on both branches, so hwFirePinIntegrity follows the
            ' combo even when no cost applies.
            dalHardwareShared.hwFirePinIntegrity = cmbFirePinIntegrity.SelectedValue
        Else
            dalHardwareShared.hwFirePinIntegrity = Nothing
            pnlFirePinCost.Visible = False
            txtFirePinMaterialCost.Text = String.Empty
            txtFirePinLaborCost.Text = String.Empty
        End If
    End Sub

    'get the cost icluding the qty	
    Private Sub cmbProtectionLabelQty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProtectionLabelQty.SelectedIndexChanged
        ' Stores the label quantity, then, if a protection item is chosen, sets cost and labor to
        ' the unit cost times the quantity. For example, material 12.5 with quantity 3 shows 37.5.
        ' A quantity of 0 shows one unit's cost instead of 0.
        Dim protectionL As New dalItem
        ' SelectedIndex -1 means nothing is chosen; both conditions must hold before anything is
        ' stored.
        If Not IsNothing(cmbProtectionLabelQty.SelectedItem) And cmbProtectionLabelQty.SelectedIndex <> -1 Then

            dalHardwareShared.Protection_label_qty = cmbProtectionLabelQty.SelectedItem

            If hrdProtection.Text <> String.Empty Then
                protectionL = _ItemDA.GetByAssosiacId(hrdProtection.SelectedValue)

                If Not IsNothing(protectionL) Then
                    If (dalHardwareShared.Protection_label_qty > 0) Then
                        protectionCost.Text = protectionL.itemMaterialCost * dalHardwareShared.Protection_label_qty
                        protectionLabor.Text = protectionL.itemLaborCost * dalHardwareShared.Protection_label_qty
                    Else
                        protectionCost.Text = protectionL.itemMaterialCost
                        protectionLabor.Text = protectionL.itemLaborCost
                    End If


                End If
            End If
            ' Runs the protection adjustment handler with Nothing for sender and args, after the
            ' new costs are in the boxes.
            cmbProtectionAdjustment_SelectedIndexChanged(Nothing, Nothing)
        End If

    End Sub


    Private Sub lblProtectionLabelQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Uses the default form instance, so the dialog keeps its control values between openings
    ''' within the session.
    ''' </summary>
    Private Sub btnPHEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPHEdit.Click
        PairHardware_Edit.ShowDialog()
    End Sub

    ''' <summary>
    ''' "Comp" hides the thru-bolt cost panel and "Non Comp" shows it; both store the text in
    ''' hwExitDeviceThruBolt. The match is case-sensitive, and any other item leaves both the panel
    ''' and the stored value unchanged.
    ''' </summary>
    Private Sub cmbExitDeviceThruBoltCost_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExitDeviceThruBoltCost.SelectedIndexChanged
        If cmbExitDeviceThruBoltCost.SelectedIndex <> -1 Then
            If cmbExitDeviceThruBoltCost.SelectedItem.ToString.Equals("Comp") Then
                pnlExitDeviceThruBoltCost.Visible = False
                dalHardwareShared.hwExitDeviceThruBolt = cmbExitDeviceThruBoltCost.SelectedItem.ToString
            ElseIf cmbExitDeviceThruBoltCost.SelectedItem.ToString.Equals("Non Comp") Then
                pnlExitDeviceThruBoltCost.Visible = True
                dalHardwareShared.hwExitDeviceThruBolt = cmbExitDeviceThruBoltCost.SelectedItem.ToString
            End If
        End If
    End Sub

    Private Sub btnProtectionEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProtectionEdit.Click
        Protection_Edit.ShowDialog()
    End Sub


    ''' <summary>
    ''' Only an OK result from SaveTypicalDoor creates the typical. The steps run in this order:
    ''' save the current opening, insert a new facility row, read it back to get its id, copy frame,
    ''' door and hardware to that id, point AppUtility at it, reload, then swap to
    ''' CreateTypicalDoor.
    ''' </summary>
    Private Sub btnSaveAsTypical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAsTypical.Click
        Dim _result As New DialogResult
        _result = SaveTypicalDoor.ShowDialog
        If _result = Windows.Forms.DialogResult.OK Then
            ' The typical copies the current opening's rows, so they are saved first.
            SaveData()
            Dim filter As New dalFacility
            Dim Facility As New dalFacility
            Dim NewDoor As New dalFacility
            Dim NewFacility As New dalFacility
            Dim frame As New dalFrame
            Dim door As New dalDoor
            Dim hardware As New dalHardware
            Dim _FacilityDA As New dalFacilityDA
            Dim _frameDA As New dalFrameDA
            Dim _doorDA As New dalDoorDA
            Dim _hardwareDA As New dalHardwareDA
            Dim result As Integer = 0
            ' The new facility takes its door name and user identity from AppUtility and its
            ' facility, facility name and company from this form's boxes. Floor, Building and Door
            ' are blank or 0.
            NewFacility.DoorName = AppUtility.DoorName
            NewFacility.LPID = System.Environment.MachineName.ToString
            NewFacility.CreatedDate = Date.Now
            NewFacility.Facility = txtFacility.Text
            NewFacility.FacilityName = txtFacilityName.Text
            NewFacility.CompanyName = txtCompanyName.Text
            NewFacility.BuildingName = dalFacilityShared.BuildingName
            NewFacility.Floor = String.Empty
            NewFacility.Door = 0
            NewFacility.Building = String.Empty
            ' A fresh GUID gives the copy its own association id, separate from the source
            ' opening.
            NewFacility.AssosiacId = Guid.NewGuid.ToString
            NewFacility.UserId = AppUtility.UserId
            NewFacility.FirstName = AppUtility.FirstName
            NewFacility.LastName = AppUtility.LastName
            Facility.Line = -1

            ' Only an insert result above 0 continues. Otherwise the method ends with nothing
            ' copied and the form left open.
            If _FacilityDA.Insert(NewFacility) > 0 Then
                ' The inserted row is read back by DoorName because the copies below need its
                ' FacilityId.
                NewDoor = _FacilityDA.GetFacilityByDoorName(NewFacility.DoorName)
                If Not IsNothing(NewDoor) Then
                    ' Copies of the current frame, door and hardware rows take the new FacilityId, so the
                    ' loaded door has one record of each. Hardware starts with exit device and
                    ' hinge quantities of 0.
                    frame = _frameDA.GetByFacility(dalFacilityShared.FacilityId)
                    frame.FacilityId = NewDoor.FacilityId
                    _frameDA.Insert(frame)
                    door = _doorDA.GetByFacility(dalFacilityShared.FacilityId)
                    door.FacilityId = NewDoor.FacilityId
                    _doorDA.Insert(door)
                    hardware = _hardwareDA.GetByFacility(dalFacilityShared.FacilityId)
                    hardware.FacilityId = NewDoor.FacilityId
                    hardware.hwExitDeviceQty = 0
                    hardware.hwHingeQty = 0
                    _hardwareDA.Insert(hardware)
                    'assign facilityId and facility to the app so user can move on with the new door 
                    AppUtility.FacilityId = NewDoor.FacilityId
                    AppUtility.Facility = NewDoor.Facility
                    'reset the Form
                    SearchLoad.ClearAll()
                    ' The new door is loaded before this form closes. CreateTypicalDoor then opens
                    ' for the new FacilityId set in AppUtility.
                    SearchLoad.LoadData(NewDoor.FacilityId)
                    Me.Close()
                    CreateTypicalDoor.Show()
                End If

            End If




        ElseIf _result = Windows.Forms.DialogResult.Cancel Then

        End If
    End Sub

    ''' <summary>
    ''' The NoteList argument picks the note group: 1 here for frame, 2 for door and 3 for hardware
    ''' in the two handlers below.
    ''' </summary>
    Private Sub btnFrameNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrameNotes.Click
        Dim NoteL As NoteList = New NoteList(1)
        NoteL.ShowDialog()
    End Sub

    Private Sub btnDoorNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoorNotes.Click
        Dim NoteL As NoteList = New NoteList(2)
        NoteL.ShowDialog()
    End Sub

    Private Sub btnHardwareNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHardwareNotes.Click
        Dim NoteL As NoteList = New NoteList(3)
        NoteL.ShowDialog()
    End Sub

    ''' <summary>
    ''' Any text other than "Pop up forms yes" (any case) counts as the off state, so the next click
    ''' switches to yes. The label and AppUtility.PopUpFormsEnabled always change together.
    ''' </summary>
    Private Sub btnPopUpForms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopUpForms.Click
        If btnPopUpForms.Text.Equals("Pop up forms yes", StringComparison.OrdinalIgnoreCase) Then
            btnPopUpForms.Text = "Pop up forms no"
            AppUtility.PopUpFormsEnabled = False
        Else
            btnPopUpForms.Text = "Pop up forms yes"
            AppUtility.PopUpFormsEnabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keys other than digits and Backspace are marked handled, so minus signs, decimal points and
    ''' letters never reach the box. Pasted text does not raise KeyPress and so is not filtered
    ''' here.
    ''' </summary>
    Private Sub txtHingeQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'usd to check if the pressed key is a digit
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs the frame, door and hardware setup in that order for a typical new door.
    ''' </summary>
    Private Sub SetTabForTypicalNewDoor()
        'Set the frame of a typical from selection for the new door 
        SetFrameTabForTypicalNewDoor()
        SetDoorTabForTypicalNewDoor()
        SetHardwareTabForTypicalNewDoor()
    End Sub

    ''' <summary>
    ''' Walks frame rows 1 to 6. Each picker dialog opens only when its field is empty, and each
    ''' follow-up opens only when the row's answer is yes. The controls are read again after every
    ''' ShowDialog, so a choice made in one dialog decides whether the next opens. For example, if
    ''' the transom dialog leaves frmTrans at index 0, the transom compliance and material pickers
    ''' follow when they are unset.
    ''' </summary>
    Private Sub SetFrameTabForTypicalNewDoor()
        If frmType.Text = String.Empty Then
            If frmType.Text.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or _
                        frmType.Text.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                'show the form to select coordinator for the row 1
                FrameRow1SelectCoordinator.ShowDialog()
                'if the user select coordinator then the form to select compliance should pop up too
                If cmbCoordinator.SelectedIndex = 0 Then
                    FrameRow1SelectCompliance.ShowDialog()
                End If
            End If
        Else
            ' For a Pair or Dual Egress frame, the coordinator dialog opens only while nothing is
            ' chosen. Index 0 of cmbCoordinator then opens the compliance dialog, whether it was
            ' set now or earlier.
            If frmType.Text.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or _
                        frmType.Text.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                If cmbCoordinator.SelectedIndex = -1 Then
                    FrameRow1SelectCoordinator.ShowDialog()
                End If
                'if the user select coordinator then the form to select compliance should pop up too
                If cmbCoordinator.SelectedIndex = 0 Then
                    FrameRow1SelectCompliance.ShowDialog()
                End If
            End If
        End If


        'chek first if the valu for the material is empty
        If (frmMater.Text = String.Empty) Then
            'show the form to select material
            FrameRow1SelectMaterial.ShowDialog()
        End If

        'chek first if the value for label is empty 
        If (frmLabel.Text = String.Empty) Then
            'show the form the select label
            FrameRow1SelectLabel.ShowDialog()
        End If

        'check first if the valu recert is empty and the labal is not nr
        If (frmRecert.Text = String.Empty) And Not (frmLabel.Text = "N/R") Then
            'show the form to select condition if the recert and label 
            FrameRow1SelectLabelCondition.ShowDialog()

        End If

        'check if the valu for the trasom is empty if empty show the row 2 transom
        If frmTrans.Text = String.Empty Then
            FrameRow2SelectTransom.ShowDialog()
        End If

        'if the valu for selected for the transom combo is equal to 0 it means that yes is selectec
        If frmTrans.SelectedIndex = 0 Then
            'chek if the valu for the combo transom compliance and material type are both empty 
            If (cmbTransomComp.SelectedIndex = -1) Then
                FrameRow2SelectCompliance.ShowDialog()
            End If

            If (cmbTransomMaterialType.SelectedIndex = -1) Then
                FrameRow2SelectMaterial.ShowDialog()
            End If
        End If

        'check if the sidlight for the frame 3 is empty
        If frmSideLight.SelectedIndex = -1 Then
            'dipslay the frame 3 side light
            FrameRow3SelectSideLight.ShowDialog()
        End If

        'if yes selected for the frame 3 side light
        If frmSideLight.SelectedIndex = 0 Then 'index 0 yes, index 1 no
            'show the form to select the combo compliance and material
            If (cmbSideLightComp.SelectedIndex = -1) Then
                FrameRow3SelectCompliance.ShowDialog()
            End If

            If (cmbSideLightMaterialType.SelectedIndex = -1) Then
                FrameRow3SelectMaterial.ShowDialog()
            End If
        End If

        'check if the frame row 4 damage is empty
        If frmDamage.SelectedIndex = -1 Then
            'show the row 4 damage form
            FrameRow4SelectDamage.ShowDialog()
        End If

        ' A damage description is asked for only after a yes. A no or no selection skips it.
        If frmDamage.SelectedIndex = 0 Then 'index 0 is yes, index 1 is no, index is -1 empty
            'upon yes selection than check if the description for the damage is empty
            If (frmDmgDescription.SelectedIndex = -1) Then
                'show the form to select the description for the damage for frame 4
                FrameRow4SelectDescription.ShowDialog()
            End If

        End If

        'check if the exd holes in the frame 5
        If frmHoles.SelectedIndex = -1 Then
            'show the form
            FrameRow5SelectExHoles.ShowDialog()
        End If

        'if yes selected in the frame 5 hole choose descriptions
        If frmHoles.SelectedIndex = 0 Then
            If (frmHolesDescription.SelectedIndex = -1) Then
                'show form to select hole discription frame 5
                FrameRow5SelectDescription.ShowDialog()
            End If
        End If

        'check if the frame 6 penetration is empty
        If frmPenetration.SelectedIndex = -1 Then
            'show form to select frame 6 penetration
            FrameRow6SelectDWPenetration.ShowDialog()
        End If

        'if re-drill is checke fot the frame 6 penetraion
        If frmPenetration.SelectedIndex = 1 Then
            ' Indexes 1 and 2 of frmPenetration both open the description dialog. Index 0 and no
            ' selection do not.
            FrameRow6SelectDescription.ShowDialog()
        ElseIf frmPenetration.SelectedIndex = 2 Then
            FrameRow6SelectDescription.ShowDialog()
        End If

    End Sub

    Private Sub SetDoorTabForTypicalNewDoor()

    End Sub

    Private Sub SetHardwareTabForTypicalNewDoor()

    End Sub

    ''' <summary>
    ''' formLoaded is false while this runs. For a new door it turns true early, and the flags
    ''' IsNewDoor, IsNewDoor1 and IsTypicalNewDoor are cleared so a later Shown does not repeat the
    ''' setup.
    ''' </summary>
    Private Sub Survey_Detail_Form_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        formLoaded = False
        Try
            'hide search form
            Search_Records.Hide()

            'check if the user selected to create a new door
            If AppUtility.IsNewDoor Then
                ' Turning formLoaded on here lets cmbDoorLeaf_SelectedIndexChanged compute costs
                ' while the typical pickers below change selections.
                formLoaded = True
                'Set new door back to false
                AppUtility.IsNewDoor = False
                AppUtility.IsNewDoor1 = False
            End If

            'If typical new door is true then load the form needed 
            'and fill the information needed from the sql table for the typical

            If AppUtility.IsTypicalNewDoor Then
                'if is new form is typical then we should set the tabs for filling the information 
                SetTabForTypicalNewDoor()

                'set typical new door back to false 
                AppUtility.IsTypicalNewDoor = False
            End If

        Catch ex As Exception

        End Try
        ' This sits after the Try block, so formLoaded ends true even when an exception cut the
        ' setup short.
        formLoaded = True
    End Sub

    ''' <summary>
    ''' Stores the chosen exit device quantity as text in hwExitDeviceQty. No costs are
    ''' recalculated.
    ''' </summary>
    Private Sub cmbExitDeviceQty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cmbExitDeviceQty.SelectedIndex <> -1 Then
            dalHardwareShared.hwExitDeviceQty = cmbExitDeviceQty.SelectedItem.ToString
        End If

    End Sub

    ''' <summary>
    ''' The leaf quantity is always stored. Costs are computed only after formLoaded is true and a
    ''' door material is set. For Pair or Dual Egress, costs scale by leaf count: quantity 2 with
    ''' material 150 and labor 60 gives 300, 120 and "Total :  420". Frame types other than the four
    ''' named leave the boxes unchanged.
    ''' </summary>
    Private Sub cmbDoorLeaf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorLeaf.SelectedIndexChanged
        If cmbDoorLeaf.SelectedIndex <> -1 Then
            dalDoorShared.drReplaceLeafQty = cmbDoorLeaf.SelectedItem
            If formLoaded Then
                Dim _doorMatetrial As New dalDoorMaterial
                Dim _doorMaterialDA As New dalDoorMaterialDA
                If (Not IsNothing(dalDoorShared.drMaterial) And dalDoorShared.drMaterial <> String.Empty) Then
                    _doorMatetrial = _doorMaterialDA.GetByAssosiacId(dalDoorShared.drMaterial)
                    If Not (IsNothing(_doorMatetrial)) Then
                        ' Single and Dutch are priced as one leaf whatever the quantity. Only this
                        ' branch copies the costs into dalDoorShared; SaveData takes the others
                        ' from the boxes.
                        If (frmType.Text.Equals("Single") Or frmType.Text.Equals("Dutch")) Then
                            drDmgMaterialCost.Text = _doorMatetrial.MaterialCost
                            drDmgLaborCost.Text = _doorMatetrial.LaborCost
                            drDmgTotalCost.Text = "Total :  " & (_doorMatetrial.MaterialCost + _doorMatetrial.LaborCost).ToString
                            dalDoorShared.drDamageMaterial = drDmgMaterialCost.Text
                            dalDoorShared.drDamageLabor = drDmgLaborCost.Text
                        ElseIf (frmType.Text.Equals("Pair") Or frmType.Text.Equals("Dual Egress")) Then
                            ' A leaf quantity of 0 falls back to one leaf's cost.
                            If dalDoorShared.drReplaceLeafQty > 0 Then

                                drDmgMaterialCost.Text = dalDoorShared.drReplaceLeafQty * _doorMatetrial.MaterialCost
                                drDmgLaborCost.Text = dalDoorShared.drReplaceLeafQty * _doorMatetrial.LaborCost
                                drDmgTotalCost.Text = "Total :  " & (dalDoorShared.drReplaceLeafQty * (_doorMatetrial.MaterialCost + _doorMatetrial.LaborCost)).ToString
                            Else

                                drDmgMaterialCost.Text = _doorMatetrial.MaterialCost
                                drDmgLaborCost.Text = _doorMatetrial.LaborCost
                                drDmgTotalCost.Text = "Total :  " & (_doorMatetrial.MaterialCost + _doorMatetrial.LaborCost).ToString
                            End If
                        End If

                    End If

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Keeps dalFacilityShared.Wing in step with the box on every keystroke.
    ''' </summary>
    Private Sub txtWing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWing.TextChanged
        dalFacilityShared.Wing = txtWing.Text
    End Sub

    Private Sub WizardControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardControl1.Click

    End Sub

    ''' <summary>
    ''' On OK, the door number and alpha chosen in ChangeDoor go into dalFacilityShared and are
    ''' saved. The box updates only if SaveFacility returns an id above 0. For example, door 12 with
    ''' alpha "B" shows "12B".
    ''' </summary>
    Private Sub btnChangeDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeDoor.Click
        Dim result As DialogResult
        result = ChangeDoor.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            dalFacilityShared.Door = AppUtility.Door
            dalFacilityShared.DoorAlpha = AppUtility.DoorAlpha
            Dim id As Integer = SaveFacility()
            If id > 0 Then
                txtDoor.Text = AppUtility.Door & AppUtility.DoorAlpha
            End If
        Else

        End If


    End Sub

    ''' <summary>
    ''' Stores the hinge quantity, then scales the hinge item's costs by it when a hinge is chosen.
    ''' Material 8 with quantity 3 gives 24. A quantity of 0 shows one unit's cost. The hinge
    ''' adjustment handler runs last.
    ''' </summary>
    Private Sub cmbHingeQty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHingeQty.SelectedIndexChanged
        Dim item As New dalItem
        If cmbHingeQty.SelectedIndex <> -1 Then
            dalHardwareShared.hwHingeQty = cmbHingeQty.SelectedItem.ToString
            If Not IsNothing(HrdHinge.SelectedValue) AndAlso HrdHinge.SelectedValue.ToString <> String.Empty Then
                item = _ItemDA.GetByAssosiacId(HrdHinge.SelectedValue)
                If Not IsNothing(item) Then
                    ' The combo items must be whole-number strings, because Integer.Parse reads
                    ' the stored quantity here and on the next two lines.
                    If Integer.Parse(dalHardwareShared.hwHingeQty) > 0 Then
                        txtHingeCost.Text = item.itemMaterialCost * Integer.Parse(dalHardwareShared.hwHingeQty)
                        hingeLabor.Text = item.itemLaborCost * Integer.Parse(dalHardwareShared.hwHingeQty)
                    Else
                        txtHingeCost.Text = item.itemMaterialCost
                        hingeLabor.Text = item.itemLaborCost
                    End If

                End If
            End If

            cmbHingeAdjustment_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the hinge: store the quantity, multiply unit costs when a closer is chosen,
    ''' fall back to the unit cost at 0, then run the closer adjustment.
    ''' </summary>
    Private Sub cmbCloserQty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCloserQty.SelectedIndexChanged
        Dim item As New dalItem


        If cmbCloserQty.SelectedIndex <> -1 Then
            dalHardwareShared.hwCloserQty = cmbCloserQty.SelectedItem.ToString
            If hrdCloser.Text <> String.Empty Then
                item = _ItemDA.GetByAssosiacId(hrdCloser.SelectedValue)
                If Not IsNothing(item) Then
                    If dalHardwareShared.hwCloserQty > 0 Then
                        ' The item costs go through Double.Parse, so fractional unit costs keep
                        ' their decimals after multiplying.
                        txtCloserCost.Text = Double.Parse(item.itemMaterialCost) * dalHardwareShared.hwCloserQty
                        txtCloserLabor.Text = Double.Parse(item.itemLaborCost) * dalHardwareShared.hwCloserQty
                    Else
                        txtCloserCost.Text = Double.Parse(item.itemMaterialCost)
                        txtCloserLabor.Text = Double.Parse(item.itemLaborCost)
                    End If
                End If
            End If
            cmbCloserAdjustment_SelectedIndexChanged(Nothing, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Stores the lock quantity and prices the repair lock item. Unlike the other quantity
    ''' handlers, the lookup is not gated on a chosen lock, so it runs with whatever
    ''' hrdRepairLock.SelectedValue holds.
    ''' </summary>
    Private Sub cmbLockQty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLockQty.SelectedIndexChanged
        Dim item As New dalItem

        If cmbLockQty.SelectedIndex <> -1 Then
            dalHardwareShared.hwLockQty = cmbLockQty.SelectedItem.ToString
            item = _ItemDA.GetByAssosiacId(hrdRepairLock.SelectedValue)
            If Not IsNothing(item) Then
                If dalHardwareShared.hwLockQty > 0 Then
                    repairlockCost.Text = item.itemMaterialCost * dalHardwareShared.hwLockQty
                    repairlockLabor.Text = item.itemLaborCost * dalHardwareShared.hwLockQty
                Else
                    repairlockCost.Text = item.itemMaterialCost
                    repairlockLabor.Text = item.itemLaborCost
                End If
            End If
            cmbLockAdjustment_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Stop quantity follows the same store, multiply and adjust sequence. Costs change only when a
    ''' stop item is chosen.
    ''' </summary>
    Private Sub cmbStopQty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStopQty.SelectedIndexChanged
        Dim itm As New dalItem
        If cmbStopQty.SelectedIndex <> -1 Then
            dalHardwareShared.hwStopQty = cmbStopQty.SelectedItem.ToString
            If hrdStop.Text <> String.Empty Then
                itm = _ItemDA.GetByAssosiacId(hrdStop.SelectedValue)
                If itm IsNot Nothing Then
                    If dalHardwareShared.hwStopQty > 0 Then
                        hrdstopCost.Text = itm.itemMaterialCost * dalHardwareShared.hwStopQty
                        hrdstopLabor.Text = itm.itemLaborCost * dalHardwareShared.hwStopQty
                    Else
                        hrdstopCost.Text = itm.itemMaterialCost
                        hrdstopLabor.Text = itm.itemLaborCost
                    End If

                End If
            End If
            cmbStopAdjustment_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' For a Threshold door bottom, the quantity is forced to "1". Setting SelectedItem inside this
    ''' handler raises it again: picking 3 runs the handler nested with "1" and prices one unit.
    ''' Then the outer run continues, reads "1" as well, and prices it again. Other door bottoms use
    ''' the chosen quantity.
    ''' </summary>
    Private Sub cmbDoorBottomQty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorBottomQty.SelectedIndexChanged
        Dim item As New dalItem()
        If cmbDoorBottomQty.SelectedIndex <> -1 Then
            'If the door bottom selction was threshold the attribute will be one then 
            'all the other value will be multiplied by the qty 
            If hrdDoorBottom.Text.Equals("Threshold", StringComparison.OrdinalIgnoreCase) Then
                cmbDoorBottomQty.SelectedItem = "1"
                dalHardwareShared.hwDoorBottomQty = cmbDoorBottomQty.SelectedItem.ToString

            Else
                dalHardwareShared.hwDoorBottomQty = cmbDoorBottomQty.SelectedItem.ToString
            End If


            If hrdDoorBottom.Text <> String.Empty Then
                item = _ItemDA.GetByAssosiacId(hrdDoorBottom.SelectedValue)
                If Not IsNothing(item) Then
                    If dalHardwareShared.hwDoorBottomQty > 0 Then
                        hrdDrBtmCost.Text = item.itemMaterialCost * dalHardwareShared.hwDoorBottomQty
                        hrdDrBtmLabor.Text = item.itemLaborCost * dalHardwareShared.hwDoorBottomQty
                    Else
                        hrdDrBtmCost.Text = item.itemMaterialCost
                        hrdDrBtmLabor.Text = item.itemLaborCost
                    End If


                End If
            End If
            cmbDoorBottomAdjustment_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Stores the undercut quantity. When an undercut description is set, it shows the row 5 cost
    ''' panel and loads that description's cost. Only a "Door Bottom" description shows the quantity
    ''' panel and scales costs: material 40, labor 25 and quantity 2 give 80, 50 and "Total :  130".
    ''' Other descriptions show unit costs and hide the quantity panel.
    ''' </summary>
    Private Sub cmbExcessiveUndercutQty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExcessiveUndercutQty.SelectedIndexChanged
        Dim _doorBottomCost As New dalDoorBottomCost
        Dim _doorBottomCostDA As New dalDoorBottomCostDA
        If cmbExcessiveUndercutQty.SelectedIndex <> -1 Then
            dalDoorShared.drExcessiveUndercutQty = cmbExcessiveUndercutQty.SelectedItem
            If Not IsNothing(dalDoorShared.drExUnderCutDescr) Then
                pnlDoorRow5Cost.Visible = True
                _doorBottomCost = _doorBottomCostDA.GetByAssosiacId(dalDoorShared.drExUnderCutDescr)
                If Not IsNothing(_doorBottomCost) Then
                    If _doorBottomCost.Description.Equals("Door Bottom", StringComparison.OrdinalIgnoreCase) Then
                        pnlExcessiveUnercutQty.Visible = True
                        If dalDoorShared.drExcessiveUndercutQty > 0 Then
                            drBtmMaterialCost.Text = _doorBottomCost.MaterialCost * dalDoorShared.drExcessiveUndercutQty
                            drBtmLaborCost.Text = _doorBottomCost.LaborCost * dalDoorShared.drExcessiveUndercutQty
                            drBtmTotalCost.Text = "Total :  " & ((_doorBottomCost.MaterialCost + _doorBottomCost.LaborCost) * dalDoorShared.drExcessiveUndercutQty).ToString
                        Else
                            drBtmMaterialCost.Text = _doorBottomCost.MaterialCost.ToString
                            drBtmLaborCost.Text = _doorBottomCost.LaborCost.ToString
                            drBtmTotalCost.Text = "Total :  " & (_doorBottomCost.MaterialCost + _doorBottomCost.LaborCost).ToString
                        End If
                    Else
                        drBtmMaterialCost.Text = _doorBottomCost.MaterialCost.ToString
                        drBtmLaborCost.Text = _doorBottomCost.LaborCost.ToString
                        drBtmTotalCost.Text = "Total :  " & (_doorBottomCost.MaterialCost + _doorBottomCost.LaborCost).ToString
                        pnlExcessiveUnercutQty.Visible = False
                    End If
                End If
            Else

            End If

        End If
    End Sub

    ''' <summary>
    ''' Stores the vision light quantity, then runs drCompl_SelectedIndexChanged with Nothing
    ''' arguments so that handler works with the new quantity.
    ''' </summary>
    Private Sub cmbVisionLightQty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVisionLightQty.SelectedIndexChanged
        If cmbVisionLightQty.SelectedIndex <> -1 Then
            dalDoorShared.drVisionLightQty = cmbVisionLightQty.SelectedItem
            drCompl_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same digit and Backspace filter as txtHingeQty_KeyPress. btnSaveAsTypical_Click copies this
    ''' box's text into the new facility.
    ''' </summary>
    Private Sub txtFacility_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFacility.KeyPress
        'this event is vsed to accept only numbers and back space
        'chek if the pressed key is a digit
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnExMargin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExMargin.Click
        SelectExcessiveMarginPositions()
    End Sub


End Class
