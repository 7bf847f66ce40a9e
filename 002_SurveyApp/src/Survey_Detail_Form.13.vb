' Event handlers turn the survey form's combo-box answers into panel visibility and into shared
' fields that the data layer reads when the survey is saved. In most Yes/No lists index 0 means
' Yes and opens the matching row. A SelectedIndex of -1 is ignored, so code that clears a list (as
' several handlers here do) leaves the other panels alone. Cost lookups call a DA class's
' GetByAssosiacId with the selected value and copy its material and labor costs into text boxes
' and shared fields. Prompts and pop-up dialogs run only when formLoaded is set.
Imports AFDSLM
Imports System.Data.SqlClient
Imports WizardBase

Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' Picks the excessive-margin positions dialog from the frame type and handing, using exact,
    ''' case-sensitive matches. For example, "Single" with "LHR" opens the RH dialog. "Pair" or
    ''' "Dual Egress" opens the pair dialog whatever the handing. "Dutch" with any of RH, LHR, LH or
    ''' RHR opens the Dutch dialog. Any other pair, such as "Single" with a blank handing, shows
    ''' nothing.
    ''' </summary>
    Private Sub SelectExcessiveMarginPositions()
        Dim frameType As String = frmType.Text
        Dim handing As String = drHand.Text
        If frameType.Equals("Single") And (handing.Equals("RH") Or handing.Equals("LHR")) Then
            DoorRow4ExcessiveMarginRH.ShowDialog()
        ElseIf frameType.Equals("Single") And (handing.Equals("LH") Or handing.Equals("RHR")) Then
            DoorRow4ExcessiveMarginLH.ShowDialog()
        ElseIf frameType.Equals("Pair") Or frameType.Equals("Dual Egress") Then
            DoorRow4ExcessiveMarginPairDE.ShowDialog()
        ElseIf (frameType.Equals("Dutch") And (handing.Equals("RH") Or handing.Equals("LHR"))) Then
            DoorRow4ExcessiveMarginDutch.ShowDialog()
        ElseIf (frameType.Equals("Dutch") And (handing.Equals("LH") Or handing.Equals("RHR"))) Then
            DoorRow4ExcessiveMarginDutch.ShowDialog()
        End If
    End Sub

    Private Sub btn2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DoorRow4ExcessiveMarginRH.ShowDialog()
    End Sub

#End Region

    Private Sub cmbCustomFrameExtension_SelectedIndexChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles cmbCustomFrameExtension.SelectedIndexChanged

        ' -1 means the list was cleared or has no selection. In that case the shared extension
        ' value is left unchanged.
        If (cmbCustomFrameExtension.SelectedIndex <> -1) Then
            frmCustomFrameExtension = CType(cmbCustomFrameExtension.SelectedItem, String)
            ' While formLoaded is False, choosing "Custom" only stores the value and shows no
            ' prompt. The match is case-insensitive.
            If formLoaded Then
                If cmbCustomFrameExtension.SelectedItem.ToString.Equals("Custom", StringComparison.OrdinalIgnoreCase) Then
                    MessageBox.Show("Please describe further using the notes field.", "Drawing Required - Custom")
                End If
            End If

        End If

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub hrddeviceLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrddeviceLabor.TextChanged
    End Sub

    Private Sub txtExitDeviceThruBoltLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExitDeviceThruBoltLabor.TextChanged

    End Sub

    Private Sub hrdstopLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdstopLabor.TextChanged

    End Sub

    Private Sub hrdDrBtmLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdDrBtmLabor.TextChanged

    End Sub

    Private Sub hrdpairLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdpairLabor.TextChanged
    End Sub

    Private Sub protectionLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles protectionLabor.TextChanged
    End Sub

    Private Sub txtPhase_TextChanged(sender As Object, e As EventArgs) Handles txtPhase.TextChanged
        ' Text that is not numeric, including an empty box, gives PhaseId 0. Otherwise the trimmed
        ' text is stored; for example, " 12 " becomes 12.
        If (Not IsNumeric(txtPhase.Text)) Then
            PhaseId = 0
        Else
            PhaseId = txtPhase.Text.Trim
        End If
    End Sub

    Private Sub cmbSignageDescription_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSignageDescription.SelectedIndexChanged

        Dim signageInfo As New dalDoorSignage
        Dim signageInfoDA As New dalDoorSignageDA
        Try

            ' SelectedValue is Nothing after the list is cleared, for example by the Comp branch
            ' of cmbSignageComp. Nothing is then looked up and the panels keep their state.
            If Not IsNothing(cmbSignageDescription.SelectedValue) Then
                ' The cost panel opens before the lookup, so it stays visible even when no record
                ' matches.
                pnlSignageCost.Visible = True
                signageInfo = signageInfoDA.GetByAssosiacId(cmbSignageDescription.SelectedValue.ToString)

                If Not IsNothing(signageInfo) Then
                    txtSignageMaterialCost.Text = signageInfo.MaterialCost.ToString
                    txtSignageLaborCost.Text = signageInfo.LaborCost.ToString
                    ' The total is the sum of the record's two costs; material 12.5 and labor 30
                    ' show "Total :  42.5".
                    drSignageTotalCost.Text = "Total :  " & (signageInfo.MaterialCost + signageInfo.LaborCost).ToString

                    'set it as shared variable to pass to the data layer
                    drSignageDescr = cmbSignageDescription.SelectedValue.ToString
                End If
            Else
            End If


        Catch ex As Exception
            ' Any failure in the lookup is reported as the VB error number followed by its
            ' description.
            MsgBox(Err.Number & Err.Description)
        End Try

    End Sub

    Private Sub cmbSignageComp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSignageComp.SelectedIndexChanged
        Try

            If Not IsNothing(cmbSignageComp.SelectedItem) Then
                drSignageComp = CType(cmbSignageComp.SelectedItem, String)
                ' With "Non Comp" the description row opens. The cost row opens only if a
                ' description is already chosen, because cmbSignageDescription fills it.
                If cmbSignageComp.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                    pnlSignageDescription.Visible = True
                    'set the appropriate cost
                    If Not IsNothing(cmbSignageDescription.SelectedItem) Then
                        pnlSignageCost.Visible = True

                    Else
                        pnlSignageCost.Visible = False
                    End If
                ElseIf cmbSignageComp.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then

                    pnlSignageDescription.Visible = False
                    pnlSignageCost.Visible = False

                    'blank out signage description selection and cost parameters
                    cmbSignageDescription.SelectedIndex = -1
                    ' Cleared so the data layer no longer receives the earlier description.
                    drSignageDescr = Nothing
                End If
            Else
                pnlSignageCost.Visible = False
                cmbSignageComp.SelectedIndex = -1
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' A transom or side light answered Yes (index 0) opens its row.
    ''' </summary>
    Private Sub frmTrans_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmTrans.SelectedIndexChanged
        If frmTrans.SelectedIndex <> -1 Then
            pnlFrameTransomRow.Visible = frmTrans.SelectedIndex = 0
        End If
    End Sub

    Private Sub frmSideLight_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmSideLight.SelectedIndexChanged
        If frmSideLight.SelectedIndex <> -1 Then
            ' Same rule as the transom: index 0 shows the side-light row and any other index hides
            ' it.
            pnlFrameSideLightRow.Visible = frmSideLight.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Damage Yes opens its description; No and Replace close it and drop the damage item, as
    ''' SetFrameValues shows them. No answer (-1) changes nothing.
    ''' </summary>
    Private Sub frmDamage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmDamage.SelectedIndexChanged
        If frmDamage.SelectedIndex <> -1 Then
            pnlFrameDamage.Visible = frmDamage.SelectedIndex = 0
            ' Every answer other than Yes clears the shared damage description, material and
            ' labor, so an earlier damage price is not carried into the save.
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
            ' Index 0 opens the holes row. Only index 1 also hides the cost and clears the shared
            ' description; other non-zero indexes just hide the holes row.
            pnlExcessiveHoles.Visible = frmHoles.SelectedIndex = 0
            If frmHoles.SelectedIndex = 1 Then
                pnlExcessiveHolesCost.Visible = False
                dalFrameShared.frmExHolesDescr = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prices the excessive holes from tblExcessiveCost, as FrameRow5SelectDescription does.
    ''' </summary>
    Private Sub frmHolesDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmHolesDescription.SelectedIndexChanged
        If Not IsNothing(frmHolesDescription.SelectedValue) Then
            ' Prices the choice by its AssosiacId. If no record matches, nothing changes.
            Dim rec As dalExcessiveCost = New dalExcessiveCostDA().GetByAssosiacId(frmHolesDescription.SelectedValue.ToString)
            If Not IsNothing(rec) Then
                pnlExcessiveHolesCost.Visible = True
                frmExcMaterialCost.Text = rec.MaterialCost.ToString
                frmExcLaborCost.Text = rec.LaborCost.ToString
                frmExcTotalCost.Text = "Total : " & (rec.MaterialCost + rec.LaborCost).ToString
                dalFrameShared.frmExHolesDescr = rec.AssosiacId
                ' The shared material and labor values are copied from the text boxes, so they
                ' hold the ToString form of the record's costs.
                dalFrameShared.frmExHolesMaterial = frmExcMaterialCost.Text
                dalFrameShared.frmExHolesLabor = frmExcLaborCost.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Excessive margin Yes opens its gap, description and positions; with pop-ups the gap and
    ''' description are asked. No or N/A closes row 4 and clears it.
    ''' </summary>
    Private Sub drExcessive_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drExcessive.SelectedIndexChanged
        If drExcessive.SelectedIndex <> -1 Then
            Dim yes As Boolean = drExcessive.SelectedIndex = 0
            ' Clearing runs for every non-Yes index before the panels are hidden, so row 4's
            ' shared values are reset even when the row was never opened.
            If Not yes Then
                SetDoorExMarginNO()
                pnlDoorRow4Cost.Visible = False
            End If
            If yes And formLoaded And AppUtility.PopUpFormsEnabled Then
                ' Both dialogs are modal and appear in turn, gap first. The row's panels become
                ' visible only after both close.
                DoorRow4SelectGap.ShowDialog()
                DoorRow4SelectDescription.ShowDialog()
            End If
            pnlDoorRow4GAP.Visible = yes
            pnlDoorRow4Description.Visible = yes
            btnExMargin.Visible = yes
        End If
    End Sub

    ''' <summary>
    ''' Excessive undercut Yes opens its gap and description (asked with pop-ups); No or N/A
    ''' closes row 5 and clears it.
    ''' </summary>
    Private Sub drUndercut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drUndercut.SelectedIndexChanged
        If drUndercut.SelectedIndex <> -1 Then
            Dim yes As Boolean = drUndercut.SelectedIndex = 0
            If Not yes Then
                SetDoorExUnderCutNo()
                pnlDoorRow5Cost.Visible = False
                ' Unlike row 4, row 5 also hides its quantity panel when the answer is not Yes.
                pnlExcessiveUnercutQty.Visible = False
            End If
            If yes And formLoaded And AppUtility.PopUpFormsEnabled Then
                DoorRow5SelectGAP.ShowDialog()
                DoorRow5SelectDescription.ShowDialog()
            End If
            pnlDoorRow5GAP.Visible = yes
            PnlDoorRow5Description.Visible = yes
        End If
    End Sub

    Private Sub hingeCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hingeCompl.SelectedIndexChanged
        If hingeCompl.SelectedIndex <> -1 Then
            ' Every compliance handler follows one order: SetCompl runs first, and then the combo
            ' text and the cost and labor boxes are copied into the shared hw fields. The copy
            ' therefore picks up whatever SetCompl left in those boxes. The hinge quantity goes
            ' through Val, so text such as "3 pcs" counts as 3 and non-numeric text as 0.
            SetCompl(hingeCompl, HrdHinge, Val(hwHingeQty), pnlHingeAdjustment, pnlHingeCost, txtHingeCost, hingeLabor)
            hwHingeCompl = hingeCompl.Text
            hwHingeCost = txtHingeCost.Text
            hwHingeLabor = hingeLabor.Text
        End If
    End Sub

    Private Sub closerCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closerCompl.SelectedIndexChanged
        If closerCompl.SelectedIndex <> -1 Then
            ' Same sequence as the hinge, with the closer quantity passed as it is.
            SetCompl(closerCompl, hrdCloser, hwCloserQty, pnlCloserAdjustment, pnlCloserCost, txtCloserCost, txtCloserLabor)
            hwCloserCompl = closerCompl.Text
            hwCloserCost = txtCloserCost.Text
            hwCloserLabor = txtCloserLabor.Text
        End If
    End Sub

    Private Sub lockCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lockCompl.SelectedIndexChanged
        If lockCompl.SelectedIndex <> -1 Then
            SetCompl(lockCompl, hrdRepairLock, hwLockQty, pnlLockAdjustment, pnlLockCost, repairlockCost, repairlockLabor)
            hwLocksCompl = lockCompl.Text
            hwLocksCost = repairlockCost.Text
            hwLocksLabor = repairlockLabor.Text
        End If
    End Sub

    Private Sub protectionCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles protectionCompl.SelectedIndexChanged
        If protectionCompl.SelectedIndex <> -1 Then
            SetCompl(protectionCompl, hrdProtection, Protection_label_qty, pnlProtectionAdjustment, pnlHWProtectionCost, protectionCost, protectionLabor)
            hwProtectionCompl = protectionCompl.Text
            hwProtectionCost = protectionCost.Text
            hwProtectionLabor = protectionLabor.Text
        End If
    End Sub

    Private Sub stopCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopCompl.SelectedIndexChanged
        If stopCompl.SelectedIndex <> -1 Then
            SetCompl(stopCompl, hrdStop, hwStopQty, pnlStopAdjustment, pnlStopCost, hrdstopCost, hrdstopLabor)
            hwStopsCompl = stopCompl.Text
            hwStopsCost = hrdstopCost.Text
            hwStopsLabor = hrdstopLabor.Text
        End If
    End Sub

    Private Sub drbtmCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drbtmCompl.SelectedIndexChanged
        If drbtmCompl.SelectedIndex <> -1 Then
            SetCompl(drbtmCompl, hrdDoorBottom, hwDoorBottomQty, pnlDoorBottomAdjustment, pnlHWDBCost, hrdDrBtmCost, hrdDrBtmLabor)
            hwDrBottomCompl = drbtmCompl.Text
            hwDrBottomCost = hrdDrBtmCost.Text
            hwDrBottomLabor = hrdDrBtmLabor.Text
        End If
    End Sub

    Private Sub pairCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pairCompl.SelectedIndexChanged
        If pairCompl.SelectedIndex <> -1 Then
            ' Pair hardware is always priced for a quantity of 1.
            SetCompl(pairCompl, hrdPair, 1, pnlPairHardwareAdjustment, pnlHWPairCost, hrdpairCost, hrdpairLabor)
            hwPairHWCompl = pairCompl.Text
            hwPairHWCost = hrdpairCost.Text
            hwPairHWLabor = hrdpairLabor.Text
        End If
    End Sub

    Private Sub exitCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitCompl.SelectedIndexChanged
        If exitCompl.SelectedIndex <> -1 Then
            ' Exit-device compliance fills the shared exit-device fields in the same way.
            SetCompl(exitCompl, hrdDevice, hwExitDeviceQty, pnlExitDeviceAdjustment, pnlHWExitDeviceCost, hrddeviceCost, hrddeviceLabor)
            hwExitDeviceCompl = exitCompl.Text
            hwExitDeviceCost = hrddeviceCost.Text
            hwExitDeviceLabor = hrddeviceLabor.Text
        End If
    End Sub

    Private Sub HrdSelfClose_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrdSelfClose.SelectedIndexChanged
        If HrdSelfClose.SelectedIndex <> -1 Then
            ' The shared value is updated only when something is selected; clearing the list keeps
            ' the last answer.
            hwSelfClosing = HrdSelfClose.Text
        End If
    End Sub

    Private Sub HrdSelfLatching_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrdSelfLatching.SelectedIndexChanged
        If HrdSelfLatching.SelectedIndex <> -1 Then
            ' Same rule as self-closing: a cleared list keeps the last stored self-latching
            ' answer.
            hwSelfLatching = HrdSelfLatching.Text
        End If
    End Sub

    ''' <summary>
    ''' Missing screws Yes offers the screws list (MissingScrews).
    ''' </summary>
    Private Sub HrdScrews_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrdScrews.SelectedIndexChanged
        If HrdScrews.SelectedIndex <> -1 Then
            btnMissingScrews.Visible = HrdScrews.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Thru-bolts to replace show their cost from tblThruBoltCost.
    ''' </summary>
    Private Sub HrdThrubolts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrdThrubolts.SelectedIndexChanged
        If Not IsNothing(HrdThrubolts.SelectedValue) Then
            Dim rec As dalThruBoltCost = New dalThruBoltCostDA().GetByAssosiacId(HrdThrubolts.SelectedValue.ToString)
            ' The cost panel shows only when the text is exactly "Replace". The cost boxes are
            ' filled for any selection that has a record, even while the panel is hidden.
            pnlThruBoltCost.Visible = HrdThrubolts.Text = "Replace"
            If Not IsNothing(rec) Then
                txtThruBoltMaterial.Text = rec.MaterialCost.ToString
                txtThruBoltLabor.Text = rec.LaborCost.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' A fire pin (Yes) has its integrity row; any other answer closes and clears it.
    ''' </summary>
    Private Sub HrdPin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrdPin.SelectedIndexChanged
        If HrdPin.SelectedIndex <> -1 Then
            pnlFirePinIntegrity.Visible = HrdPin.SelectedIndex = 0
            If HrdPin.SelectedIndex <> 0 Then
                ' Resetting to -1 drops any earlier integrity answer, so it cannot be saved for a
                ' door with no fire pin.
                cmbFirePinIntegrity.SelectedIndex = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' A non-compliant aux hardware label (Non Comp) opens its removal category; Comp or N/A closes
    ''' and clears it.
    ''' </summary>
    Private Sub HrdULLabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrdULLabel.SelectedIndexChanged
        If HrdULLabel.SelectedIndex <> -1 Then
            pnlAuxHardware.Visible = HrdULLabel.SelectedIndex = 1
            If HrdULLabel.SelectedIndex <> 1 Then
                ' Resetting to -1 keeps a removal category from staying on a label that is no
                ' longer Non Comp.
                cmbAuxHardwareCategory.SelectedIndex = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' The "+" beside a hardware list edits the items of its type (administrators only, as the
    ''' material "+"); the survey is then saved and shown again with the lists read afresh.
    ''' </summary>
    Private Sub btnHardwareItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHinge.Click, btnCloser.Click, btnLock.Click, btnProtection.Click, btnStop.Click, btnDrBtm.Click, btnPair.Click, btnExit.Click
        If Not LoginForm.admin Then
            MsgBox("You are not authorized to add items to this list.")
            Exit Sub
        End If
        ' ItemType is the clicked button's position in this array plus one, as text. btnHinge
        ' gives "1", btnStop gives "5" and btnExit gives "8". The order of this array therefore
        ' fixes which item type each button edits.
        AppUtility.ItemType = (Array.IndexOf(New Button() {btnHinge, btnCloser, btnLock, btnProtection, btnStop, btnDrBtm, btnPair, btnExit}, sender) + 1).ToString
        ' The editor is modal and owned by this form; the save and rebind run only after it
        ' closes.
        Call New ItemDetails_Edit().ShowDialog(Me)
        SaveData()
        Bind_Data()
    End Sub

    ''' <summary>
    ''' Leaving the building or door box enables Find once a facility is entered.
    ''' </summary>
    Private Sub txtDoor_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDoor.Leave, txtBldg.Leave
        ' Any non-empty text counts as a facility, including spaces only.
        btnFind.Enabled = txtFacility.Text <> String.Empty
    End Sub

End Class
