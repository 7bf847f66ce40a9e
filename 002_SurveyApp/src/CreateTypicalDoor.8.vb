' Event handlers for a door survey form that mirror each selection into the shared
' dalHardwareShared, dalFrameShared and dalDoorShared objects and show or hide the panels that
' depend on it. Most hardware items follow one pattern. A "Non Comp" compliance choice reveals
' that item's follow-up combo, and sometimes a quantity combo. A "Comp" choice hides the item's
' adjustment and cost panels, sets its stored fields to Nothing and resets the child combos to -1.
' The public Set...None methods reset combos to -1, and that raises the same SelectedIndexChanged
' handlers, so their hiding logic is reused. Some handlers pre-fill cost boxes through the
' data-access lookups, and SaveData persists the result.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports AFDSLM.AFDData
Imports System.Data
Partial Public Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

    Private Sub cmbIntumescentSeal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIntumescentSeal.SelectedIndexChanged
        ' Both tests are evaluated because And does not short-circuit; a null SelectedItem or an
        ' index of -1 falls through to the Else branch, which blanks the stored seal and hides
        ' both integrity panels.
        If Not IsNothing(cmbIntumescentSeal.SelectedItem) And cmbIntumescentSeal.SelectedIndex <> -1 Then
            dalHardwareShared.hwIntumescentSeal = cmbIntumescentSeal.SelectedItem
            ' Matching uses ToUpper, so "cat a" and "Cat A" both take this branch; a value other
            ' than CAT A or CAT B stores the seal but leaves the panel state unchanged.
            If cmbIntumescentSeal.SelectedItem.ToString.ToUpper.Equals("CAT A") Then
                MessageBox.Show("Verify Intumescent in the door rail-No additional Edge-sealing system required.", "Cat A")
                pnlHwRow10Integrity.Visible = False
                pnlHwRow10IntegrityCost.Visible = False
                ' Cat A needs no edge seal, so the HSS2000 selection, its two cost boxes and its
                ' stored value are all cleared together to keep them from being saved with the
                ' door.
                cmbHss2000.SelectedIndex = -1
                txtHss2000MaterialCost.Text = String.Empty
                txtHss2000LaborCost.Text = String.Empty
                dalHardwareShared.hwHss2000 = Nothing
            ElseIf cmbIntumescentSeal.SelectedItem.ToString.ToUpper.Equals("CAT B") Then
                MessageBox.Show("Frame applied Intumescent Seal. Verify Integrity of seal", "Cat B")
                pnlHwRow10Integrity.Visible = True

                ' Cat B shows the integrity row; the cost panel stays hidden only when the HSS2000
                ' combo already reads "Comp" (case-insensitive), because a compliant seal carries
                ' no cost.
                If cmbHss2000.Text.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                    pnlHwRow10IntegrityCost.Visible = False
                Else
                    pnlHwRow10IntegrityCost.Visible = True
                End If
                ' Focus moves to the next hardware control once the Cat B message has been
                ' dismissed.
                HrdSelfClose.Focus()
            End If
        Else
            dalHardwareShared.hwIntumescentSeal = String.Empty
            pnlHwRow10Integrity.Visible = False
            pnlHwRow10IntegrityCost.Visible = False
        End If
    End Sub

    Private Sub cmbAuxHardwareCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAuxHardwareCategory.SelectedIndexChanged
        If cmbAuxHardwareCategory.SelectedIndex <> -1 Then
            Dim dalHwObj As New dalAuxHardware
            Dim dalHwDA As New dalAuxHardwareDA
            pnlAuxHardwareCost.Visible = True
            ' The selected value is passed as a string key to the lookup; when it returns Nothing,
            ' the material and labor boxes keep whatever text they already held.
            dalHwObj = dalHwDA.GetByAssosiacId(CStr(cmbAuxHardwareCategory.SelectedValue))
            If Not IsNothing(dalHwObj) Then
                txtAuxHwMaterial.Text = dalHwObj.Cost
                txtAuxHwLabor.Text = dalHwObj.Labor
            End If
            ' The raw SelectedValue is stored even when the lookup found no record; deselecting
            ' clears it and hides the cost panel.
            dalHardwareShared.hwAuxHardwareCategory = cmbAuxHardwareCategory.SelectedValue
        Else
            pnlAuxHardwareCost.Visible = False
            dalHardwareShared.hwAuxHardwareCategory = Nothing
        End If
    End Sub

    Private Sub cmbCoordinator_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCoordinator.SelectedIndexChanged
        If cmbCoordinator.SelectedIndex <> -1 Then
            ' Any item other than "Yes" counts as no coordinator.
            If cmbCoordinator.SelectedItem.ToString.Equals("Yes", StringComparison.OrdinalIgnoreCase) Then
                dalFrameShared.frmCoordinator = True
                pnlCoordinatorCompl.Visible = True
            Else
                dalFrameShared.frmCoordinator = False
                pnlCoordinatorCompl.Visible = False
                ' The stored completion is cleared before the completion combo is reset. Resetting
                ' that combo runs cmbCoordinatorCompl_SelectedIndexChanged, whose -1 branch only
                ' hides the cost panel and does not write the field again, so Nothing stays.
                dalFrameShared.frmCoordinatorCompl = Nothing
                cmbCoordinatorCompl.SelectedIndex = -1
            End If
        End If
    End Sub
    Private Sub cmbSideLightComp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideLightComp.SelectedIndexChanged
        ' Only a real selection is written; returning to -1 leaves the last stored value in place,
        ' and the transom handler below works the same way.
        If cmbSideLightComp.SelectedIndex <> -1 Then
            dalFrameShared.frmSideLightCompl = cmbSideLightComp.SelectedItem.ToString
        End If
    End Sub
    Private Sub cmbTransomComp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTransomComp.SelectedIndexChanged
        If cmbTransomComp.SelectedIndex <> -1 Then
            dalFrameShared.frmTransomCompl = cmbTransomComp.SelectedItem.ToString
        End If
    End Sub

    Private Sub cmbSideLightMaterialType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideLightMaterialType.SelectedIndexChanged
        ' The label and panel are shown here but never hidden again by this handler, so clearing
        ' the selection leaves them visible.
        If Not IsNothing(cmbSideLightMaterialType.SelectedValue) Then
            lblSideLightRating.Visible = True
            dalFrameShared.frmSideLightType = cmbSideLightMaterialType.SelectedValue
            pnlSideLightMaterial.Visible = True
        End If
    End Sub

    Private Sub cmbDoorMaterialType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDoorMaterialType.SelectedIndexChanged
        If Not IsNothing(cmbDoorMaterialType.SelectedValue) Then
            dalDoorShared.drMaterialType = cmbDoorMaterialType.SelectedValue
            Dim objDrMatType As New dalDoorMaterialType
            Dim objDrMatTypeDA As New dalDoorMaterialTypeDA
            ' The lookup result is used only as a presence check: a matching material-type record
            ' reveals the vision light cost panel, and no record leaves it as it was.
            objDrMatType = objDrMatTypeDA.GetByAssosiacId(CStr(cmbDoorMaterialType.SelectedValue.ToString))

            If Not IsNothing(objDrMatType) Then
                pnlVisionLightCost.Visible = True
            End If

        End If
    End Sub

    Private Sub btnMissingScrews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMissingScrews.Click
        ' ShowDialog blocks until the missing-screws dialog closes, so SaveData runs afterwards
        ' and captures anything changed in it.
        My.Forms.MissingScrews.ShowDialog()
        SaveData()
    End Sub

    Private Sub cmbDoorVisionCompliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorVisionCompliance.SelectedIndexChanged
        If Not IsNothing(cmbDoorVisionCompliance.SelectedItem) Then
            dalDoorShared.drVisionCompliance = cmbDoorVisionCompliance.SelectedItem
            ' "Non Comp" reveals the drCompl follow-up combo. "Comp" hides it, resets it, hides
            ' the glass panel and clears the stored vision completion. Any other item stores the
            ' compliance text without changing visibility.
            If cmbDoorVisionCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                VisionLightCompVisible()
            ElseIf cmbDoorVisionCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                VisionLightCompInVisible()
                drCompl.SelectedIndex = -1
                pnlDoorGlass.Visible = False
                dalDoorShared.drVisionCompl = Nothing
            End If
        Else
            ' With no item selected, the follow-up controls are hidden and reset, but the stored
            ' compliance value is left as it was.
            VisionLightCompInVisible()
            drCompl.SelectedIndex = -1
        End If
    End Sub

    Private Sub cmbHingeCompliance_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHingeCompliance.SelectedIndexChanged
        If cmbHingeCompliance.SelectedIndex <> -1 Then
            dalHardwareShared.hwHingeCompliance = cmbHingeCompliance.SelectedItem
            ' Unlike the closer, lock and similar handlers, every value other than "Non Comp"
            ' takes the reset branch. For example, "Comp" or "N/A" both clear the hinge
            ' completion, cost, labor and adjustment.
            If cmbHingeCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                HingeCompVisible()
            Else
                HingeCompInVisible()
                dalHardwareShared.hwHingeCompl = Nothing
                dalHardwareShared.hwHingeCost = Nothing
                dalHardwareShared.hwHingeLabor = Nothing
                dalHardwareShared.hwHingeAdjustment = Nothing
                ' The adjustment combo is reset before hingeCompl, with the panels already hidden,
                ' so no dependent control is left showing a stale choice.
                cmbHingeAdjustment.SelectedIndex = -1
                hingeCompl.SelectedIndex = -1
            End If

        Else
            HingeCompInVisible()
        End If
    End Sub

    Private Sub cmbCloserCompliance_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCloserCompliance.SelectedIndexChanged
        If cmbCloserCompliance.SelectedIndex <> -1 Then
            dalHardwareShared.hwCloserCompliance = cmbCloserCompliance.SelectedItem
            ' Only an exact "Non Comp" or "Comp" match (case-insensitive) changes anything, and
            ' other items only update the stored compliance. The lock, stop, door bottom, pair and
            ' exit device handlers follow the same three-way split.
            If cmbCloserCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                CloserComplianceVisible()
            ElseIf cmbCloserCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                CloserComplianceInVisible()
                dalHardwareShared.hwCloserAdjustment = Nothing
                dalHardwareShared.hwCloserCompl = Nothing
                dalHardwareShared.hwCloserLabor = Nothing
                dalHardwareShared.hwCloserCost = Nothing
                cmbCloserAdjustment.SelectedIndex = -1
                closerCompl.SelectedIndex = -1
            End If
        Else
            CloserComplianceInVisible()
        End If
    End Sub

    Private Sub cmbLockCompliance_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLockCompliance.SelectedIndexChanged
        If cmbLockCompliance.SelectedIndex <> -1 Then
            dalHardwareShared.hwLockCompliance = cmbLockCompliance.SelectedItem
            If cmbLockCompliance.SelectedItem.ToString.Equals("Non comp", StringComparison.OrdinalIgnoreCase) Then
                LockComplianceVisible()
            ElseIf cmbLockCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                LockComplianceInVisible()
                dalHardwareShared.hwLocksCompl = Nothing
                dalHardwareShared.hwLocksAdjustment = Nothing
                dalHardwareShared.hwLocksLabor = Nothing
                dalHardwareShared.hwLocksCost = Nothing
                cmbLockAdjustment.SelectedIndex = -1
                lockCompl.SelectedIndex = -1
            End If
        Else
            LockComplianceInVisible()
        End If
    End Sub

    Private Sub cmbProtectionCompliance_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProtectionCompliance.SelectedIndexChanged
        If cmbProtectionCompliance.SelectedIndex <> -1 Then
            dalHardwareShared.hwProtectionCompliance = cmbProtectionCompliance.SelectedItem
            ' Like the hinge handler, any value other than "non comp" resets the protection
            ' fields, and it also forces the label quantity to 0 and hides its panel.
            If cmbProtectionCompliance.SelectedItem.ToString.Equals("non comp", StringComparison.OrdinalIgnoreCase) Then
                ProtectionCompVisible()
            Else
                ProtectionCompInVisible()
                pnlProtectionLabelQty.Visible = False
                dalHardwareShared.hwProtectionAdjustment = Nothing
                dalHardwareShared.hwProtectionCompl = Nothing
                dalHardwareShared.hwProtectionCost = Nothing
                dalHardwareShared.hwProtectionLabor = Nothing
                ' CInt("0") yields the integer 0, so a compliant item is saved with no protection
                ' labels.
                dalHardwareShared.Protection_label_qty = CInt("0")
                cmbProtectionAdjustment.SelectedIndex = -1
                protectionCompl.SelectedIndex = -1
            End If
        Else
            ProtectionCompInVisible()
        End If
    End Sub

    Private Sub cmbStopCompliance_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStopCompliance.SelectedIndexChanged
        If cmbStopCompliance.SelectedIndex <> -1 Then
            dalHardwareShared.hwStopCompliance = cmbStopCompliance.SelectedItem
            If cmbStopCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                StopCompVisible()
            ElseIf cmbStopCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                StopCompInVisible()
                dalHardwareShared.hwStopsCompl = Nothing
                dalHardwareShared.hwStopsAdjustment = Nothing
                dalHardwareShared.hwStopsCost = Nothing
                dalHardwareShared.hwStopsLabor = Nothing
                cmbStopAdjustment.SelectedIndex = -1
                stopCompl.SelectedIndex = -1
            End If
        Else
            StopCompInVisible()
        End If
    End Sub

    Private Sub cmbDBCompliance_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDBCompliance.SelectedIndexChanged
        If cmbDBCompliance.SelectedIndex <> -1 Then
            dalHardwareShared.hwDoorBottomCompliance = cmbDBCompliance.SelectedItem
            If cmbDBCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                DoorBottomCompVisible()
            ElseIf cmbDBCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                DoorBottomCompInVisible()
                dalHardwareShared.hwDrBottomCompl = Nothing
                dalHardwareShared.hwDoorBottomAdjustment = Nothing
                dalHardwareShared.hwDrBottomCost = Nothing
                dalHardwareShared.hwDrBottomLabor = Nothing
                cmbDoorBottomAdjustment.SelectedIndex = -1
                drbtmCompl.SelectedIndex = -1
            End If
        Else
            DoorBottomCompInVisible()
        End If
    End Sub

    Private Sub cmbPairHWCompliance_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPairHWCompliance.SelectedIndexChanged
        If cmbPairHWCompliance.SelectedIndex <> -1 Then
            dalHardwareShared.hwPairHardwareCompliance = cmbPairHWCompliance.SelectedItem
            If cmbPairHWCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                PairHWCompVisible()
            ElseIf cmbPairHWCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                PairHWCompInVisible()
                dalHardwareShared.hwPairHWCompl = Nothing
                dalHardwareShared.hwPairHardwareAdjustment = Nothing
                dalHardwareShared.hwPairHWCost = Nothing
                dalHardwareShared.hwPairHWLabor = Nothing
                pairCompl.SelectedIndex = -1
                cmbPairHardwareAdjustment.SelectedIndex = -1
            End If
        Else
            PairHWCompInVisible()
        End If
    End Sub

    Private Sub cmbExitDeviceCompliance_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExitDeviceCompliance.SelectedIndexChanged
        If cmbExitDeviceCompliance.SelectedIndex <> -1 Then
            dalHardwareShared.hwExitDeviceCompliance = cmbExitDeviceCompliance.SelectedItem
            If cmbExitDeviceCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                ExitDeviceCompVisible()
                ' For a Single or Dutch frame type, the exit device quantity defaults to "1".
                ' Assigning SelectedItem selects the matching list entry only if "1" is among the
                ' combo's items.
                If frmType.Text.Equals("Single", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dutch", StringComparison.OrdinalIgnoreCase) Then
                    cmbExitDeviceQty.SelectedItem = "1"
                End If
            ElseIf cmbExitDeviceCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                ExitDeviceCompInVisible()
                ' ExitDeviceCompInVisible already hides the quantity combo, so the reset branch
                ' also clears the adjustment, the completion and the four stored exit-device
                ' fields.
                cmbExitDeviceQty.Visible = False
                cmbExitDeviceAdjustment.SelectedIndex = -1
                dalHardwareShared.hwExitDeviceCompl = Nothing
                dalHardwareShared.hwExitDeviceAdjustment = Nothing
                dalHardwareShared.hwExitDeviceCost = Nothing
                dalHardwareShared.hwExitDeviceLabor = Nothing
                exitCompl.SelectedIndex = -1
            End If
        Else
            ExitDeviceCompInVisible()
        End If
    End Sub

    ''' <summary>
    ''' The Visible helpers show only the first-level completion combo, plus a quantity combo for
    ''' some items; the adjustment and cost panels are not opened here.
    ''' </summary>
    Private Sub HingeCompVisible()
        hingeCompl.Visible = True
    End Sub

    ''' <summary>
    ''' The InVisible helpers hide the whole chain, including the adjustment and cost panels. This
    ''' keeps panels opened under an earlier "Non Comp" choice from staying on screen after the item
    ''' turns compliant or is deselected.
    ''' </summary>
    Private Sub HingeCompInVisible()
        pnlHingeCost.Visible = False
        pnlHingeAdjustment.Visible = False
        hingeCompl.Visible = False
    End Sub

    Private Sub CloserComplianceVisible()
        closerCompl.Visible = True
        cmbCloserQty.Visible = True
    End Sub

    Private Sub CloserComplianceInVisible()
        pnlCloserAdjustment.Visible = False
        pnlCloserCost.Visible = False
        cmbCloserQty.Visible = False
        closerCompl.Visible = False
    End Sub

    Private Sub LockComplianceVisible()
        lockCompl.Visible = True
        cmbLockQty.Visible = True
    End Sub

    Private Sub LockComplianceInVisible()
        pnlLockAdjustment.Visible = False
        pnlLockCost.Visible = False
        lockCompl.Visible = False
        cmbLockQty.Visible = False
    End Sub

    Private Sub ProtectionCompVisible()
        protectionCompl.Visible = True
        ' Protection is the one item whose Visible helper also opens the label-quantity panel
        ' alongside its completion combo.
        pnlProtectionLabelQty.Visible = True
    End Sub

    Private Sub ProtectionCompInVisible()
        pnlProtectionAdjustment.Visible = False
        pnlHWProtectionCost.Visible = False
        protectionCompl.Visible = False
        pnlProtectionLabelQty.Visible = False
    End Sub

    Private Sub StopCompVisible()
        stopCompl.Visible = True
        cmbStopQty.Visible = True
    End Sub

    Private Sub StopCompInVisible()
        pnlStopAdjustment.Visible = False
        pnlStopCost.Visible = False
        stopCompl.Visible = False
        cmbStopQty.Visible = False
    End Sub

    Private Sub DoorBottomCompVisible()
        drbtmCompl.Visible = True
    End Sub

    Private Sub DoorBottomCompInVisible()
        pnlDoorBottomAdjustment.Visible = False
        pnlHWDBCost.Visible = False
        drbtmCompl.Visible = False
    End Sub

    Private Sub PairHWCompVisible()
        pairCompl.Visible = True
    End Sub

    Private Sub PairHWCompInVisible()
        pnlPairHardwareAdjustment.Visible = False
        pnlHWPairCost.Visible = False
        pairCompl.Visible = False
    End Sub

    Private Sub ExitDeviceCompVisible()
        exitCompl.Visible = True
        ' The exit device quantity combo appears with its completion combo; the handler may then
        ' preset it to "1" for single-leaf frame types.
        cmbExitDeviceQty.Visible = True
    End Sub

    Private Sub ExitDeviceCompInVisible()
        pnlHWExitDeviceCost.Visible = False
        pnlExitDeviceAdjustment.Visible = False
        cmbExitDeviceQty.Visible = False
        exitCompl.Visible = False
    End Sub
    Private Sub VisionLightCompVisible()
        drCompl.Visible = True
    End Sub

    Private Sub VisionLightCompInVisible()
        ' Hiding the vision light cost panel here can undo the panel that
        ' cmbDoorMaterialType_SelectedIndexChanged opened.
        pnlVisionLightCost.Visible = False
        drCompl.Visible = False
    End Sub
    ''' <summary>
    ''' Each Set...None method resets the child combos first and the compliance combo after them.
    ''' The compliance reset raises its SelectedIndexChanged with index -1, and that hides the
    ''' item's panels through the matching InVisible helper.
    ''' </summary>
    Public Sub SetHwHingeNone()
        hingeCompl.SelectedIndex = -1
        cmbHingeAdjustment.SelectedIndex = -1
        cmbHingeCompliance.SelectedIndex = -1
        ' The hinge reset also empties the cost and labor text boxes; the closer reset below
        ' leaves its text fields alone.
        txtHingeCost.Text = String.Empty
        hingeLabor.Text = String.Empty
    End Sub
    Public Sub SetHwCloserNone()
        closerCompl.SelectedIndex = -1
        cmbCloserAdjustment.SelectedIndex = -1
        cmbCloserCompliance.SelectedIndex = -1
    End Sub
    Public Sub SetHwLocksNone()
        ' The lock reset blanks the repair cost and labor boxes before clearing the three combos.
        repairlockCost.Text = String.Empty
        repairlockLabor.Text = String.Empty
        cmbLockAdjustment.SelectedIndex = -1
        cmbLockCompliance.SelectedIndex = -1
        lockCompl.SelectedIndex = -1
    End Sub
    Public Sub SetHwProtectionNone()
        cmbProtectionAdjustment.SelectedIndex = -1
        cmbProtectionCompliance.SelectedIndex = -1
        protectionCompl.SelectedIndex = -1
    End Sub
    Public Sub SetHwStopNone()
        cmbStopAdjustment.SelectedIndex = -1
        cmbStopCompliance.SelectedIndex = -1
        stopCompl.SelectedIndex = -1
    End Sub
    Public Sub SetHwPairHwNone()
        cmbPairHardwareAdjustment.SelectedIndex = -1
        cmbPairHWCompliance.SelectedIndex = -1
        pairCompl.SelectedIndex = -1
    End Sub
    Public Sub SetHwDoorBottomNone()
        cmbDoorBottomAdjustment.SelectedIndex = -1
        cmbDBCompliance.SelectedIndex = -1
        drbtmCompl.SelectedIndex = -1
    End Sub
    Public Sub SetExitDeviceNone()
        cmbExitDeviceAdjustment.SelectedIndex = -1
        cmbExitDeviceCompliance.SelectedIndex = -1
        ' The exit device reset also clears the quantity combo, so a "1" preset for a single frame
        ' is not carried over.
        cmbExitDeviceQty.SelectedIndex = -1
        exitCompl.SelectedIndex = -1
    End Sub
    Public Sub SetDoorVisionNo()
        ' The compliance combo is reset first, which hides the vision light panels and resets
        ' drCompl through its handler. The material type and drCompl are then reset directly.
        cmbDoorVisionCompliance.SelectedIndex = -1
        cmbDoorMaterialType.SelectedIndex = -1
        drCompl.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Both excess-margin combos go to -1 together so a size is never left without its description,
    ''' or a description without its size; the undercut reset below follows the same rule.
    ''' </summary>
    Public Sub SetDoorExMarginNO()
        cmbExMarginSize.SelectedIndex = -1
        ExcMrgndescription.SelectedIndex = -1
    End Sub
    Public Sub SetDoorExUnderCutNo()
        cmbExUnderCutSize.SelectedIndex = -1
        DoorbtmDescription.SelectedIndex = -1
    End Sub

    Private Sub cmbCoordinatorCompl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCoordinatorCompl.SelectedIndexChanged
        If cmbCoordinatorCompl.SelectedIndex <> -1 Then
            ' "Non Comp" pre-fills both cost boxes from the first row of the coordinator cost
            ' table, using its MaterialCost and LaborCost columns. A null or empty table leaves
            ' the boxes unchanged, but the panel is shown anyway.
            If cmbCoordinatorCompl.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                Dim dtDefaults As New Data.DataTable
                Dim objDal As New dalCoordinatorCostDA
                dtDefaults = objDal.GetAll
                If Not IsNothing(dtDefaults) Then
                    If dtDefaults.Rows.Count > 0 Then
                        txtCoordinatorMat.Text = dtDefaults.Rows(0)("MaterialCost").ToString
                        txtCoordinatorLabor.Text = dtDefaults.Rows(0)("LaborCost").ToString
                    End If
                End If
                pnlCoordinatorCost.Visible = True
            ElseIf cmbCoordinatorCompl.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                txtCoordinatorMat.Text = String.Empty
                txtCoordinatorLabor.Text = String.Empty
                pnlCoordinatorCost.Visible = False
            End If
            ' The selected text is stored for every item, including values that are neither "Comp"
            ' nor "Non Comp".
            dalFrameShared.frmCoordinatorCompl = cmbCoordinatorCompl.SelectedItem.ToString
        Else
            pnlCoordinatorCost.Visible = False
        End If
    End Sub

    Private Sub cmbFirePinIntegrity_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFirePinIntegrity.SelectedIndexChanged

        If Not IsNothing(cmbFirePinIntegrity.SelectedValue) Then
            Dim dalObj As New dalItem
            Dim dalItemDA As New dalItemDA
            ' The item lookup runs for every selection, but its costs are used only when the pin
            ' is damaged or missing.
            dalObj = dalItemDA.GetByAssosiacId(CStr(cmbFirePinIntegrity.SelectedValue))
            ' The comparison is on the displayed Text in upper case. For example, "Missing" opens
            ' the cost panel with the item's material and labor cost, while "Good" hides it and
            ' blanks both boxes.
            If cmbFirePinIntegrity.Text.ToUpper.Equals("DAMAGED") Or cmbFirePinIntegrity.Text.ToUpper.Equals("MISSING") Then
                pnlFirePinCost.Visible = True
                If Not IsNothing(dalObj) Then
                    txtFirePinMaterialCost.Text = dalObj.itemMaterialCost
                    txtFirePinLaborCost.Text = dalObj.itemLaborCost
                End If
            Else
                pnlFirePinCost.Visible = False
                txtFirePinMaterialCost.Text = String.Empty
                txtFirePinLaborCost.Text = String.Empty
            End If
            ' The stored integrity is the SelectedValue key, not the displayed text used for the
            ' comparison above.
            dalHardwareShared.hwFirePinIntegrity = cmbFirePinIntegrity.SelectedValue
        Else
            dalHardwareShared.hwFirePinIntegrity = Nothing
            pnlFirePinCost.Visible = False
            txtFirePinMaterialCost.Text = String.Empty
            txtFirePinLaborCost.Text = String.Empty
        End If
    End Sub

    Private Sub cmbProtectionLabelQty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only a real selection is written as the protection label quantity; a cleared combo keeps
        ' the last value.
        If Not IsNothing(cmbProtectionLabelQty.SelectedItem) And cmbProtectionLabelQty.SelectedIndex <> -1 Then
            dalHardwareShared.Protection_label_qty = cmbProtectionLabelQty.SelectedItem
        End If
    End Sub

    Private Sub lblProtectionLabelQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnPHEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPHEdit.Click
        ' The pair hardware editor opens modally. Unlike the missing-screws button, nothing is
        ' saved here after it closes.
        My.Forms.PairHardware_Edit.ShowDialog()
    End Sub

    Private Sub cmbExitDeviceThruBoltCost_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExitDeviceThruBoltCost.SelectedIndexChanged
        If cmbExitDeviceThruBoltCost.SelectedIndex <> -1 Then

            ' These comparisons are case-sensitive, unlike the other compliance handlers, so only
            ' the exact texts "Comp" and "Non Comp" toggle the thru-bolt cost panel and store the
            ' choice.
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
        My.Forms.Protection_Edit.ShowDialog()
    End Sub

    Private Sub btnSaveAsTypical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAsTypical.Click
        Dim dalFacility As New dalFacility
        Dim dalFacilityDA As New dalFacilityDA
        Try
            ' The status label is shown only if SaveData returns without throwing. A failure is
            ' reported through the Err object's number and description, and the label stays
            ' hidden.
            SaveData()
            lblStatus.Visible = True
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub btnFrameNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrameNotes.Click
        ' The three notes buttons open the same TypicalNoteList dialog and differ only in the
        ' integer passed to its constructor: 1 here, 2 for door notes and 3 for hardware notes.
        Dim objFrmTypicalNoteList As New TypicalNoteList(1)
        objFrmTypicalNoteList.ShowDialog()
    End Sub

    Private Sub btnDoorNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoorNotes.Click
        Dim objFrmTypicalNoteList As New TypicalNoteList(2)
        objFrmTypicalNoteList.ShowDialog()
    End Sub

    Private Sub btnHardwareNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHardwareNotes.Click
        Dim objFrmTypicalNoteList As New TypicalNoteList(3)
        objFrmTypicalNoteList.ShowDialog()
    End Sub

    Private Sub txtDoorName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtHingeQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Any key that is neither a digit nor Backspace is marked handled, so it never reaches the
        ' text box. For example, "7" is accepted and "a" or "-" is dropped.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtHingeQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The hinge quantity is taken from cmbHingeQty's SelectedValue, not from the text of the
        ' control that raised the event.
        dalHardwareShared.hwHingeQty = cmbHingeQty.SelectedValue
    End Sub

    Private Sub cmbDoorLeaf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorLeaf.SelectedIndexChanged
        If cmbDoorLeaf.SelectedIndex <> -1 Then
            ' Writes are skipped until formLoaded is set, so filling the combo while the form
            ' loads does not overwrite the stored leaf quantity.
            If formLoaded Then
                dalDoorShared.drReplaceLeafQty = cmbDoorLeaf.SelectedItem
            End If
        End If
    End Sub

    Private Sub cmbCustomFrameExtension_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustomFrameExtension.SelectedIndexChanged
        If cmbCustomFrameExtension.SelectedIndex <> -1 Then
            ' The extension is stored on every selection, but the notes prompt appears only after
            ' load, so restoring a saved "Custom" value raises no message box.
            dalFrameShared.frmCustomFrameExtension = cmbCustomFrameExtension.SelectedItem
            If formLoaded Then
                If cmbCustomFrameExtension.SelectedItem.ToString.Equals("Custom", StringComparison.OrdinalIgnoreCase) Then
                    MessageBox.Show("Please describe further using the notes field.")
                End If
            End If
        End If
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub cmbSignage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSignage.SelectedIndexChanged
        Try
            If Not IsNothing(cmbSignage.SelectedItem) Then
                ' Signage is decided by position, not text: index 0 turns signage on and opens its
                ' completion panel, and index 1 turns it off.
                If cmbSignage.SelectedIndex = 1 Then
                    dalDoorShared.drSignage = False
                    ' Turning signage off clears its completion and description, hides all three
                    ' signage panels and resets both dependent combos. The Else branch does the
                    ' same when nothing is selected.
                    dalDoorShared.drSignageComp = Nothing
                    dalDoorShared.drSignageDescr = Nothing
                    pnlSignageComp.Visible = False
                    pnlSignageCost.Visible = False
                    pnlSignageDescription.Visible = False
                    cmbSignageComp.SelectedIndex = -1
                    cmbSignageDescription.SelectedIndex = -1
                ElseIf cmbSignage.SelectedIndex = 0 Then
                    dalDoorShared.drSignage = True
                    pnlSignageComp.Visible = True
                    If formLoaded Then
                        If AppUtility.PopUpFormsEnabled Then
                        End If
                    End If
                End If
            Else
                dalDoorShared.drSignage = False
                dalDoorShared.drSignageComp = Nothing
                dalDoorShared.drSignageDescr = Nothing
                pnlSignageComp.Visible = False
                pnlSignageCost.Visible = False
                pnlSignageDescription.Visible = False
                cmbSignageComp.SelectedIndex = -1
                cmbSignageDescription.SelectedIndex = -1
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
