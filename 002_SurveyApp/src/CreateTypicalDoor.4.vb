' Loads one opening from the dal*Shared holders into the CreateTypicalDoor wizard, keeps those
' holders in step as the user changes frame answers, and writes them back to the database.
' Bind_Data binds the lookup lists once through LoadLists and BindList. It then fills the controls
' with SetFrameValues, SetDoorValues and the hardware Set* pieces while formLoaded is False. The
' SelectedIndexChanged handlers copy each new frame choice, and the costs looked up for it, into
' dalFrameShared, and they show or hide the matching panels. SaveData reads the remaining answers
' from the controls and updates the four rows, and ClearFormValues empties the entries before
' another opening is bound.
Imports System.Data
Imports AFDSLM
Imports System.Windows.Forms


Partial Public Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

#Region "Private Methods"

    ''' <summary>
    ''' Copies the current opening from dalFacilityShared and dalFrameShared into the frame section.
    ''' Any exception inside the Try is shown in a message box and ends the remaining steps, so
    ''' later fields keep whatever they held before.
    ''' </summary>
    Private Sub SetFrameValues()
        ' Bind_Data calls this method inside its own Try. This inner Catch reports the error
        ' itself and lets the method return normally, so Bind_Data still goes on to SetDoorValues
        ' and the hardware steps.
        Try

#Region "Facility Information"

            Me.txtFacility.Text = dalFacilityShared.Facility
            Me.txtCompanyName.Text = dalFacilityShared.CompanyName
            Me.txtFacilityName.Text = dalFacilityShared.FacilityName
            Me.txtFloor.Text = dalFacilityShared.Floor
            Dim Alpha As String
            Dim Doorno As String
            ' Door is turned into text and the letter is appended. For example, door 12 with
            ' DoorAlpha "B" shows "12B" in the box and "Opening #:12B" on the label.
            Doorno = dalFacilityShared.Door.ToString
            Alpha = dalFacilityShared.DoorAlpha
            Me.txtDoor.Text = Doorno + Alpha
            Me.lblDoorNo.Text = "Opening #:" + Doorno + Alpha
            Me.txtPhase.Text = dalFacilityShared.PhaseId

#End Region

#Region "Frame Information"

            ' And does not short-circuit, so both sides run. VB compares a Nothing string as equal
            ' to String.Empty, so for Nothing the second side is False instead of throwing. The
            ' same test guards each stored text below.
            If Not IsNothing(dalFrameShared.frmType) And dalFrameShared.frmType <> String.Empty Then
                Dim frameType As New dalFrameType()
                Dim frameTypePresentation As New dalFrameTypeDA()
                ' The Description of the frame type row chooses the recert list for both combos,
                ' ignoring case. Single and Dutch get GetAllForSingleDoor, while Pair and Dual
                ' Egress get GetAll. Any other description, or a missing row, leaves both lists as
                ' they are.
                frameType = frameTypePresentation.GetByAssosiacId(dalFrameShared.frmType)
                If Not IsNothing(frameType) Then
                    If frameType.Description.Equals("Single", StringComparison.OrdinalIgnoreCase) Or frameType.Description.Equals("Dutch", StringComparison.OrdinalIgnoreCase) Then

                        ' Setting DataSource on a combo selects its first row, which would run
                        ' frmRecert_SelectedIndexChanged and overwrite dalFrameShared.frmRecert
                        ' with that row's id. The handler is detached until the list is bound and
                        ' reset to -1.
                        RemoveHandler frmRecert.SelectedIndexChanged, AddressOf frmRecert_SelectedIndexChanged

                        ' Frame Recert
                        Dim dtFrmRecert As New DataTable("frmRecert")
                        Dim frmCoordinatorDA1 As New dalRecertDA()
                        dtFrmRecert = frmCoordinatorDA1.GetAllForSingleDoor()
                        Me.frmRecert.DataSource = dtFrmRecert
                        Me.frmRecert.DisplayMember = "Description"
                        Me.frmRecert.ValueMember = "AssosiacId"
                        ' The list is left unselected here. The stored recert is applied further
                        ' down, after frmType has been set.
                        Me.frmRecert.SelectedIndex = -1
                        AddHandler frmRecert.SelectedIndexChanged, AddressOf frmRecert_SelectedIndexChanged

                        ' The door recert list is bound the same way, with
                        ' drRecert_SelectedIndexChanged detached around the bind.
                        RemoveHandler drRecert.SelectedIndexChanged, AddressOf drRecert_SelectedIndexChanged

                        ' Door Recert
                        Dim dtDoorRecert As New DataTable("drRecertTable")
                        Dim frmCoordinatorDA2 As New dalRecertDA()
                        dtDoorRecert = frmCoordinatorDA2.GetAllForSingleDoor()
                        Me.drRecert.DataSource = dtDoorRecert
                        Me.drRecert.DisplayMember = "Description"
                        Me.drRecert.ValueMember = "AssosiacId"
                        Me.drRecert.SelectedIndex = -1
                        AddHandler drRecert.SelectedIndexChanged, AddressOf drRecert_SelectedIndexChanged

                    ElseIf frameType.Description.Equals("Pair", StringComparison.OrdinalIgnoreCase) Then
                        ' Pair uses the full GetAll list for both frame and door recert.
                        RemoveHandler frmRecert.SelectedIndexChanged, AddressOf frmRecert_SelectedIndexChanged

                        ' Frame Recert
                        Dim dtFrmRecert As New DataTable("frmRecert")
                        Dim frmCoordinatorDA1 As New dalRecertDA()
                        dtFrmRecert = frmCoordinatorDA1.GetAll
                        Me.frmRecert.DataSource = dtFrmRecert
                        Me.frmRecert.DisplayMember = "Description"
                        Me.frmRecert.ValueMember = "AssosiacId"
                        Me.frmRecert.SelectedIndex = -1
                        AddHandler frmRecert.SelectedIndexChanged, AddressOf frmRecert_SelectedIndexChanged

                        RemoveHandler drRecert.SelectedIndexChanged, AddressOf drRecert_SelectedIndexChanged
                        ' Door Recert
                        Dim dtDoorRecert As New DataTable("drRecertTable")
                        Dim frmCoordinatorDA2 As New dalRecertDA()
                        dtDoorRecert = frmCoordinatorDA2.GetAll
                        Me.drRecert.DataSource = dtDoorRecert
                        Me.drRecert.DisplayMember = "Description"
                        Me.drRecert.ValueMember = "AssosiacId"
                        Me.drRecert.SelectedIndex = -1
                        AddHandler drRecert.SelectedIndexChanged, AddressOf drRecert_SelectedIndexChanged
                    ElseIf frameType.Description.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                        ' Dual Egress also hides the door handling panel. Nothing in
                        ' SetFrameValues makes that panel visible again.
                        Me.pnlDoorHandling.Visible = False
                        RemoveHandler frmRecert.SelectedIndexChanged, AddressOf frmRecert_SelectedIndexChanged

                        ' Frame Recert
                        Dim dtFrmRecert As New DataTable("frmRecert")

                        Dim frmCoordinatorDA1 As New dalRecertDA()
                        dtFrmRecert = frmCoordinatorDA1.GetAll
                        Me.frmRecert.DataSource = dtFrmRecert
                        Me.frmRecert.DisplayMember = "Description"
                        Me.frmRecert.ValueMember = "AssosiacId"
                        Me.frmRecert.SelectedIndex = -1

                        AddHandler frmRecert.SelectedIndexChanged, AddressOf frmRecert_SelectedIndexChanged

                        RemoveHandler drRecert.SelectedIndexChanged, AddressOf drRecert_SelectedIndexChanged
                        ' Door Recert
                        Dim dtDoorRecert As New DataTable("drRecertTable")
                        Dim frmCoordinatorDA2 As New dalRecertDA()
                        dtDoorRecert = frmCoordinatorDA2.GetAll
                        Me.drRecert.DataSource = dtDoorRecert
                        Me.drRecert.DisplayMember = "Description"
                        Me.drRecert.ValueMember = "AssosiacId"
                        Me.drRecert.SelectedIndex = -1
                        AddHandler drRecert.SelectedIndexChanged, AddressOf drRecert_SelectedIndexChanged

                    End If
                End If

                ' frmType's own handler is attached at this point. When this line changes the
                ' selection, frmType_SelectedIndexChanged stores the id and rebinds both recert
                ' lists through BindList. This is why the recert selection is restored later,
                ' after this line.
                Me.frmType.SelectedValue = dalFrameShared.frmType


                ' The coordinator panel shows whenever a frame type id is stored, even if the
                ' lookup above found no row.
                Me.pnlFrameCoordinator.Visible = True

            Else
                ' With no frame type stored, the list is cleared and the coordinator rows are
                ' hidden, along with their completion and cost rows.
                Me.frmType.SelectedIndex = -1
                Me.pnlFrameCoordinator.Visible = False
                Me.pnlCoordinatorCompl.Visible = False
                Me.pnlCoordinatorCost.Visible = False
            End If


            If Not IsNothing(dalFrameShared.frmSideLightCompl) And dalFrameShared.frmSideLightCompl <> String.Empty Then
                ' These completion combos are matched by the stored text through SelectedItem, not
                ' by an id.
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
                ' frmMater is a bound list, so the stored AssosiacId picks its row.
                Me.frmMater.SelectedValue = dalFrameShared.frmMaterials
            Else
                Me.frmMater.SelectedIndex = -1
            End If


            If Not IsNothing(dalFrameShared.frmLabel) And dalFrameShared.frmLabel <> String.Empty Then
                ' Setting the value runs frmLabel_SelectedIndexChanged, which already sets the
                ' condition row from the label text. This test also hides the row when the shown
                ' text is empty.
                Me.frmLabel.SelectedValue = dalFrameShared.frmLabel
                If Me.frmLabel.Text.Equals("N/R") Or Me.frmLabel.Text.Equals(String.Empty) Then
                    Me.pnlFrameLabelCondition.Visible = False
                End If
            Else
                Me.frmLabel.SelectedIndex = -1
            End If

            ' The list is cleared first, so no earlier choice remains when no recert is stored,
            ' and a stored id always counts as a new selection.
            Me.frmRecert.SelectedIndex = -1
            If Not IsNothing(dalFrameShared.frmRecert) And dalFrameShared.frmRecert <> String.Empty Then
                Dim recert As New dalRecert()
                Dim recertPre As New dalRecertDA()
                recert = recertPre.GetByAssosiacId(dalFrameShared.frmRecert)
                If Not IsNothing(recert) Then
                    Me.frmRecert.SelectedText = recert.Description

                End If
                ' frmRecert_SelectedIndexChanged is attached again here. It runs on this selection
                ' and writes the same id back into dalFrameShared.frmRecert.
                Me.frmRecert.SelectedValue = dalFrameShared.frmRecert
            Else
                Me.frmRecert.SelectedIndex = -1
            End If


            ' There is no else branch, so with no stored glass type the transom list keeps
            ' whatever selection it had.
            If Not IsNothing(dalFrameShared.frmTransomWireGlass) And dalFrameShared.frmTransomWireGlass <> String.Empty Then
                Me.cmbTransomMaterialType.SelectedValue = dalFrameShared.frmTransomWireGlass
            End If

            If Not IsNothing(dalFrameShared.frmSideLightType) And dalFrameShared.frmSideLightType <> String.Empty Then
                ' The side light material panel follows whether a type is stored, not the side
                ' light answer further down.
                Me.cmbSideLightMaterialType.SelectedValue = dalFrameShared.frmSideLightType
                Me.pnlSideLightMaterial.Visible = True
            Else
                Me.pnlSideLightMaterial.Visible = False
            End If

            ' The Boolean maps to the Yes/No list, Yes at index 0 and No at index 1. SaveData
            ' turns the same index back into frmTransom. When the index changes,
            ' frmTrans_SelectedIndexChanged also runs and sets the same row visibility.
            If dalFrameShared.frmTransom = False Then
                Me.pnlFrameTransomRow.Visible = False
                frmTrans.SelectedIndex = 1
            Else
                frmTrans.SelectedIndex = 0
                Me.pnlFrameTransomRow.Visible = True
            End If

            ' Same mapping for the side light: True selects index 0 and shows the row, while False
            ' selects index 1.
            If dalFrameShared.frmSideLight = False Then
                Me.pnlFrameSideLightRow.Visible = False
                frmSideLight.SelectedIndex = 1
            Else
                frmSideLight.SelectedIndex = 0
                Me.pnlFrameSideLightRow.Visible = True
            End If


#Region "Hide the frame damage cost on loading the page"

            ' For a door flagged new in AppUtility, the damage panels start hidden. The damage
            ' answer below shows them again only when a description is stored under "Yes".
            If AppUtility.IsNewDoor = True Or AppUtility.IsNewDoor1 = True Then
                Me.pnlFrameDamageCost.Visible = False
                Me.pnlFrameDamageCost.Visible = False
                Me.pnlFrameDamage.Visible = False
            End If

#End Region


            ' The description handler would replace the stored material and labor amounts with the
            ' cost table's current ones. It is detached while the stored damage is applied, so the
            ' stored amounts are the ones shown. It is reattached after the damage block.
            RemoveHandler frmDmgDescription.SelectedIndexChanged, AddressOf frmDmgDescription_SelectedIndexChanged

            ' The stored text maps "Yes" to 0, "No" to 1 and "Replace" to 2, with exact case. Any
            ' other value, Nothing included, leaves the combo untouched.
            If dalFrameShared.frmDamage = "Yes" Then

                ' If the index changes, frmDamage_SelectedIndexChanged also runs and opens the
                ' description row.
                Me.frmDamage.SelectedIndex = 0
                ' A "Yes" with no description stored opens the damage row but keeps its cost row
                ' hidden.
                If Not IsNothing(dalFrameShared.frmDamageDescr) And dalFrameShared.frmDamageDescr <> String.Empty Then
                    Me.pnlFrameDamage.Visible = True
                    Me.pnlFrameDamageCost.Visible = True
                    Dim dmgCost As New dalDamageCost()
                    Dim dmgCostPre As New dalDamageCostDA()
                    dmgCost = dmgCostPre.GetByAssosiacId(dalFrameShared.frmDamageDescr)
                    If Not IsNothing(dmgCost) Then
                        Me.frmDmgDescription.SelectedText = dmgCost.Description
                    End If
                    Me.frmDmgDescription.SelectedValue = dalFrameShared.frmDamageDescr
                    Me.frmDmgMaterialCost.Text = dalFrameShared.frmDamageMaterial
                    Me.frmDmgLaborCost.Text = dalFrameShared.frmDamageLabor
                    ' Val reads empty text as zero and keeps cents. For example, "120" and "45"
                    ' show "Total : 165".
                    Me.frmDamagedTotalCost.Text = "Total : " + (CDec(Val(dalFrameShared.frmDamageMaterial)) + CDec(Val(dalFrameShared.frmDamageLabor))).ToString()
                Else
                    Me.pnlFrameDamageCost.Visible = False
                End If


            ElseIf dalFrameShared.frmDamage = "No" Then
                Me.pnlFrameDamage.Visible = False
                ' When the index changes to 1 or 2, frmDamage_SelectedIndexChanged also sets
                ' frmDamageDescr, frmDamageMaterial and frmDamageLabor to Nothing in
                ' dalFrameShared.
                Me.frmDamage.SelectedIndex = 1
            ElseIf dalFrameShared.frmDamage = "Replace" Then
                Me.pnlFrameDamage.Visible = False
                Me.frmDamage.SelectedIndex = 2
            End If

            AddHandler frmDmgDescription.SelectedIndexChanged, AddressOf frmDmgDescription_SelectedIndexChanged

            ' The holes panels are shown even when no description is stored. The total below then
            ' counts empty or non-numeric material and labor text as 0, just as the damage total does.
            If dalFrameShared.frmExHoles = True Then
                ' The index change runs frmHoles_SelectedIndexChanged, which also shows
                ' pnlExcessiveHoles.
                Me.frmHoles.SelectedIndex = 0
                Me.pnlExcessiveHoles.Visible = True
                Me.pnlExcessiveHolesCost.Visible = True
                Dim cost As New dalExcessiveCost()
                Dim costPre As New dalExcessiveCostDA()
                cost = costPre.GetByAssosiacId(dalFrameShared.frmExHolesDescr)
                If Not IsNothing(cost) Then
                    Me.frmHolesDescription.SelectedText = cost.Description
                End If

                ' frmHolesDescription's handler stays attached here. When this line changes the
                ' selection and the id is found, the handler writes the cost table's amounts into
                ' frmExHolesMaterial and frmExHolesLabor before the two lines below read them.
                Me.frmHolesDescription.SelectedValue = dalFrameShared.frmExHolesDescr
                Me.frmExcMaterialCost.Text = dalFrameShared.frmExHolesMaterial
                Me.frmExcLaborCost.Text = dalFrameShared.frmExHolesLabor
                Me.frmExcTotalCost.Text = "Total : " + (CDec(Val(dalFrameShared.frmExHolesMaterial)) + CDec(Val(dalFrameShared.frmExHolesLabor))).ToString()
            Else
                ' Moving to index 1 runs frmHoles_SelectedIndexChanged, which sets frmExHolesDescr
                ' to Nothing.
                Me.frmHoles.SelectedIndex = 1
                Me.pnlExcessiveHoles.Visible = False
                Me.pnlExcessiveHolesCost.Visible = False

            End If

            If AppUtility.IsNewDoor = True Or AppUtility.IsNewDoor1 = True Then
                ' A new door leaves the holes question unanswered. The handler ignores -1, so the
                ' panel states set above stay. SaveData later reads index -1 as frmExHoles False.
                Me.frmHoles.SelectedIndex = -1
            End If

            ' The answer is reset to -1 with its handler off. Each index set below is then a
            ' change and runs frmPenetration_SelectedIndexChanged, which writes the item text into
            ' frmDW and sets the drywall panels.
            RemoveHandler frmPenetration.SelectedIndexChanged, AddressOf frmPenetration_SelectedIndexChanged
            Me.frmPenetration.SelectedIndex = -1
            AddHandler frmPenetration.SelectedIndexChanged, AddressOf frmPenetration_SelectedIndexChanged

            ' A frmDW of Nothing falls through to the last branch. The indexes assume the list
            ' order yes = 0, no = 1, Drawing Required = 2.
            If String.Equals(dalFrameShared.frmDW, "yes", StringComparison.OrdinalIgnoreCase) Then
                Me.pnlDryWallCost.Visible = False
                ' Index 0 also makes the handler set frmDWDescr to Nothing.
                frmPenetration.SelectedIndex = 0
                flagextdes = 1
                flag1 = 1
                Me.pnlDryWall.Visible = False
            ElseIf String.Equals(dalFrameShared.frmDW, "no", StringComparison.OrdinalIgnoreCase) Then
                frmPenetration.SelectedIndex = 1
                flagextdes = 1
                Me.pnlDryWall.Visible = True
                ' The description list is cleared with its handler off, so selecting the stored id
                ' below registers as a change.
                RemoveHandler frmPenetrationDescription.SelectedIndexChanged, _
                        AddressOf frmPenetrationDescription_SelectedIndexChanged

                Me.frmPenetrationDescription.SelectedIndex = -1

                AddHandler frmPenetrationDescription.SelectedIndexChanged, _
                       AddressOf frmPenetrationDescription_SelectedIndexChanged

                If Not IsNothing(dalFrameShared.frmDWDescr) And dalFrameShared.frmDWDescr <> String.Empty Then
                    Me.pnlDryWallCost.Visible = True
                    Dim cost As New dalDrywallCost()
                    Dim costPre As New dalDrywallCostDA()
                    ' The handler is attached again at this point. Selecting the stored id runs
                    ' frmPenetrationDescription_SelectedIndexChanged, which fills both cost boxes
                    ' and frmDWDescr. The lookup just after fills the same boxes from the same
                    ' row.
                    Me.frmPenetrationDescription.SelectedValue = dalFrameShared.frmDWDescr
                    cost = costPre.GetByAssosiacId(dalFrameShared.frmDWDescr)
                    If Not IsNothing(cost) Then
                        Me.txtDWMaterial.Text = cost.MaterialCost
                        Me.txtDWLabor.Text = cost.LaborCost
                    End If

                Else
                    Me.pnlDryWallCost.Visible = False

                End If


            ElseIf String.Equals(dalFrameShared.frmDW, "Drawing Required", StringComparison.OrdinalIgnoreCase) Then
                frmPenetration.SelectedIndex = 2
                flagextdes = 1
                Me.pnlDryWall.Visible = True
                ' In this branch the description handler stays detached until the branch ends.
                ' Selecting the stored id therefore does not run it, and only the lookup that
                ' follows fills the cost boxes.
                RemoveHandler frmPenetrationDescription.SelectedIndexChanged, _
                        AddressOf frmPenetrationDescription_SelectedIndexChanged


                If Not IsNothing(dalFrameShared.frmDWDescr) And dalFrameShared.frmDWDescr <> String.Empty Then
                    Me.pnlDryWallCost.Visible = True
                    Dim cost As New dalDrywallCost()
                    Dim costPre As New dalDrywallCostDA()

                    Me.frmPenetrationDescription.SelectedValue = dalFrameShared.frmDWDescr


                    cost = costPre.GetByAssosiacId(dalFrameShared.frmDWDescr)
                    If Not IsNothing(cost) Then
                        Me.txtDWMaterial.Text = cost.MaterialCost
                        Me.txtDWLabor.Text = cost.LaborCost
                    End If
                Else
                    Me.frmPenetrationDescription.SelectedIndex = -1
                    Me.pnlDryWallCost.Visible = False

                End If
                AddHandler frmPenetrationDescription.SelectedIndexChanged, _
                        AddressOf frmPenetrationDescription_SelectedIndexChanged
            Else
                ' A frmDW of Nothing or any unmatched text leaves the penetration question
                ' unanswered and hides the drywall and custom frame panels.
                frmPenetration.SelectedIndex = -1
                Me.pnlDryWall.Visible = False
                Me.pnlDryWallCost.Visible = False

                Me.pnlFrameCustom.Visible = False
            End If

            ' The notes are copied as stored. A Nothing value shows an empty box.
            Me.frmNotes.Text = dalFrameShared.frmNotes

#End Region

#Region "Frame Coordination Contacted"

            ' The Boolean maps to the Yes/No list at index 0 and 1. The completion answer is
            ' restored only under Yes.
            If dalFrameShared.frmCoordinator = True Then

                cmbCoordinator.SelectedIndex = 0


                If Not IsNothing(dalFrameShared.frmCoordinatorCompl) And dalFrameShared.frmCoordinatorCompl <> String.Empty Then

                    ' The completion list holds plain text items, so the stored text itself is
                    ' selected.
                    Me.cmbCoordinatorCompl.SelectedItem = dalFrameShared.frmCoordinatorCompl
                Else
                    Me.cmbCoordinatorCompl.SelectedIndex = -1
                End If

            Else
                cmbCoordinator.SelectedIndex = 1
                ' No hides the completion and cost rows. Yes leaves their visibility as the frame
                ' type step set it.
                Me.pnlCoordinatorCompl.Visible = False
                Me.pnlCoordinatorCost.Visible = False
            End If

#End Region
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' This step sits outside the Try, so it runs even after an error above. An error here
        ' reaches Bind_Data's Catch instead, which skips SetDoorValues and every step after it.
        If Not IsNothing(dalFrameShared.frmCustomFrameExtension) And dalFrameShared.frmCustomFrameExtension <> String.Empty Then
            Me.cmbCustomFrameExtension.SelectedItem = dalFrameShared.frmCustomFrameExtension
        End If

    End Sub

    ''' <summary>
    ''' Saves the typical opening: the dal*Shared holders go to its tblFacility, tblFrame, tblDoor and
    ''' tblHardware rows, made when it was created and keyed by the ids SearchLoad.LoadData set. The
    ''' answers no handler copies into the holders are read from their combos first, and the costs from
    ''' the boxes that show them. Throws when a row was not written, so callers do not report a save.
    ''' </summary>
    Public Sub SaveData()
        ' An unanswered list has index -1, which stores False the same as No. For example, a new
        ' door's holes question, left at -1 by SetFrameValues, saves as no excessive holes.
        dalFrameShared.frmTransom = frmTrans.SelectedIndex = 0
        dalFrameShared.frmSideLight = frmSideLight.SelectedIndex = 0
        dalFrameShared.frmExHoles = frmHoles.SelectedIndex = 0
        ' The Text of frmDamage is the word SetFrameValues later compares with "Yes", "No" and
        ' "Replace". It is empty when the question is unanswered.
        dalFrameShared.frmDamage = frmDamage.Text
        dalDoorShared.drExMargin = drExcessive.Text
        dalDoorShared.drExUnderCut = drUndercut.Text
        dalHardwareShared.hwSelfClosing = HrdSelfClose.Text
        dalHardwareShared.hwSelfLatching = HrdSelfLatching.Text
        dalHardwareShared.hwMissingScrews = HrdScrews.Text
        dalHardwareShared.hwFirePen = HrdPin.Text
        dalHardwareShared.hwULLabel = HrdULLabel.Text
        ' The thru-bolt answer is the bound AssosiacId through SelectedValue, not the shown text
        ' like the answers above it. It is Nothing when nothing is selected.
        dalHardwareShared.hwThruBolt = HrdThrubolts.SelectedValue
        ' The door cost boxes are copied as typed text, so empty or non-numeric text is stored as
        ' it is.
        dalDoorShared.drDamageMaterial = drDmgMaterialCost.Text
        dalDoorShared.drDamageLabor = drDmgLaborCost.Text
        dalDoorShared.drExUnderCutMaterial = drBtmMaterialCost.Text
        dalDoorShared.drExUnderCutLabor = drBtmLaborCost.Text
        dalHardwareShared.hwHingeCost = ShownCost(dalHardwareShared.hwHingeCost, txtHingeCost)
        dalHardwareShared.hwHingeLabor = ShownCost(dalHardwareShared.hwHingeLabor, hingeLabor)
        dalHardwareShared.hwCloserCost = ShownCost(dalHardwareShared.hwCloserCost, txtCloserCost)
        dalHardwareShared.hwCloserLabor = ShownCost(dalHardwareShared.hwCloserLabor, txtCloserLabor)
        dalHardwareShared.hwLocksCost = ShownCost(dalHardwareShared.hwLocksCost, repairlockCost)
        dalHardwareShared.hwLocksLabor = ShownCost(dalHardwareShared.hwLocksLabor, repairlockLabor)
        dalHardwareShared.hwProtectionCost = ShownCost(dalHardwareShared.hwProtectionCost, protectionCost)
        dalHardwareShared.hwProtectionLabor = ShownCost(dalHardwareShared.hwProtectionLabor, protectionLabor)
        dalHardwareShared.hwStopsCost = ShownCost(dalHardwareShared.hwStopsCost, hrdstopCost)
        dalHardwareShared.hwStopsLabor = ShownCost(dalHardwareShared.hwStopsLabor, hrdstopLabor)
        dalHardwareShared.hwDrBottomCost = ShownCost(dalHardwareShared.hwDrBottomCost, hrdDrBtmCost)
        dalHardwareShared.hwDrBottomLabor = ShownCost(dalHardwareShared.hwDrBottomLabor, hrdDrBtmLabor)
        ' All four Update calls run, in order facility, frame, door, hardware, before the result
        ' is checked. For one row each, the sum is 4. If, for example, the door update returns 0
        ' and the others return 1, saved is 3 and the method throws after the other three updates
        ' were already sent.
        Dim saved As Integer = New dalFacilityDA().Update(FromShared(GetType(dalFacilityShared), New dalFacility)) + _
            New dalFrameDA().Update(FromShared(GetType(dalFrameShared), New dalFrame)) + _
            New dalDoorDA().Update(FromShared(GetType(dalDoorShared), New dalDoor)) + _
            New dalHardwareDA().Update(FromShared(GetType(dalHardwareShared), New dalHardware))
        If saved < 4 Then
            Throw New ApplicationException("The typical opening could not be saved.")
        End If
    End Sub

    Private Sub CreateTypicalDoor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load binds straight from the holders, so they must hold the opening before the form is
        ' shown.
        Bind_Data()
    End Sub

    ''' <summary>Closing saves the typical opening (Survey_Detail_Form_FormClosing).</summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the form from the dal*Shared holders, as Survey_Detail_Form.Bind_Data does. The lists are
    ''' bound on the first call so the stored ids can be selected; formLoaded stays False meanwhile so
    ''' no prompt opens. The compliance combos go before the Set* pieces, which read them.
    ''' </summary>
    Public Sub Bind_Data()
        formLoaded = False
        Try
            ' _ItemDA doubles as the first-call marker. It is created once, before LoadLists,
            ' whose hardware loop needs it. Later calls skip LoadLists, so the plain item lists
            ' are not filled twice, and stored values are selected in the lists already bound.
            If IsNothing(_ItemDA) Then
                _ItemDA = New dalItemDA
                LoadLists()
            End If
            ' Frame values come first. SetFrameValues catches most of its own errors, so a frame
            ' failure usually still lets the door and hardware steps run.
            SetFrameValues()
            SetDoorValues()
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
            ' Door bottom, pair hardware, exit device and the fixed answers have no Set* piece.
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
            ' The hardware notes are copied as stored. A Nothing value shows an empty box.
            HrdNotes.Text = dalHardwareShared.hwNotes
        Catch ex As Exception
            ' In a Catch, VB's Err object holds the caught exception, so the box shows its number
            ' and message. The steps after the failing one are skipped.
            MsgBox(Err.Number & " " & Err.Description)
        End Try
        ' formLoaded becomes True on both paths, after an error as well as after a full bind.
        formLoaded = True
    End Sub

    Private Sub LoadLists()
        ' Each BindList leaves its list bound by AssosiacId with nothing selected and no handler
        ' run.
        BindList(frmType, New dalFrameTypeDA().GetAll())
        BindList(frmMater, New dalFrameMaterialDA().GetAll())
        BindList(frmLabel, New dalFrameLabelDA().GetAll())
        BindList(frmDmgDescription, New dalDamageCostDA().GetAll())
        BindList(frmHolesDescription, New dalExcessiveCostDA().GetAll())
        BindList(frmPenetrationDescription, New dalDrywallCostDA().GetAll())
        BindList(cmbTransomMaterialType, New dalFrameGlassTypeDA().GetAll())
        BindList(cmbSideLightMaterialType, New dalFrameSideLightTypeDA().GetAll())
        BindList(drMater, New dalDoorMaterialDA().GetAll())
        BindList(drHand, New dalDoorHandlingDA().GetAll())
        BindList(drLabel, New dalDoorLabelDA().GetAll())
        BindList(cmbDoorHeight, New dalDoorHeightDA().GetAll())
        BindList(DoorDmgDescription, New dalDoorDamageCostDA().GetAll())
        BindList(DoorbtmDescription, New dalDoorBottomCostDA().GetAll())
        BindList(ExcMrgndescription, New dalExcessiveMarginCostDA().GetAll())
        BindList(cmbDoorMaterialType, New dalDoorMaterialTypeDA().GetAll())
        BindList(cmbSignageDescription, New dalDoorSignageDA().GetAll())
        BindList(drCompl, New dalDoorVisionCostDA().GetAll())
        ' These three combos get plain items, the values of GetAllList, instead of a bound table.
        ' They are selected by text, and they would gain duplicate items if this method ran twice.
        cmbDoorSize.Items.AddRange(New dalDoorSizeDA().GetAllList().Values.ToArray())
        cmbExMarginSize.Items.AddRange(New dalDoorExcessiveMarginSizeDA().GetAllList().Values.ToArray())
        cmbExUnderCutSize.Items.AddRange(New dalDoorExcessiveUnderCutSizeDA().GetAllList().Values.ToArray())
        ' Hardware rows in Item.ItemType order (Hinge = 1 ... FirePin = 11); adjustments share the number.
        Dim items() As ComboBox = {HrdHinge, hrdCloser, hrdRepairLock, hrdProtection, hrdStop, hrdDoorBottom, hrdPair, hrdDevice, cmbSealIntegrity, cmbHss2000, cmbFirePinIntegrity}
        ' The eight adjustment lists pair with the first eight item lists by position. The last
        ' three item lists, seal integrity, Hss2000 and fire pin, have no adjustment list.
        Dim adjustments() As ComboBox = {cmbHingeAdjustment, cmbCloserAdjustment, cmbLockAdjustment, cmbProtectionAdjustment, cmbStopAdjustment, cmbDoorBottomAdjustment, cmbPairHardwareAdjustment, cmbExitDeviceAdjustment}
        ' For example, i = 5 binds hrdDoorBottom to item type 6 and cmbDoorBottomAdjustment to
        ' adjustment type 6. i = 9 binds cmbHss2000 to type 10 only, since 9 is not below 8.
        For i As Integer = 0 To items.Length - 1
            ' Item lists show the itemDescription column. Every other list uses the default
            ' Description.
            BindList(items(i), _ItemDA.GetAllByItemType(i + 1), "itemDescription")
            If i < adjustments.Length Then
                BindList(adjustments(i), New dalAdjustmentDA().GetAllByType(i + 1))
            End If
        Next
        BindList(cmbAuxHardwareCategory, New dalAuxHardwareDA().GetAll())
        BindList(HrdThrubolts, New dalThruBoltCostDA().GetAll())
    End Sub

    ''' <summary>
    ''' Binds the list by AssosiacId with nothing selected. Its Handles handlers are detached meanwhile (its
    ''' WithEvents field is emptied), as Survey_Detail_Form.BindList detaches its handler.
    ''' </summary>
    Private Sub BindList(ByVal combo As ComboBox, ByVal table As DataTable, Optional ByVal display As String = "Description")
        ' Each combo passed in must have a Name equal to a non-public instance property of this
        ' form. Otherwise GetProperty returns Nothing and the next line throws.
        Dim field As Reflection.PropertyInfo = GetType(CreateTypicalDoor).GetProperty(combo.Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Emptying the member detaches every Handles handler. The DataSource assignment, which
        ' selects the first row, and the reset to -1 then run no handler.
        field.SetValue(Me, Nothing, Nothing)
        combo.DataSource = table
        combo.DisplayMember = display
        combo.ValueMember = "AssosiacId"
        combo.SelectedIndex = -1
        ' Putting the same control back reattaches its Handles handlers.
        field.SetValue(Me, combo, Nothing)
    End Sub

    ''' <summary>
    ''' Empties the frame, door and hardware entries before another opening is loaded, as
    ''' Survey_Detail_Form.ClearFormValues does; Bind_Data refills the facility fields.
    ''' </summary>
    Public Sub ClearFormValues()
        Try
            ' Each wizard step's whole control tree is walked, so entries on every page are
            ' cleared.
            For Each wizardStep As Control In WizardControl1.WizardSteps
                ClearEntries(wizardStep)
            Next
            ' The cost totals are Labels, which ClearEntries does not touch, so they are emptied
            ' here.
            For Each total As Label In {frmDamagedTotalCost, frmExcTotalCost, drDmgTotalCost, drBtmTotalCost, ExcMrgnTotalCost, drSignageTotalCost, lblVisionLightCostTotal}
                total.Text = String.Empty
            Next
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub ClearEntries(ByVal parent As Control)
        For Each c As Control In parent.Controls
            ' Handlers stay attached while clearing. Each handler in this file ignores index -1 or
            ' a Nothing SelectedValue, so clearing writes nothing into the holders through them.
            If TypeOf c Is ComboBox Then
                CType(c, ComboBox).SelectedIndex = -1
            End If
            If TypeOf c Is ComboBox Or TypeOf c Is TextBox Then
                c.Text = String.Empty
            End If
            ' The recursion reaches controls nested in panels and other containers at any depth.
            ClearEntries(c)
        Next
    End Sub

    Private Sub frmRecert_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmRecert.SelectedIndexChanged
        ' Index -1 gives a Nothing SelectedValue and is skipped, so clearing the list keeps the
        ' stored recert id.
        If Not IsNothing(frmRecert.SelectedValue) Then
            dalFrameShared.frmRecert = frmRecert.SelectedValue.ToString()
        End If
    End Sub

    ''' <summary>Shows and stores the cost of the chosen frame damage.</summary>
    Private Sub frmDmgDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmDmgDescription.SelectedIndexChanged
        If Not IsNothing(frmDmgDescription.SelectedValue) Then
            ' The cost row is looked up by the chosen id, and an id with no row changes nothing.
            ' For example, material 80 and labor 40 show "Total : 120". Both amounts go into
            ' dalFrameShared as text, which SetFrameValues later reads back with Val.
            Dim cost As dalDamageCost = New dalDamageCostDA().GetByAssosiacId(frmDmgDescription.SelectedValue.ToString())
            If Not IsNothing(cost) Then
                pnlFrameDamageCost.Visible = True
                frmDmgMaterialCost.Text = cost.MaterialCost.ToString()
                frmDmgLaborCost.Text = cost.LaborCost.ToString()
                frmDamagedTotalCost.Text = "Total : " & (cost.MaterialCost + cost.LaborCost).ToString()
                dalFrameShared.frmDamageDescr = frmDmgDescription.SelectedValue.ToString()
                dalFrameShared.frmDamageMaterial = frmDmgMaterialCost.Text
                dalFrameShared.frmDamageLabor = frmDmgLaborCost.Text
            End If
        End If
    End Sub

    ''' <summary>Yes (index 0) needs no drywall work; No and Drawing Required show its description row.</summary>
    Private Sub frmPenetration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmPenetration.SelectedIndexChanged
        If frmPenetration.SelectedIndex <> -1 Then
            ' frmDW stores the item text, which SetFrameValues matches against yes, no and Drawing
            ' Required, ignoring case.
            dalFrameShared.frmDW = frmPenetration.SelectedItem.ToString()
            ' Index 1 or 2 shows the description row. Index 0 hides both drywall rows and drops
            ' the description id.
            pnlDryWall.Visible = frmPenetration.SelectedIndex > 0
            If frmPenetration.SelectedIndex = 0 Then
                pnlDryWallCost.Visible = False
                dalFrameShared.frmDWDescr = Nothing
            End If
        End If
    End Sub

    Private Sub frmPenetrationDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmPenetrationDescription.SelectedIndexChanged
        If Not IsNothing(frmPenetrationDescription.SelectedValue) Then
            ' Only the id goes into the holder, and the amounts stay in the boxes. SetFrameValues
            ' looks the amounts up again from the id.
            Dim cost As dalDrywallCost = New dalDrywallCostDA().GetByAssosiacId(frmPenetrationDescription.SelectedValue.ToString())
            If Not IsNothing(cost) Then
                pnlDryWallCost.Visible = True
                txtDWMaterial.Text = cost.MaterialCost.ToString()
                txtDWLabor.Text = cost.LaborCost.ToString()
                dalFrameShared.frmDWDescr = frmPenetrationDescription.SelectedValue.ToString()
            End If
        End If
    End Sub

    ''' <summary>Stores the frame type and rebinds both recert lists for it, as in SetFrameValues.</summary>
    Private Sub frmType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmType.SelectedIndexChanged
        If Not IsNothing(frmType.SelectedValue) Then
            dalFrameShared.frmType = frmType.SelectedValue.ToString()
            ' GetItemText returns the shown Description, compared here with exact case. Single and
            ' Dutch get the single-door recert list, and every other type gets the full list.
            ' BindList runs no handler, so dalFrameShared.frmRecert keeps its previous id while
            ' both lists show nothing selected.
            Dim frameType As String = frmType.GetItemText(frmType.SelectedItem)
            If frameType = "Single" Or frameType = "Dutch" Then
                BindList(frmRecert, New dalRecertDA().GetAllForSingleDoor())
                BindList(drRecert, New dalRecertDA().GetAllForSingleDoor())
            Else
                BindList(frmRecert, New dalRecertDA().GetAll())
                BindList(drRecert, New dalRecertDA().GetAll())
            End If
        End If
    End Sub

    Private Sub frmMater_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmMater.SelectedIndexChanged
        ' The material id is stored only for a real selection. Index -1 is skipped.
        If Not IsNothing(frmMater.SelectedValue) Then
            dalFrameShared.frmMaterials = frmMater.SelectedValue.ToString()
        End If
    End Sub

    ''' <summary>A not-rated (N/R) frame label has no label condition row.</summary>
    Private Sub frmLabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmLabel.SelectedIndexChanged
        If Not IsNothing(frmLabel.SelectedValue) Then
            dalFrameShared.frmLabel = frmLabel.SelectedValue.ToString()
            ' Any label other than an exact "N/R" shows the condition row again.
            pnlFrameLabelCondition.Visible = Not frmLabel.GetItemText(frmLabel.SelectedItem).Equals("N/R")
        End If
    End Sub

    Private Sub cmbTransomMaterialType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTransomMaterialType.SelectedIndexChanged
        ' The transom glass id is stored only for a real selection, so clearing the list keeps the
        ' stored value.
        If Not IsNothing(cmbTransomMaterialType.SelectedValue) Then
            dalFrameShared.frmTransomWireGlass = cmbTransomMaterialType.SelectedValue.ToString()
        End If
    End Sub

    ''' <summary>A transom or side light answered Yes (index 0) opens its row.</summary>
    Private Sub frmTrans_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmTrans.SelectedIndexChanged
        If frmTrans.SelectedIndex <> -1 Then
            ' This is the same index that SaveData maps to frmTransom, with Yes at index 0.
            pnlFrameTransomRow.Visible = frmTrans.SelectedIndex = 0
        End If
    End Sub

    Private Sub frmSideLight_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmSideLight.SelectedIndexChanged
        If frmSideLight.SelectedIndex <> -1 Then
            ' This is the same index that SaveData maps to frmSideLight, with Yes at index 0.
            pnlFrameSideLightRow.Visible = frmSideLight.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>Damage Yes opens its description; No closes it and drops the damage item.</summary>
    Private Sub frmDamage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmDamage.SelectedIndexChanged
        If frmDamage.SelectedIndex <> -1 Then
            ' Yes at index 0 opens the description row. No and Replace close the description and
            ' cost rows and drop the stored description and both amounts.
            pnlFrameDamage.Visible = frmDamage.SelectedIndex = 0
            If frmDamage.SelectedIndex > 0 Then
                pnlFrameDamageCost.Visible = False
                dalFrameShared.frmDamageDescr = Nothing
                dalFrameShared.frmDamageMaterial = Nothing
                dalFrameShared.frmDamageLabor = Nothing
            End If
        End If
    End Sub

    Private Sub frmHoles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmHoles.SelectedIndexChanged
        If frmHoles.SelectedIndex <> -1 Then
            ' Yes at index 0 opens the holes row. Only No, index 1, hides the cost row and drops
            ' the description id. The stored holes amounts are left as they were.
            pnlExcessiveHoles.Visible = frmHoles.SelectedIndex = 0
            If frmHoles.SelectedIndex = 1 Then
                pnlExcessiveHolesCost.Visible = False
                dalFrameShared.frmExHolesDescr = Nothing
            End If
        End If
    End Sub

    ''' <summary>Shows and stores the cost of the chosen excessive holes repair.</summary>
    Private Sub frmHolesDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmHolesDescription.SelectedIndexChanged
        If Not IsNothing(frmHolesDescription.SelectedValue) Then
            ' The cost row is looked up by the chosen id, and an id with no row changes nothing.
            ' For example, 25 and 10 show "Total : 35", and both amounts are stored as text next
            ' to the id.
            Dim cost As dalExcessiveCost = New dalExcessiveCostDA().GetByAssosiacId(frmHolesDescription.SelectedValue.ToString())
            If Not IsNothing(cost) Then
                pnlExcessiveHolesCost.Visible = True
                frmExcMaterialCost.Text = cost.MaterialCost.ToString()
                frmExcLaborCost.Text = cost.LaborCost.ToString()
                frmExcTotalCost.Text = "Total : " & (cost.MaterialCost + cost.LaborCost).ToString()
                dalFrameShared.frmExHolesDescr = frmHolesDescription.SelectedValue.ToString()
                dalFrameShared.frmExHolesMaterial = frmExcMaterialCost.Text
                dalFrameShared.frmExHolesLabor = frmExcLaborCost.Text
            End If
        End If
    End Sub

#End Region


End Class
