' Loads one surveyed opening's saved facility, frame, door and hardware values into this part of
' the survey detail form, reading them from the shared holders dalFacilityShared, dalFrameShared
' and dalHardwareShared. Load calls Bind_Data only when a facility is set. Bind_Data clears the
' lists, loads the frame, door and hardware lists, and then sets the saved values into them, so
' every selection lands in a list that is already bound. SetFrameValues picks the recert list from
' the frame type's description. While it sets each value, it detaches that combo's
' SelectedIndexChanged handler, so loading a value does not run the code meant for a user's
' choice.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binding needs a positive facility id. With zero or a negative id, the controls keep whatever
    ''' they held when the form was built.
    ''' </summary>
    Private Sub Survey_Detail_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DoorExist shows the form before it loads the new opening, and binds it itself.
        If dalFacilityShared.FacilityId > 0 Then Bind_Data()
    End Sub

    ''' <summary>
    ''' Fills the form from the shared holders that SearchLoad.LoadData filled. The lists are bound
    ''' afresh before the Set* pieces select in them; the frame comes first because the door and
    ''' hardware pieces read the frame type, and each hardware piece reads its compliance combo.
    ''' The values are loaded, not chosen, so no pop-up asks for them meanwhile.
    ''' </summary>
    Public Sub Bind_Data()
        ' formLoaded is cleared for the whole fill and then put back to its saved value instead of
        ' forced to True. A call made during first load therefore leaves it False. Because the
        ' Catch below swallows errors, the restore still runs after a failure.
        Dim wasLoaded As Boolean = formLoaded
        formLoaded = False
        Try
            _ItemDA = New dalItemDA
            ' The size combos are emptied so that a second bind, for another opening, starts from
            ' empty item lists.
            cmbDoorSize.Items.Clear()
            cmbExMarginSize.Items.Clear()
            cmbExUnderCutSize.Items.Clear()
            ' SetFrameValues rebinds these two only for Single, Dutch, Pair or Dual Egress frame
            ' types. For any other type, or no type, they stay without a data source instead of
            ' showing the previous opening's list.
            frmRecert.DataSource = Nothing
            drRecert.DataSource = Nothing
            ' The Load* calls come before the Set* calls because the Set* pieces select by
            ' SelectedValue, and that only finds a row once the list is bound.
            LoadFrameData()
            LoadDOORDATA()
            LoadHardwareData()
            SetFrameValues()
            SetDoorValues()
            ' Each SetCombo call pairs one control with the matching field of dalHardwareShared.
            ' All compliance combos are set before SetHWHinge and the other pieces that read them.
            SetCombo(cmbHingeCompliance, dalHardwareShared.hwHingeCompliance)
            SetCombo(cmbCloserCompliance, dalHardwareShared.hwCloserCompliance)
            SetCombo(cmbLockCompliance, dalHardwareShared.hwLockCompliance)
            SetCombo(cmbProtectionCompliance, dalHardwareShared.hwProtectionCompliance)
            SetCombo(cmbStopCompliance, dalHardwareShared.hwStopCompliance)
            SetCombo(cmbDBCompliance, dalHardwareShared.hwDoorBottomCompliance)
            SetCombo(cmbPairHWCompliance, dalHardwareShared.hwPairHardwareCompliance)
            SetCombo(cmbExitDeviceCompliance, dalHardwareShared.hwExitDeviceCompliance)
            SetHWHinge()
            SetHWCloser()
            SetHWLocks()
            SetHWProtection()
            SetHWStops()
            SetHWSealIntegrity()
            SetHWHss2000()
            ' Door bottom, pair hardware and exit device have no Set* piece.
            SetCombo(drbtmCompl, dalHardwareShared.hwDrBottomCompl)
            SetCombo(pairCompl, dalHardwareShared.hwPairHWCompl)
            SetCombo(exitCompl, dalHardwareShared.hwExitDeviceCompl)
            SetCombo(hrdDoorBottom, dalHardwareShared.hwDrBottomAdj)
            SetCombo(cmbDoorBottomQty, dalHardwareShared.hwDoorBottomQty)
            SetCombo(cmbDoorBottomAdjustment, dalHardwareShared.hwDoorBottomAdjustment)
            SetCombo(hrdPair, dalHardwareShared.hwPairHWAdj)
            SetCombo(cmbPairHardwareAdjustment, dalHardwareShared.hwPairHardwareAdjustment)
            SetCombo(hrdDevice, dalHardwareShared.hwExitDeviceAdj)
            SetCombo(cmbExitDeviceQty, dalHardwareShared.hwExitDeviceQty)
            SetCombo(cmbExitDeviceAdjustment, dalHardwareShared.hwExitDeviceAdjustment)
            SetCombo(cmbExitDeviceThruBoltCost, dalHardwareShared.hwExitDeviceThruBolt)
            SetCombo(HrdSelfClose, dalHardwareShared.hwSelfClosing)
            SetCombo(HrdSelfLatching, dalHardwareShared.hwSelfLatching)
            SetCombo(HrdScrews, dalHardwareShared.hwMissingScrews)
            SetCombo(HrdThrubolts, dalHardwareShared.hwThruBolt)
            SetCombo(HrdPin, dalHardwareShared.hwFirePen)
            SetCombo(cmbFirePinIntegrity, dalHardwareShared.hwFirePinIntegrity)
            SetCombo(HrdULLabel, dalHardwareShared.hwULLabel)
            SetCombo(cmbAuxHardwareCategory, dalHardwareShared.hwAuxHardwareCategory)
            ' Notes go straight into the text box with no empty check.
            HrdNotes.Text = dalHardwareShared.hwNotes
        Catch ex As Exception
            ' Err.Number and Err.Description describe the caught exception. The first failure
            ' skips every step after it, so later controls keep their earlier contents.
            MsgBox(Err.Number & " " & Err.Description)
        End Try
        ' Restores the caller's formLoaded state saved at the start, after success or a caught
        ' error.
        formLoaded = wasLoaded
    End Sub

    ''' <summary>
    ''' Fills the form from the shared facility and frame records. Any exception inside the Try is
    ''' shown in a message box, and the form can be left partly filled; only the custom frame
    ''' extension step after the Try still runs.
    ''' </summary>
    Private Sub SetFrameValues()
        Dim suffix As String
        Dim door As Integer
        Dim doordisplay As String

        Try
            ' The button caption follows the global pop-up setting on each bind.
            If AppUtility.PopUpFormsEnabled = True Then
                Me.btnPopUpForms.Text = "Pop up forms yes"
            Else
                Me.btnPopUpForms.Text = "Pop up forms no"
            End If

            Me.txtFacility.Text = dalFacilityShared.Facility
            Me.txtCompanyName.Text = dalFacilityShared.CompanyName
            Me.txtFacilityName.Text = dalFacilityShared.FacilityName
            Me.txtBldg.Text = dalFacilityShared.Building
            Me.txtFloor.Text = dalFacilityShared.Floor
            ' The door number and its alpha suffix are joined for display. For example, Door 12
            ' with DoorAlpha "B" gives "12B" in txtDoor and "Opening #:12B" in the label.
            door = dalFacilityShared.Door
            doordisplay = door.ToString
            suffix = dalFacilityShared.DoorAlpha
            Me.txtDoor.Text = doordisplay + suffix
            Me.txtWing.Text = dalFacilityShared.Wing
            Me.lblDoorNo.Text = "Opening #:" & doordisplay & suffix

            Me.txtPhase.Text = dalFacilityShared.PhaseId


            ' In VB a Nothing string compares equal to String.Empty, so the second test also
            ' rejects Nothing. And evaluates both tests without error, and the branch runs only
            ' for a non-empty type id.
            If Not IsNothing(dalFrameShared.frmType) And dalFrameShared.frmType <> String.Empty Then
                'do the expand the type description here
                Dim dalFrameTypeRec As New dalFrameType
                Dim dalFrameTypeRecDA As New dalFrameTypeDA
                'get frame type description
                dalFrameTypeRec = dalFrameTypeRecDA.GetByAssosiacId(dalFrameShared.frmType)
                If Not IsNothing(dalFrameTypeRec) Then
                    ' The comparisons ignore case, so "single" or "PAIR" match. Single and Dutch
                    ' get GetAllForSingleDoor, while Pair and Dual Egress get GetAll. Any other
                    ' description binds neither recert combo.
                    If (dalFrameTypeRec.Description.Equals("Single", StringComparison.OrdinalIgnoreCase) Or _
                        dalFrameTypeRec.Description.Equals("Dutch", StringComparison.OrdinalIgnoreCase)) Then

                        'clean up previous selection
                        RemoveHandler Me.frmRecert.SelectedIndexChanged, AddressOf Me.frmRecert_SelectedIndexChanged

                        Dim myDataTable As New DataTable("frmRecert")
                        Dim dalRecertDARec As New dalRecertDA
                        myDataTable = dalRecertDARec.GetAllForSingleDoor

                        Me.frmRecert.DataSource = myDataTable
                        Me.frmRecert.DisplayMember = "Description"
                        Me.frmRecert.ValueMember = "AssosiacId"
                        ' Binding selects the first row on its own. Setting -1 clears that, and
                        ' the saved recert is selected later in this method.
                        Me.frmRecert.SelectedIndex = -1
                        AddHandler Me.frmRecert.SelectedIndexChanged, AddressOf Me.frmRecert_SelectedIndexChanged


                        'clean up previous selectiopn
                        RemoveHandler Me.drRecert.SelectedIndexChanged, AddressOf Me.drRecert_SelectedIndexChanged

                        ' drRecert gets its own table from a second call. Two WinForms combos
                        ' bound to one DataTable share a current row, so a pick in one would move
                        ' the other.
                        Dim myDataTable1 As New DataTable("drRecertTable")
                        Dim dalRecertDARec1 As New dalRecertDA
                        myDataTable1 = dalRecertDARec1.GetAllForSingleDoor
                        Me.drRecert.DataSource = myDataTable1
                        Me.drRecert.DisplayMember = "Description"
                        Me.drRecert.ValueMember = "AssosiacId"
                        Me.drRecert.SelectedIndex = -1
                        AddHandler Me.drRecert.SelectedIndexChanged, AddressOf Me.drRecert_SelectedIndexChanged

                        'this is a pair
                    ElseIf dalFrameTypeRec.Description.Equals("Pair", StringComparison.OrdinalIgnoreCase) Then

                        'clean up previous selection
                        RemoveHandler Me.frmRecert.SelectedIndexChanged, AddressOf Me.frmRecert_SelectedIndexChanged
                        Dim myDataTable As New DataTable("frmRecert")
                        Dim dalRecertDARec As New dalRecertDA
                        myDataTable = dalRecertDARec.GetAll
                        Me.frmRecert.DataSource = myDataTable
                        Me.frmRecert.DisplayMember = "Description"
                        Me.frmRecert.ValueMember = "AssosiacId"
                        Me.frmRecert.SelectedIndex = -1
                        AddHandler Me.frmRecert.SelectedIndexChanged, AddressOf Me.frmRecert_SelectedIndexChanged

                        'clean up previous selectiopn
                        RemoveHandler Me.drRecert.SelectedIndexChanged, AddressOf Me.drRecert_SelectedIndexChanged

                        Dim myDataTable1 As New DataTable("drRecertTable")
                        Dim dalRecertDARec1 As New dalRecertDA
                        myDataTable1 = dalRecertDARec1.GetAll
                        Me.drRecert.DataSource = myDataTable1
                        Me.drRecert.DisplayMember = "Description"
                        Me.drRecert.ValueMember = "AssosiacId"
                        Me.drRecert.SelectedIndex = -1
                        AddHandler Me.drRecert.SelectedIndexChanged, AddressOf Me.drRecert_SelectedIndexChanged

                    ElseIf dalFrameTypeRec.Description.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then

                        ' Dual Egress hides the door-handling panel, and nothing in this method
                        ' shows it again.
                        Me.pnlDoorHandling.Visible = False

                        'clean up previous selection
                        RemoveHandler Me.frmRecert.SelectedIndexChanged, AddressOf Me.frmRecert_SelectedIndexChanged
                        Dim myDataTable As New DataTable("frmRecert")
                        Dim dalRecertDARec As New dalRecertDA
                        myDataTable = dalRecertDARec.GetAll
                        Me.frmRecert.DataSource = myDataTable
                        Me.frmRecert.DisplayMember = "Description"
                        Me.frmRecert.ValueMember = "AssosiacId"
                        Me.frmRecert.SelectedIndex = -1
                        AddHandler Me.frmRecert.SelectedIndexChanged, AddressOf Me.frmRecert_SelectedIndexChanged

                        'clean up previous selection
                        RemoveHandler Me.drRecert.SelectedIndexChanged, AddressOf Me.drRecert_SelectedIndexChanged
                        Dim myDataTable1 As New DataTable("drRecertTable")
                        Dim dalRecertDARec1 As New dalRecertDA
                        myDataTable1 = dalRecertDARec1.GetAll
                        Me.drRecert.DataSource = myDataTable1
                        Me.drRecert.DisplayMember = "Description"
                        Me.drRecert.ValueMember = "AssosiacId"
                        Me.drRecert.SelectedIndex = -1
                        AddHandler Me.drRecert.SelectedIndexChanged, AddressOf Me.drRecert_SelectedIndexChanged

                    End If
                End If

                ' The frame type is selected after the recert lists are bound. The coordinator
                ' panel shows whenever a type id is present, even if the type lookup returned
                ' Nothing.
                Me.frmType.SelectedValue = dalFrameShared.frmType
                Me.pnlFrameCoordinator.Visible = True
            Else
                ' With no frame type, the type combo is cleared and all three coordinator panels
                ' are hidden.
                Me.frmType.SelectedIndex = -1

                'IF Frame Type is No then its Coordinator Completed must be no.
                'And its coordinator cost must be zero.
                Me.pnlFrameCoordinator.Visible = False
                Me.pnlCoordinatorCompl.Visible = False
                Me.pnlCoordinatorCost.Visible = False
            End If

            If Not IsNothing(dalFrameShared.frmSideLightCompl) And dalFrameShared.frmSideLightCompl <> String.Empty Then
                ' SelectedItem matches the item itself, so the stored text must equal one of the
                ' combo's items exactly, or nothing is selected.
                Me.cmbSideLightComp.SelectedItem = dalFrameShared.frmSideLightCompl
            Else
                Me.cmbSideLightComp.SelectedIndex = -1
            End If

            If Not IsNothing(dalFrameShared.frmTransomCompl) And dalFrameShared.frmTransomCompl <> String.Empty Then
                Me.cmbTransomComp.SelectedItem = dalFrameShared.frmTransomCompl
            Else
                Me.cmbTransomComp.SelectedIndex = -1
            End If

            If Not IsNothing(dalFrameShared.frmMaterials) And dalFrameShared.frmMaterials <> String.Empty Then
                Me.frmMater.SelectedValue = dalFrameShared.frmMaterials
            Else
                Me.frmMater.SelectedIndex = -1
            End If

            If Not IsNothing(dalFrameShared.frmLabel) And dalFrameShared.frmLabel <> String.Empty Then
                ' The label is chosen by id, and the displayed Text is then checked. "N/R" or
                ' blank text hides the condition panel, which this method never shows again.
                Me.frmLabel.SelectedValue = dalFrameShared.frmLabel

                'added - may 23 2010
                If Me.frmLabel.Text.Equals("N/R") Or Me.frmLabel.Text.Equals(String.Empty) Then
                    Me.pnlFrameLabelCondition.Visible = False
                End If
            Else
                Me.frmLabel.SelectedIndex = -1
            End If

            'updated
            Me.frmRecert.SelectedIndex = -1
            If Not IsNothing(dalFrameShared.frmRecert) And dalFrameShared.frmRecert <> String.Empty Then
                'this is for the custom recert frames
                Dim recertRec As New dalRecert
                Dim dalRecertRec As New dalRecertDA
                recertRec = dalRecertRec.GetByAssosiacId(dalFrameShared.frmRecert)
                If Not IsNothing(recertRec) Then
                    Me.frmRecert.SelectedText = recertRec.Description
                End If
                Me.frmRecert.SelectedValue = dalFrameShared.frmRecert
            Else
                Me.frmRecert.SelectedIndex = -1
            End If

            If Not IsNothing(dalFrameShared.frmTransomWireGlass) And dalFrameShared.frmTransomWireGlass _
                 <> String.Empty Then
                ' With no transom material saved, this combo is left as it is rather than cleared.
                Me.cmbTransomMaterialType.SelectedValue = dalFrameShared.frmTransomWireGlass
            End If

            If Not IsNothing(dalFrameShared.frmSideLightType) And dalFrameShared.frmSideLightType _
                <> String.Empty Then
                Me.cmbSideLightMaterialType.SelectedValue = dalFrameShared.frmSideLightType
                ' The sidelight material panel is shown only when a sidelight type is saved.
                Me.pnlSideLightMaterial.Visible = True
            Else
                Me.pnlSideLightMaterial.Visible = False
            End If

            ' The Booleans map to positions. True selects the first item and shows the row, and
            ' False selects the second item and hides it. The same mapping holds for the sidelight
            ' below.
            If Not dalFrameShared.frmTransom Then
                Me.pnlFrameTransomRow.Visible = False
                Me.frmTrans.SelectedIndex = 1
            Else
                Me.frmTrans.SelectedIndex = 0
                Me.pnlFrameTransomRow.Visible = True
            End If

            If Not dalFrameShared.frmSideLight Then
                Me.pnlFrameSideLightRow.Visible = False
                Me.frmSideLight.SelectedIndex = 1
            Else
                Me.frmSideLight.SelectedIndex = 0
                Me.pnlFrameSideLightRow.Visible = True
            End If

            'hide the damage panels if 'new door' is checked
            If AppUtility.IsNewDoor = True Or AppUtility.IsNewDoor1 = True Then
                ' This runs before the damage branch, which can make pnlFrameDamage and
                ' pnlFrameDamageCost visible again when damage is "Yes" with a description.
                Me.pnlFrameDamageCost.Visible = False
                Me.pnlFrameDamageCost.Visible = False
                Me.pnlFrameDamage.Visible = False
            End If

            'added - may 24, 2010
            'here due to assignment of damaged total cost in handler
            RemoveHandler Me.frmDmgDescription.SelectedIndexChanged, AddressOf Me.frmDmgDescription_SelectedIndexChanged

            ' The comparisons are exact and case-sensitive. "Yes" maps to 0, "No" to 1 and
            ' "Replace" to 2. Any other value, including Nothing, leaves frmDamage and its panels
            ' unchanged.
            If dalFrameShared.frmDamage = "Yes" Then
                Me.frmDamage.SelectedIndex = 0

                If Not IsNothing(dalFrameShared.frmDamageDescr) And dalFrameShared.frmDamageDescr _
                <> String.Empty Then
                    Me.pnlFrameDamage.Visible = True
                    Me.pnlFrameDamageCost.Visible = True
                    'get damage description description by id
                    Dim rec As New dalDamageCost
                    Dim recDA As New dalDamageCostDA
                    ' The description lookup only feeds the edit text. The row itself is chosen by
                    ' id on the next lines, and the costs come from the saved frame values.
                    rec = recDA.GetByAssosiacId(dalFrameShared.frmDamageDescr)

                    If Not IsNothing(rec) Then
                        Me.frmDmgDescription.SelectedText = rec.Description
                    End If

                    Me.frmDmgDescription.SelectedValue = dalFrameShared.frmDamageDescr
                    Me.frmDmgMaterialCost.Text = dalFrameShared.frmDamageMaterial
                    Me.frmDmgLaborCost.Text = dalFrameShared.frmDamageLabor
                    ' Val reads empty text as zero and keeps cents. For example "120" and "45"
                    ' show "Total : 165", and "12.5" counts as 12.5.
                    Me.frmDamagedTotalCost.Text = "Total : " & _
                    (CDec(Val(dalFrameShared.frmDamageMaterial)) + CDec(Val(dalFrameShared.frmDamageLabor))).ToString
                Else
                    ' "Yes" without a description hides the cost panel but leaves pnlFrameDamage
                    ' as it was.
                    Me.pnlFrameDamageCost.Visible = False
                End If

            ElseIf dalFrameShared.frmDamage = "No" Then
                Me.pnlFrameDamage.Visible = False
                Me.frmDamage.SelectedIndex = 1
            ElseIf dalFrameShared.frmDamage = "Replace" Then
                Me.pnlFrameDamage.Visible = False
                Me.frmDamage.SelectedIndex = 2
            End If

            ' The handler is reattached only after every damage value is in place, so loading does
            ' not recompute the total.
            AddHandler Me.frmDmgDescription.SelectedIndexChanged, AddressOf Me.frmDmgDescription_SelectedIndexChanged

            If dalFrameShared.frmExHoles Then
                Me.frmHoles.SelectedIndex = 0
                Me.pnlExcessiveHoles.Visible = True
                Me.pnlExcessiveHolesCost.Visible = True

                Dim rec As New dalExcessiveCost
                Dim recDA As New dalExcessiveCostDA
                ' The lookup runs with whatever description id is saved, with no empty check. A
                ' Nothing record just skips the edit-text step.
                rec = recDA.GetByAssosiacId(dalFrameShared.frmExHolesDescr)
                If Not IsNothing(rec) Then
                    Me.frmHolesDescription.SelectedText = rec.Description
                End If

                Me.frmHolesDescription.SelectedValue = dalFrameShared.frmExHolesDescr
                Me.frmExcMaterialCost.Text = dalFrameShared.frmExHolesMaterial
                Me.frmExcLaborCost.Text = dalFrameShared.frmExHolesLabor
                ' Same sum as the damage total. For example, "30" and "" give "Total : 30".
                Me.frmExcTotalCost.Text = "Total : " & _
                (CDec(Val(dalFrameShared.frmExHolesMaterial)) + CDec(Val(dalFrameShared.frmExHolesLabor))).ToString
            Else
                Me.frmHoles.SelectedIndex = 1
                Me.pnlExcessiveHoles.Visible = False
                Me.pnlExcessiveHolesCost.Visible = False
            End If

            If AppUtility.IsNewDoor = True Or AppUtility.IsNewDoor1 = True Then
                'clear the holes selection - may 24 2010
                Me.frmHoles.SelectedIndex = -1
            End If

            'defect 190
            'remove the handler prior to setting the selected index to -1
            RemoveHandler Me.frmPenetration.SelectedIndexChanged, AddressOf Me.frmPenetration_SelectedIndexChanged
            ' Starting at -1 leaves the combo blank when frmDW matches none of the three
            ' recognised answers.
            Me.frmPenetration.SelectedIndex = -1
            AddHandler Me.frmPenetration.SelectedIndexChanged, AddressOf Me.frmPenetration_SelectedIndexChanged

            ' A frmDW of Nothing matches none of the values and falls to the Else branch.
            ' Only this branch sets flag1.
            If LCase(dalFrameShared.frmDW) = "yes" Then
                Me.pnlDryWallCost.Visible = False
                ' LCase here, and the case-insensitive Equals below, let all three answers match
                ' in any case. flagextdes is set to 1 in each of the three branches and is
                ' untouched in the Else.
                Me.frmPenetration.SelectedIndex = 0
                flagextdes = 1
                flag1 = 1
                Me.pnlDryWall.Visible = False
            ElseIf LCase(dalFrameShared.frmDW) = "no" Then
                Me.frmPenetration.SelectedIndex = 1
                flagextdes = 1
                Me.pnlDryWall.Visible = True

                'clean up previous select
                RemoveHandler Me.frmPenetrationDescription.SelectedIndexChanged, AddressOf Me.frmPenetrationDescription_SelectedIndexChanged
                ' The description is cleared with its handler detached, so the clear does not run
                ' the handler before any saved description is selected.
                Me.frmPenetrationDescription.SelectedIndex = -1
                AddHandler Me.frmPenetrationDescription.SelectedIndexChanged, AddressOf Me.frmPenetrationDescription_SelectedIndexChanged


                If Not IsNothing(dalFrameShared.frmDWDescr) And dalFrameShared.frmDWDescr _
                <> String.Empty Then
                    Me.pnlDryWallCost.Visible = True
                    Dim rec As New dalDrywallCost
                    Dim recDA As New dalDrywallCostDA
                    Me.frmPenetrationDescription.SelectedValue = dalFrameShared.frmDWDescr
                    ' Unlike damage and holes, the drywall costs come from the drywall cost record
                    ' looked up by id, not from amounts saved on the frame.
                    rec = recDA.GetByAssosiacId(dalFrameShared.frmDWDescr)
                    If Not IsNothing(rec) Then
                        Me.txtDWMaterial.Text = rec.MaterialCost
                        Me.txtDWLabor.Text = rec.LaborCost
                    End If
                Else
                    Me.pnlDryWallCost.Visible = False
                End If

            ElseIf String.Equals(dalFrameShared.frmDW, "Drawing Required", StringComparison.OrdinalIgnoreCase) Then

                Me.frmPenetration.SelectedIndex = 2
                flagextdes = 1
                Me.pnlDryWall.Visible = True

                'clean up previous select
                RemoveHandler Me.frmPenetrationDescription.SelectedIndexChanged, AddressOf Me.frmPenetrationDescription_SelectedIndexChanged

                If Not IsNothing(dalFrameShared.frmDWDescr) And dalFrameShared.frmDWDescr _
               <> String.Empty Then
                    Me.pnlDryWallCost.Visible = True
                    Dim rec As New dalDrywallCost
                    Dim recDA As New dalDrywallCostDA
                    Me.frmPenetrationDescription.SelectedValue = dalFrameShared.frmDWDescr
                    rec = recDA.GetByAssosiacId(dalFrameShared.frmDWDescr)
                    If Not IsNothing(rec) Then
                        Me.txtDWMaterial.Text = rec.MaterialCost
                        Me.txtDWLabor.Text = rec.LaborCost
                    End If
                Else

                    Me.frmPenetrationDescription.SelectedIndex = -1
                    Me.pnlDryWallCost.Visible = False

                End If

                AddHandler Me.frmPenetrationDescription.SelectedIndexChanged, AddressOf Me.frmPenetrationDescription_SelectedIndexChanged

            Else
                Me.frmPenetration.SelectedIndex = -1
                Me.pnlDryWall.Visible = False
                Me.pnlDryWallCost.Visible = False
                ' Only this fallback branch touches pnlFrameCustom, hiding it along with both
                ' drywall panels.
                Me.pnlFrameCustom.Visible = False
            End If

            Me.frmNotes.Text = dalFrameShared.frmNotes

            If dalFrameShared.frmCoordinator Then
                ' The coordinator answer maps True to the first item. The completion value is then
                ' matched by SelectedItem text, as with the sidelight and transom compliance
                ' combos.
                Me.cmbCoordinator.SelectedIndex = 0
                If Not IsNothing(dalFrameShared.frmCoordinatorCompl) And dalFrameShared.frmCoordinatorCompl _
                <> String.Empty Then
                    Me.cmbCoordinatorCompl.SelectedItem = dalFrameShared.frmCoordinatorCompl
                Else
                    Me.cmbCoordinatorCompl.SelectedIndex = -1
                End If
            Else
                Me.cmbCoordinator.SelectedIndex = 1
                Me.pnlCoordinatorCompl.Visible = False
                Me.pnlCoordinatorCost.Visible = False
            End If
        Catch ex As Exception
            ' Only the message is shown, and every step after the failing one in the Try is
            ' skipped.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

        ' The test parses as (value = String.Empty) = False, so it passes only for non-empty text.
        ' It sits outside this method's Try, so an error here reaches the Catch in Bind_Data.
        If Not IsNothing(dalFrameShared.frmCustomFrameExtension) And dalFrameShared.frmCustomFrameExtension = String.Empty = False Then
            Me.cmbCustomFrameExtension.SelectedItem = (dalFrameShared.frmCustomFrameExtension)
        End If

    End Sub

End Class
