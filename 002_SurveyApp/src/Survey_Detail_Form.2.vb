' Saves the current opening when the wizard finishes, then opens EnterDoor and lays the form out
' again for the next door. SaveData copies combo answers and shown costs into the shared holders
' dalFrameShared, dalDoorShared and dalHardwareShared. It then writes the facility, frame, door
' and hardware rows in that order, each built from its holder by FromShared. SetNotRated resets
' the label, hardware and door answers according to the frame label and the AppUtility new-door
' flags. Errors in each routine are caught and shown in a message box rather than passed on.
Imports DALFacility
Imports DALSync
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports AFDSLM

Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SaveData handles its own errors, so EnterDoor still opens after a failed save. The
    ''' AppUtility flags are read only after the dialog closes, so they reflect whatever is set once
    ''' it returns.
    ''' </summary>
    Private Sub WizardControl1_FinishButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardControl1.FinishButtonClick
        Try

            SaveData()

            EnterDoor.ShowDialog(Me)

            If AppUtility.IsNewDoor1 Then
                Me.pnlFrameDamage.Visible = False
            End If

            If AppUtility.IsTypicalNewDoor Then
                SetTabForTypicalNewDoor()
                ' The flag is cleared right after use, so the typical-new-door layout is applied
                ' once for each time the dialog sets it.
                AppUtility.IsTypicalNewDoor = False
            End If

            LoadPhase()

        Catch ex As Exception
            ' Inside the Catch, the VB Err object describes the same exception as ex.
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' A frame label of "N/R" gives the door the same label. It answers the hardware items with
    ''' "N/A", hides their cost and detail panels, and puts all four door checks on index 2.
    ''' Otherwise answers are cleared, but only when either new-door flag is set; a rated existing
    ''' door keeps its answers.
    ''' </summary>
    Public Sub SetNotRated()

        'Not rated option
        If Me.frmLabel.Text.Equals("N/R") Then
            Me.drLabel.Text = "N/R"

            Me.pnlDoorLabelCondition.Visible = False

            Me.pnlDoorPressure.Visible = True
            Me.drPressure.SelectedIndex = 2
            hrdCloser.Text = "N/A"
            Me.pnlCloserCost.Visible = False
            Me.pnlCloserFinishes.Visible = False
            Me.pnlCloserAdjustment.Visible = False
            Me.cmbCloserQty.Visible = False

            HrdSelfLatching.Text = "N/A"
            HrdSelfClose.Text = "N/A"
            HrdScrews.Text = "N/A"
            HrdThrubolts.Text = "N/A"
            Me.pnlThruBoltCost.Visible = False
            cmbSealIntegrity.Text = "N/A"
            HrdPin.Text = "N/A"
            '25th Apr 2021 - Item 41
            Me.pnlFirePinIntegrity.Visible = False
            cmbFirePinIntegrity.SelectedIndex = -1
            HrdULLabel.Text = "N/A"
            Me.pnlAuxHardware.Visible = False
            ' The shared holder is cleared as well as the combo. SaveData builds the hardware row
            ' from the holder, so a hidden category would otherwise still be written.
            dalHardwareShared.hwAuxHardwareCategory = Nothing
            Me.cmbAuxHardwareCategory.SelectedIndex = -1
            Me.btnMissingScrews.Visible = False

            drVision.SelectedIndex = 2
            drPressure.SelectedIndex = 2
            drExcessive.SelectedIndex = 2
            drUndercut.SelectedIndex = 2
        Else
            ' Or evaluates both flags; either one being True clears the answers.
            If AppUtility.IsNewDoor1 = True Or AppUtility.IsNewDoor = True Then
                hrdCloser.SelectedIndex = -1
                drLabel.SelectedIndex = -1

                HrdSelfLatching.SelectedIndex = -1
                HrdSelfClose.SelectedIndex = -1
                HrdScrews.SelectedIndex = -1
                HrdThrubolts.SelectedIndex = -1
                Me.pnlThruBoltCost.Visible = False
                cmbSealIntegrity.SelectedIndex = -1
                HrdPin.SelectedIndex = -1
                '25th Apr 2021 - Item 41
                Me.pnlFirePinIntegrity.Visible = False
                cmbFirePinIntegrity.SelectedIndex = -1

                HrdULLabel.SelectedIndex = -1
                Me.pnlAuxHardware.Visible = False
                dalHardwareShared.hwAuxHardwareCategory = Nothing
                Me.cmbAuxHardwareCategory.SelectedIndex = -1
                Me.btnMissingScrews.Visible = False

                drLabel.Text = String.Empty
                HrdSelfLatching.Text = String.Empty
                HrdSelfClose.Text = String.Empty
                HrdScrews.Text = String.Empty
                HrdThrubolts.Text = String.Empty
                cmbSealIntegrity.Text = String.Empty
                HrdPin.Text = String.Empty
                '25th Apr 2021 - Item 41
                cmbFirePinIntegrity.SelectedIndex = -1
                HrdULLabel.Text = String.Empty
                drVision.SelectedIndex = -1
                drPressure.SelectedIndex = -1
                drExcessive.SelectedIndex = -1
                drUndercut.SelectedIndex = -1
            End If
        End If

    End Sub

    Public Sub LoadPhase()

        ' PhaseId is taken from the shared facility holder, so it shows the phase of whatever
        ' opening is loaded there.
        txtPhase.Text = dalFacilityShared.PhaseId

    End Sub

    ''' <summary>
    ''' Writes the current opening's tblFacility, tblFrame, tblDoor and tblHardware rows from the
    ''' shared holders (the reverse of SearchLoad.LoadData). The answers no handler copies into the
    ''' holders are read from their combos first, and the costs from the boxes that show them.
    ''' </summary>
    Public Sub SaveData()
        Try
            ' Each of these three is True only when the first item is chosen. No selection (-1) or
            ' any later item gives False; for example, SelectedIndex 1 makes frmTransom False.
            dalFrameShared.frmTransom = frmTrans.SelectedIndex = 0
            dalFrameShared.frmSideLight = frmSideLight.SelectedIndex = 0
            dalFrameShared.frmExHoles = frmHoles.SelectedIndex = 0
            ' SelectedItem is Nothing when nothing is chosen, and that Nothing is what the holder
            ' receives.
            dalFrameShared.frmDamage = frmDamage.SelectedItem
            dalDoorShared.drExMargin = drExcessive.SelectedItem
            dalDoorShared.drExUnderCut = drUndercut.SelectedItem
            dalHardwareShared.hwSelfClosing = HrdSelfClose.SelectedItem
            dalHardwareShared.hwSelfLatching = HrdSelfLatching.SelectedItem
            dalHardwareShared.hwMissingScrews = HrdScrews.SelectedItem
            dalHardwareShared.hwFirePen = HrdPin.SelectedItem
            dalHardwareShared.hwULLabel = HrdULLabel.SelectedItem
            ' Thru bolts take SelectedValue, while the other hardware answers above take
            ' SelectedItem.
            dalHardwareShared.hwThruBolt = HrdThrubolts.SelectedValue
            ' Door damage and undercut costs are copied straight from the box text, unlike the
            ' hardware costs below, which go through ShownCost.
            dalDoorShared.drDamageMaterial = drDmgMaterialCost.Text
            dalDoorShared.drDamageLabor = drDmgLaborCost.Text
            dalDoorShared.drExUnderCutMaterial = drBtmMaterialCost.Text
            dalDoorShared.drExUnderCutLabor = drBtmLaborCost.Text
            ' Each hardware cost passes the holder's current value together with the box that
            ' shows it. The holder then keeps whatever ShownCost returns.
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
            ' The FacilityId that SaveFacility returns is not used here. The three Updates below
            ' each build a new entity from its shared holder with FromShared.
            SaveFacility()
            Call New dalFrameDA().Update(FromShared(GetType(dalFrameShared), New dalFrame))
            Call New dalDoorDA().Update(FromShared(GetType(dalDoorShared), New dalDoor))
            Call New dalHardwareDA().Update(FromShared(GetType(dalHardwareShared), New dalHardware))
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the facility row and returns its FacilityId, or 0 when no row was updated. A door
    ''' number already in use is refused before this, by ChangeDoor.
    ''' </summary>
    Public Function SaveFacility() As Integer
        ' Update's result is treated as a row count. For example, 1 row updated returns
        ' dalFacilityShared.FacilityId, and 0 rows falls through to return 0.
        If New dalFacilityDA().Update(FromShared(GetType(dalFacilityShared), New dalFacility)) > 0 Then Return dalFacilityShared.FacilityId
        Return 0
    End Function

End Class
