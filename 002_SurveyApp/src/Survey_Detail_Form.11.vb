' Event handlers for the frame, door and hardware sections of the survey detail form. Each
' selection change writes the chosen value into the shared records dalHardwareShared,
' dalFrameShared or dalDoorShared, and shows or hides the matching quantity, adjustment and cost
' panels. Cost figures come from lookup classes such as dalAdjustmentDA, dalItemDA and
' dalDamageCostDA, keyed by the selected value, and are written into text boxes. The compliance
' handlers share one pattern: "Non Comp" calls a ...Visible helper, while "Comp" calls the
' ...InVisible helper, nulls that item's shared fields and resets its lists to -1. Changing a
' list's index raises that list's own SelectedIndexChanged handler, and the public SetHw...None
' and SetDoor... methods rely on this for their effects. Closing the form saves through SaveData
' and then shows Search_Records.
Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the chosen exit device adjustment into material and labor cost text, scaled by
    ''' dalHardwareShared.hwExitDeviceQty. The handler also runs when
    ''' cmbExitDeviceCompliance_SelectedIndexChanged or SetExitDeviceNone set this list to -1;
    ''' SelectedValue is then Nothing and both boxes are blanked.
    ''' </summary>
    Private Sub cmbExitDeviceAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExitDeviceAdjustment.SelectedIndexChanged

        Dim exitDeviceAdjust As New dalAdjustment
        Dim exitDeviceAjustDA As New dalAdjustmentDA

        Dim proceed As Boolean = Not IsNothing(cmbExitDeviceAdjustment.SelectedValue)
        If proceed Then
            ' The selection is stored before the lookup, so it is kept even when no adjustment row
            ' matches. In that case the cost boxes are blanked.
            dalHardwareShared.hwExitDeviceAdjustment = cmbExitDeviceAdjustment.SelectedValue.ToString
            exitDeviceAdjust = exitDeviceAjustDA.GetByAssosiacId(cmbExitDeviceAdjustment.SelectedValue.ToString)
            proceed = Not IsNothing(exitDeviceAdjust)
            If proceed Then
                ' A quantity of zero or less shows the unit figures. With Cost 40, LaborCost 15
                ' and quantity 3 the boxes get 120 and 45; with quantity 0 they get 40 and 15. The
                ' products become text by implicit conversion when they are assigned.
                If dalHardwareShared.hwExitDeviceQty > 0 Then
                    txtExitDeviceAdjustment.Text = exitDeviceAdjust.Cost * dalHardwareShared.hwExitDeviceQty
                    txtExitDeviceLaborCost.Text = exitDeviceAdjust.LaborCost * dalHardwareShared.hwExitDeviceQty
                Else
                    txtExitDeviceAdjustment.Text = exitDeviceAdjust.Cost
                    txtExitDeviceLaborCost.Text = exitDeviceAdjust.LaborCost
                End If

            Else
                txtExitDeviceAdjustment.Text = String.Empty
                txtExitDeviceLaborCost.Text = String.Empty
            End If

        Else
            txtExitDeviceAdjustment.Text = String.Empty
            txtExitDeviceLaborCost.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Saves on every close, whatever the close reason, then shows Search_Records. If SaveData
    ''' throws, Search_Records is not shown and the error number and description from Err are
    ''' displayed. The close still goes ahead because e.Cancel is never set.
    ''' </summary>
    Private Sub Survey_Detail_Form_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            SaveData()
            Search_Records.Show()
        Catch ex As Exception

            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub txtFacilityName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFacilityName.TextChanged

    End Sub

    Private Sub txtCompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyName.TextChanged

    End Sub

    ''' <summary>
    ''' Stores the seal integrity selection. For DAMAGED or MISSING it fills the integrity cost
    ''' boxes from the item row keyed by the selected value. The lookup runs for every non-null
    ''' selection, even when its result is not used.
    ''' </summary>
    Private Sub cmbSealIntegrity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSealIntegrity.SelectedIndexChanged
        If Not IsNothing(cmbSealIntegrity.SelectedValue) Then
            Dim theItem As New dalItem
            Dim theItemDA As New dalItemDA
            theItem = theItemDA.GetByAssosiacId(cmbSealIntegrity.SelectedValue)
            lblSealIntegrity.Visible = True
            cmbSealIntegrity.Visible = True

            ' The test is case-insensitive through ToUpper, so "Damaged" and "missing" both open
            ' the cost panel. Both comparisons are evaluated because Or does not short-circuit.
            If cmbSealIntegrity.Text.ToUpper.Equals("DAMAGED") Or cmbSealIntegrity.Text.ToUpper.Equals("MISSING") Then
                pnlIntegrityCost.Visible = True
                ' When no item row matches, the boxes keep whatever they held before, and that
                ' earlier text is what the two lines below store.
                If Not IsNothing(theItem) Then
                    txtIntegrityMaterialCost.Text = theItem.itemMaterialCost
                    txtIntegrityLaborCost.Text = theItem.itemLaborCost
                End If
                dalHardwareShared.hwIntegrityMaterialCost = txtIntegrityMaterialCost.Text
                dalHardwareShared.hwIntegrityLaborCost = txtIntegrityLaborCost.Text
            Else
                ' Any other text hides the panel and stores empty strings, not Nothing, for the
                ' two integrity costs.
                pnlIntegrityCost.Visible = False
                dalHardwareShared.hwIntegrityMaterialCost = String.Empty
                dalHardwareShared.hwIntegrityLaborCost = String.Empty
            End If
            If formLoaded Then

            End If
            ' The selected value is stored last and only when SelectedValue is not Nothing, so a
            ' cleared list leaves the previous hwSealIntegrityCompl in place.
            dalHardwareShared.hwSealIntegrityCompl = cmbSealIntegrity.SelectedValue
        End If

    End Sub

    ''' <summary>
    ''' Uses the same DAMAGED/MISSING test as the seal integrity handler. Here, though, the Hss2000
    ''' costs stay in the text boxes only; the selected value is the one thing written to
    ''' dalHardwareShared.
    ''' </summary>
    Private Sub cmbHss2000_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHss2000.SelectedIndexChanged
        If Not IsNothing(cmbHss2000.SelectedValue) Then

            Dim theItem As New dalItem
            Dim theItemDA As New dalItemDA
            theItem = theItemDA.GetByAssosiacId(cmbHss2000.SelectedValue)
            If cmbHss2000.Text.ToUpper.Equals("DAMAGED") Or cmbHss2000.Text.ToUpper.Equals("MISSING") Then
                pnlHwRow10IntegrityCost.Visible = True
                If Not IsNothing(theItem) Then
                    txtHss2000MaterialCost.Text = theItem.itemMaterialCost
                    txtHss2000LaborCost.Text = theItem.itemLaborCost
                End If
            Else
                pnlHwRow10IntegrityCost.Visible = False
            End If
            dalHardwareShared.hwHss2000 = cmbHss2000.SelectedValue
        Else
            ' A cleared list hides the cost panel but keeps the earlier hwHss2000.
            ' cmbIntumescentSeal_SelectedIndexChanged nulls that field itself after clearing this
            ' list.
            pnlHwRow10IntegrityCost.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Drives the Hss2000 row from the intumescent seal category: "Cat A" and "N/A" hide and clear
    ''' the row, and "Cat B" shows it. Every change of selection, including one made by code, shows
    ''' the Cat A or Cat B message box.
    ''' </summary>
    Private Sub cmbIntumescentSeal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIntumescentSeal.SelectedIndexChanged
        ' And evaluates both tests. A null SelectedItem or an index of -1 sends control to the
        ' Else branch.
        If Not IsNothing(cmbIntumescentSeal.SelectedItem) And Not cmbIntumescentSeal.SelectedIndex = -1 Then
            dalHardwareShared.hwIntumescentSeal = cmbIntumescentSeal.SelectedItem
            If cmbIntumescentSeal.SelectedItem.ToString.ToUpper.Equals("CAT A") Then
                MessageBox.Show("Verify Intumescent in the door rail-No additional Edge-sealing system required.", "Cat A")
                pnlHwRow10Integrity.Visible = False
                pnlHwRow10IntegrityCost.Visible = False
                ' Resetting cmbHss2000 to -1 runs cmbHss2000_SelectedIndexChanged, which hides the
                ' cost panel again. The text boxes and hwHss2000 are cleared afterwards, so
                ' nothing from the old selection stays.
                cmbHss2000.SelectedIndex = -1
                txtHss2000MaterialCost.Text = String.Empty
                txtHss2000LaborCost.Text = String.Empty
                dalHardwareShared.hwHss2000 = Nothing

            ElseIf cmbIntumescentSeal.SelectedItem.ToString.ToUpper.Equals("CAT B") Then
                MessageBox.Show("Frame applied Intumescent Seal. Verify Integrity of seal", "Cat B")
                pnlHwRow10Integrity.Visible = True
                ' When the Hss2000 list already reads "Comp" in any case, there is no cost to
                ' show, so only the selection row appears.
                If cmbHss2000.Text.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                    pnlHwRow10IntegrityCost.Visible = False
                Else
                    pnlHwRow10IntegrityCost.Visible = True

                End If
                HrdSelfClose.Focus()

            ElseIf cmbIntumescentSeal.SelectedItem.ToString.ToUpper.Equals("N/A") Then
                pnlHwRow10Integrity.Visible = False
                pnlHwRow10IntegrityCost.Visible = False
                cmbHss2000.SelectedIndex = -1
                txtHss2000MaterialCost.Text = String.Empty
                txtHss2000LaborCost.Text = String.Empty
                dalHardwareShared.hwHss2000 = Nothing
            End If
        Else
            ' A cleared seal list stores String.Empty for hwIntumescentSeal, not Nothing. It also
            ' hides both Hss2000 panels and resets that list.
            cmbHss2000.SelectedIndex = -1
            dalHardwareShared.hwIntumescentSeal = String.Empty
            pnlHwRow10Integrity.Visible = False
            pnlHwRow10IntegrityCost.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Shows the auxiliary hardware cost panel for any selection and fills it from the
    ''' dalAuxHardwareDA row keyed by SelectedValue. If no row matches, the panel opens with the
    ''' boxes' earlier text.
    ''' </summary>
    Private Sub cmbAuxHardwareCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAuxHardwareCategory.SelectedIndexChanged

        If Not cmbAuxHardwareCategory.SelectedIndex = -1 Then
            Dim auxhw As New dalAuxHardware
            Dim auxhwAsso As New dalAuxHardwareDA
            pnlAuxHardwareCost.Visible = True
            auxhw = auxhwAsso.GetByAssosiacId(cmbAuxHardwareCategory.SelectedValue)
            If Not IsNothing(auxhw) Then
                txtAuxHwMaterial.Text = auxhw.Cost
                txtAuxHwLabor.Text = auxhw.Labor
            End If
            dalHardwareShared.hwAuxHardwareCategory = cmbAuxHardwareCategory.SelectedValue


        Else
            pnlAuxHardwareCost.Visible = False
            ' Clearing the list hides the panel and nulls the stored category, but the cost boxes
            ' keep their text.
            dalHardwareShared.hwAuxHardwareCategory = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Only "Yes", in any case, sets frmCoordinator to True; every other entry counts as False.
    ''' Index -1 changes nothing, so the stored flag keeps its last value.
    ''' </summary>
    Private Sub cmbCoordinator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCoordinator.SelectedIndexChanged
        If Not cmbCoordinator.SelectedIndex = -1 Then
            If cmbCoordinator.SelectedItem.ToString.Equals("Yes", StringComparison.OrdinalIgnoreCase) Then
                dalFrameShared.frmCoordinator = True
                pnlCoordinatorCompl.Visible = True
            Else
                dalFrameShared.frmCoordinator = False
                pnlCoordinatorCompl.Visible = False
                dalFrameShared.frmCoordinatorCompl = Nothing
                ' Resetting cmbCoordinatorCompl to -1 runs
                ' cmbCoordinatorCompl_SelectedIndexChanged through its -1 branch, which hides the
                ' coordinator cost panel.
                cmbCoordinatorCompl.SelectedIndex = -1
            End If

        End If

    End Sub

    Private Sub cmbSideLightComp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSideLightComp.SelectedIndexChanged

        ' A cleared list leaves frmSideLightCompl at its previous value; only a real selection
        ' overwrites it.
        If Not cmbSideLightComp.SelectedIndex = -1 Then
            dalFrameShared.frmSideLightCompl = cmbSideLightComp.SelectedItem.ToString
        End If

    End Sub

    Private Sub cmbTransomComp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTransomComp.SelectedIndexChanged
        ' Follows the side light rule: index -1 keeps the stored frmTransomCompl.
        If Not cmbTransomComp.SelectedIndex = -1 Then
            dalFrameShared.frmTransomCompl = cmbTransomComp.SelectedItem.ToString
        End If

    End Sub

    ''' <summary>
    ''' Shows the side light rating label and material panel once a value is chosen. Nothing here
    ''' hides them again when the list is cleared.
    ''' </summary>
    Private Sub cmbSideLightMaterialType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSideLightMaterialType.SelectedIndexChanged

        If Not IsNothing(cmbSideLightMaterialType.SelectedValue) Then
            lblSideLightRating.Visible = True
            dalFrameShared.frmSideLightType = cmbSideLightMaterialType.SelectedValue
            pnlSideLightMaterial.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Stores the frame type and rebinds both recert lists for it: Single and Dutch list only the
    ''' single-door entries, as in SetFrameValues.
    ''' </summary>
    Private Sub frmType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Runs only for a non-null SelectedValue, so clearing the frame type leaves both recert
        ' lists bound as they were.
        If Not IsNothing(frmType.SelectedValue) Then
            dalFrameShared.frmType = frmType.SelectedValue.ToString
            Dim recertDA As New dalRecertDA
            ' The displayed text, not the stored value, chooses the list, compared with =. The
            ' closer, lock and exit device handlers read frmType.Text with OrdinalIgnoreCase
            ' instead. Each list gets its own fetch from dalRecertDA, and BindList is given that
            ' list's recert handler each time.
            Dim frameType As String = frmType.GetItemText(frmType.SelectedItem)
            If frameType = "Single" Or frameType = "Dutch" Then
                BindList(frmRecert, recertDA.GetAllForSingleDoor, "Description", AddressOf frmRecert_SelectedIndexChanged)
                BindList(drRecert, recertDA.GetAllForSingleDoor, "Description", AddressOf drRecert_SelectedIndexChanged)
            Else
                BindList(frmRecert, recertDA.GetAll, "Description", AddressOf frmRecert_SelectedIndexChanged)
                BindList(drRecert, recertDA.GetAll, "Description", AddressOf drRecert_SelectedIndexChanged)
            End If
        End If
    End Sub

    Private Sub frmMater_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(frmMater.SelectedValue) Then
            dalFrameShared.frmMaterials = frmMater.SelectedValue.ToString
        End If
    End Sub

    ''' <summary>
    ''' A not-rated (N/R) frame label has no label condition row.
    ''' </summary>
    Private Sub frmLabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(frmLabel.SelectedValue) Then
            dalFrameShared.frmLabel = frmLabel.SelectedValue.ToString
            ' The row is shown or hidden from the displayed text, not the value, so any label text
            ' other than "N/R" shows it again.
            pnlFrameLabelCondition.Visible = Not frmLabel.GetItemText(frmLabel.SelectedItem).Equals("N/R")
        End If
    End Sub

    ''' <summary>
    ''' Also handed to BindList by frmType_SelectedIndexChanged whenever frmRecert is rebound.
    ''' </summary>
    Private Sub frmRecert_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(frmRecert.SelectedValue) Then
            dalFrameShared.frmRecert = frmRecert.SelectedValue.ToString
        End If
    End Sub

    Private Sub frmGlassType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(cmbTransomMaterialType.SelectedValue) Then
            dalFrameShared.frmTransomWireGlass = cmbTransomMaterialType.SelectedValue.ToString
        End If
    End Sub

    ''' <summary>
    ''' Prices the frame damage item from tblDamageCost and stores it with its costs.
    ''' </summary>
    Private Sub frmDmgDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A selection with no matching row leaves the panel, the boxes and the stored damage
        ' fields as they were.
        If Not IsNothing(frmDmgDescription.SelectedValue) Then
            Dim rec As dalDamageCost = New dalDamageCostDA().GetByAssosiacId(frmDmgDescription.SelectedValue.ToString)
            If Not IsNothing(rec) Then
                pnlFrameDamageCost.Visible = True
                frmDmgMaterialCost.Text = rec.MaterialCost.ToString
                frmDmgLaborCost.Text = rec.LaborCost.ToString
                ' The total is added from the record's numbers, not parsed from the boxes. For
                ' example, MaterialCost 120 and LaborCost 45 show "Total : 165".
                frmDamagedTotalCost.Text = "Total : " & (rec.MaterialCost + rec.LaborCost).ToString
                ' The record's AssosiacId is stored rather than the list value. The two costs are
                ' stored as the text just written to the boxes.
                dalFrameShared.frmDamageDescr = rec.AssosiacId
                dalFrameShared.frmDamageMaterial = frmDmgMaterialCost.Text
                dalFrameShared.frmDamageLabor = frmDmgLaborCost.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Yes (index 0) needs no drywall description; No and Drawing Required show the description row.
    ''' </summary>
    Private Sub frmPenetration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Index -1 leaves the stored frmDW and both drywall panels unchanged.
        If frmPenetration.SelectedIndex <> -1 Then
            dalFrameShared.frmDW = frmPenetration.SelectedItem.ToString
            pnlDryWall.Visible = frmPenetration.SelectedIndex <> 0
            ' For index 0 the cost panel is hidden and the description nulled. For other indices
            ' the cost panel stays as it is until frmPenetrationDescription_SelectedIndexChanged
            ' finds a cost row.
            If frmPenetration.SelectedIndex = 0 Then
                pnlDryWallCost.Visible = False
                dalFrameShared.frmDWDescr = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prices the drywall description from tblDrywallCost, as FrameRow6SelectDescription does.
    ''' </summary>
    Private Sub frmPenetrationDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only the description's AssosiacId goes into dalFrameShared; the material and labor
        ' figures stay in the text boxes. A value with no matching row leaves the panel and boxes
        ' as they were.
        If Not IsNothing(frmPenetrationDescription.SelectedValue) Then
            Dim rec As dalDrywallCost = New dalDrywallCostDA().GetByAssosiacId(frmPenetrationDescription.SelectedValue.ToString)
            If Not IsNothing(rec) Then
                pnlDryWallCost.Visible = True
                txtDWMaterial.Text = rec.MaterialCost.ToString
                txtDWLabor.Text = rec.LaborCost.ToString
                dalFrameShared.frmDWDescr = rec.AssosiacId
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the door material value before the lookup. The lookup result only decides whether
    ''' pnlVisionLightCost is shown: none of its fields are read, and nothing here hides the panel.
    ''' </summary>
    Private Sub cmbDoorMaterialType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorMaterialType.SelectedIndexChanged

        If Not IsNothing(cmbDoorMaterialType.SelectedValue) Then

            dalDoorShared.drMaterialType = cmbDoorMaterialType.SelectedValue
            Dim doormaterial As New dalDoorMaterialType
            Dim doormaterialasso As New dalDoorMaterialTypeDA
            doormaterial = doormaterialasso.GetByAssosiacId(cmbDoorMaterialType.SelectedValue.ToString)
            If Not IsNothing(doormaterial) Then
                pnlVisionLightCost.Visible = True

            End If
        End If

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the missing screws dialog closes, so SaveData runs only after the
    ''' user is done there.
    ''' </summary>
    Private Sub btnMissingScrews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMissingScrews.Click
        MissingScrews.ShowDialog()
        SaveData()
    End Sub

    ''' <summary>
    ''' "Non Comp" shows the vision compliance list and its quantity panel, and "Comp" hides and
    ''' clears them. Other entries are stored but change no visibility.
    ''' </summary>
    Private Sub cmbDoorVisionCompliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorVisionCompliance.SelectedIndexChanged

        If Not IsNothing(cmbDoorVisionCompliance.SelectedItem) Then
            dalDoorShared.drVisionCompliance = cmbDoorVisionCompliance.SelectedItem
            If cmbDoorVisionCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                VisionLightCompVisible()
                pnlVisionLightQty.Visible = True

            ElseIf cmbDoorVisionCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                VisionLightCompInVisible()
                ' Resetting drCompl to -1 raises its SelectedIndexChanged handler before
                ' drVisionCompl is nulled below.
                drCompl.SelectedIndex = -1
                pnlDoorGlass.Visible = False
                pnlVisionLightQty.Visible = False
                dalDoorShared.drVisionCompl = Nothing

            End If
        Else
            ' A null selection hides and resets the vision list. It keeps the stored
            ' drVisionCompliance and leaves pnlDoorGlass and the quantity panel as they were.
            VisionLightCompInVisible()
            drCompl.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' Unlike the closer, lock and stop handlers, any entry other than "Non Comp" takes the
    ''' clearing branch here, not just "Comp".
    ''' </summary>
    Private Sub cmbHingeCompliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHingeCompliance.SelectedIndexChanged

        If Not cmbHingeCompliance.SelectedIndex = -1 Then
            dalHardwareShared.hwHingeCompliance = cmbHingeCompliance.SelectedItem
            If cmbHingeCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                HingeCompVisible()
            Else
                HingeCompInVisible()
                dalHardwareShared.hwHingeCompl = Nothing
                dalHardwareShared.hwHingeCost = Nothing
                dalHardwareShared.hwHingeLabor = Nothing
                dalHardwareShared.hwHingeAdjustment = Nothing
                cmbHingeAdjustment.SelectedIndex = -1
                hingeCompl.SelectedIndex = -1
            End If
        Else
            ' Index -1 only hides the panels and leaves the stored hinge fields, so
            ' SetHwHingeNone, which lands here, does not null them.
            HingeCompInVisible()
        End If

    End Sub

    ''' <summary>
    ''' For "Non Comp" on a Single or Dutch frame, the closer quantity defaults to "1", but only
    ''' once formLoaded is True; during loading the quantity is left as it is. Entries other than
    ''' "Comp" and "Non Comp" are stored with no change to visibility.
    ''' </summary>
    Private Sub cmbCloserCompliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCloserCompliance.SelectedIndexChanged
        If Not cmbCloserCompliance.SelectedIndex = -1 Then
            dalHardwareShared.hwCloserCompliance = cmbCloserCompliance.SelectedItem

            If cmbCloserCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                If formLoaded Then
                    If frmType.Text.Equals("Single", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dutch", StringComparison.OrdinalIgnoreCase) Then
                        ' Assigning SelectedItem picks the list entry that equals the string "1".
                        cmbCloserQty.SelectedItem = "1"
                    End If
                End If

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

    ''' <summary>
    ''' Follows the closer pattern, with cmbLockQty defaulted to "1" for Single or Dutch frames once
    ''' formLoaded is True. The "Non comp" test ignores case, so it matches the "Non Comp" used
    ''' elsewhere.
    ''' </summary>
    Private Sub cmbLockCompliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLockCompliance.SelectedIndexChanged

        If Not cmbLockCompliance.SelectedIndex = -1 Then
            dalHardwareShared.hwLockCompliance = cmbLockCompliance.SelectedItem
            If cmbLockCompliance.SelectedItem.ToString.Equals("Non comp", StringComparison.OrdinalIgnoreCase) Then
                If formLoaded Then
                    If frmType.Text.Equals("Single", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dutch", StringComparison.OrdinalIgnoreCase) Then
                        cmbLockQty.SelectedItem = "1"
                    End If
                End If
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

    ''' <summary>
    ''' Any entry other than "non comp", in any case, clears the protection fields and resets the
    ''' lists.
    ''' </summary>
    Private Sub cmbProtectionCompliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProtectionCompliance.SelectedIndexChanged

        If Not cmbProtectionCompliance.SelectedIndex = -1 Then
            dalHardwareShared.hwProtectionCompliance = cmbProtectionCompliance.SelectedItem
            If cmbProtectionCompliance.SelectedItem.ToString.Equals("non comp", StringComparison.OrdinalIgnoreCase) Then
                ProtectionCompVisible()

            Else
                ProtectionCompInVisible()
                pnlProtectionLabelQty.Visible = False
                dalHardwareShared.hwProtectionAdjustment = Nothing
                dalHardwareShared.hwProtectionCompl = Nothing
                dalHardwareShared.hwProtectionCost = Nothing
                dalHardwareShared.hwProtectionLabor = Nothing
                ' The label quantity goes back to its first entry rather than to -1, so this list
                ' must hold at least one item or the assignment throws.
                cmbProtectionLabelQty.SelectedIndex = 0
                cmbProtectionAdjustment.SelectedIndex = -1
                protectionCompl.SelectedIndex = -1
            End If
        Else
            ' Index -1 hides the panels but leaves the stored protection fields.
            ProtectionCompInVisible()
        End If


    End Sub

    ''' <summary>
    ''' Follows the closer pattern without a quantity default. Only "Comp", in any case, clears the
    ''' stop fields; other entries are just stored.
    ''' </summary>
    Private Sub cmbStopCompliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStopCompliance.SelectedIndexChanged
        If Not cmbStopCompliance.SelectedIndex = -1 Then
            dalHardwareShared.hwStopCompliance = cmbStopCompliance.SelectedItem
            If cmbStopCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                StopCompVisible()
            Else
                If cmbStopCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                    StopCompInVisible()
                    dalHardwareShared.hwStopsCompl = Nothing
                    dalHardwareShared.hwStopsAdjustment = Nothing
                    dalHardwareShared.hwStopsCost = Nothing
                    dalHardwareShared.hwStopsLabor = Nothing
                    cmbStopAdjustment.SelectedIndex = -1
                    stopCompl.SelectedIndex = -1
                End If
            End If
        Else
            StopCompInVisible()
        End If

    End Sub

    ''' <summary>
    ''' "Non Comp" shows the door bottom list and quantity. "Comp" hides them, nulls the four door
    ''' bottom fields and resets both lists. Index -1 only hides.
    ''' </summary>
    Private Sub cmbDBCompliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDBCompliance.SelectedIndexChanged

        If Not cmbDBCompliance.SelectedIndex = -1 Then
            dalHardwareShared.hwDoorBottomCompliance = cmbDBCompliance.SelectedItem
            If cmbDBCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                If formLoaded Then
                End If
                DoorBottomCompVisible()

            Else
                If cmbDBCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                    DoorBottomCompInVisible()
                    dalHardwareShared.hwDrBottomCompl = Nothing
                    dalHardwareShared.hwDoorBottomAdjustment = Nothing
                    dalHardwareShared.hwDrBottomCost = Nothing
                    dalHardwareShared.hwDrBottomLabor = Nothing
                    cmbDoorBottomAdjustment.SelectedIndex = -1

                    drbtmCompl.SelectedIndex = -1
                End If
            End If
        Else
            DoorBottomCompInVisible()
        End If



    End Sub

    ''' <summary>
    ''' Pair hardware has no quantity list, so "Non Comp" only shows pairCompl, and "Comp" nulls the
    ''' four pair fields and resets both lists.
    ''' </summary>
    Private Sub cmbPairHWCompliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPairHWCompliance.SelectedIndexChanged
        If Not cmbPairHWCompliance.SelectedIndex = -1 Then
            dalHardwareShared.hwPairHardwareCompliance = cmbPairHWCompliance.SelectedItem
            If cmbPairHWCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                If formLoaded Then
                End If
                PairHWCompVisible()
            Else
                If cmbPairHWCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                    PairHWCompInVisible()
                    dalHardwareShared.hwPairHWCompl = Nothing
                    dalHardwareShared.hwPairHardwareAdjustment = Nothing
                    dalHardwareShared.hwPairHWCost = Nothing
                    dalHardwareShared.hwPairHWLabor = Nothing
                    pairCompl.SelectedIndex = -1
                    cmbPairHardwareAdjustment.SelectedIndex = -1
                End If
            End If
        Else
            PairHWCompInVisible()
        End If

    End Sub

    ''' <summary>
    ''' Unlike the closer and lock handlers, this one defaults the exit device quantity to "1" on
    ''' Single or Dutch frames whether or not formLoaded is True, so it also happens while the form
    ''' loads.
    ''' </summary>
    Private Sub cmbExitDeviceCompliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExitDeviceCompliance.SelectedIndexChanged
        If Not cmbExitDeviceCompliance.SelectedIndex = -1 Then
            dalHardwareShared.hwExitDeviceCompliance = cmbExitDeviceCompliance.SelectedItem
            If cmbExitDeviceCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                ExitDeviceCompVisible()
                If frmType.Text.Equals("Single", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dutch", StringComparison.OrdinalIgnoreCase) Then
                    cmbExitDeviceQty.SelectedItem = "1"
                End If
            Else

                If cmbExitDeviceCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                    ExitDeviceCompInVisible()
                    cmbExitDeviceQty.Visible = False
                    ' Resetting the adjustment list runs
                    ' cmbExitDeviceAdjustment_SelectedIndexChanged with no value, which blanks the
                    ' adjustment and labor boxes. hwExitDeviceAdjustment is nulled after that.
                    cmbExitDeviceAdjustment.SelectedIndex = -1
                    dalHardwareShared.hwExitDeviceCompl = Nothing
                    dalHardwareShared.hwExitDeviceAdjustment = Nothing
                    dalHardwareShared.hwExitDeviceCost = Nothing
                    dalHardwareShared.hwExitDeviceLabor = Nothing
                    exitCompl.SelectedIndex = -1
                End If
            End If
        Else
            ExitDeviceCompInVisible()
        End If

    End Sub

    ''' <summary>
    ''' Each ...Visible helper shows only the compliance list and, where one exists, its quantity
    ''' control; the adjustment and cost panels are not touched. The matching ...InVisible helper
    ''' hides those panels as well.
    ''' </summary>
    Private Sub HingeCompVisible()
        hingeCompl.Visible = True
        pnlHingeQty.Visible = True

    End Sub
    Private Sub HingeCompInVisible()
        pnlHingeCost.Visible = False
        pnlHingeAdjustment.Visible = False
        pnlHingeQty.Visible = False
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
        cmbLockQty.Visible = False
        lockCompl.Visible = False
    End Sub
    Private Sub ProtectionCompVisible()
        protectionCompl.Visible = True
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
        cmbStopQty.Visible = False
        stopCompl.Visible = False
    End Sub
    Private Sub DoorBottomCompVisible()

        drbtmCompl.Visible = True
        cmbDoorBottomQty.Visible = True
    End Sub
    Private Sub DoorBottomCompInVisible()
        pnlDoorBottomAdjustment.Visible = False
        pnlHWDBCost.Visible = False
        cmbDoorBottomQty.Visible = False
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
        cmbExitDeviceQty.Visible = True
    End Sub
    Private Sub ExitDeviceCompInVisible()
        pnlHWExitDeviceCost.Visible = False
        pnlExitDeviceAdjustment.Visible = False
        cmbExitDeviceQty.Visible = False
        exitCompl.Visible = False
    End Sub
    ''' <summary>
    ''' The vision light quantity panel and pnlDoorGlass are handled in
    ''' cmbDoorVisionCompliance_SelectedIndexChanged, not in these two helpers.
    ''' </summary>
    Private Sub VisionLightCompVisible()
        drCompl.Visible = True
    End Sub
    Private Sub VisionLightCompInVisible()
        pnlVisionLightCost.Visible = False
        drCompl.Visible = False
    End Sub
    ''' <summary>
    ''' Setting cmbHingeCompliance to -1 goes through its handler's -1 branch, which hides the
    ''' panels but does not null the stored hinge fields. The cost and labor boxes are blanked here
    ''' instead.
    ''' </summary>
    Public Sub SetHwHingeNone()
        hingeCompl.SelectedIndex = -1
        cmbHingeAdjustment.SelectedIndex = -1
        cmbHingeCompliance.SelectedIndex = -1
        txtHingeCost.Text = String.Empty
        hingeLabor.Text = String.Empty
    End Sub
    ''' <summary>
    ''' Resets the closer lists only. No text box is blanked, and the -1 branch of
    ''' cmbCloserCompliance_SelectedIndexChanged leaves the stored closer fields as they were.
    ''' </summary>
    Public Sub SetHwCloserNone()
        closerCompl.SelectedIndex = -1
        cmbCloserAdjustment.SelectedIndex = -1
        cmbCloserCompliance.SelectedIndex = -1

    End Sub
    ''' <summary>
    ''' Blanks the lock repair boxes first, then resets the lists. The compliance reset hides the
    ''' lock panels through its handler.
    ''' </summary>
    Public Sub SetHwLocksNone()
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
    ''' <summary>
    ''' Resets only pairCompl; cmbPairHWCompliance and the pair adjustment keep their selections.
    ''' </summary>
    Public Sub SetHwPairHwNone()
        pairCompl.SelectedIndex = -1
    End Sub
    Public Sub SetHwDoorBottomNone()
        cmbDoorBottomAdjustment.SelectedIndex = -1
        cmbDBCompliance.SelectedIndex = -1
        drbtmCompl.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' The adjustment reset blanks its cost boxes through
    ''' cmbExitDeviceAdjustment_SelectedIndexChanged. The quantity is hidden here even though the
    ''' compliance -1 branch also hides it.
    ''' </summary>
    Public Sub SetExitDeviceNone()
        cmbExitDeviceAdjustment.SelectedIndex = -1
        cmbExitDeviceCompliance.SelectedIndex = -1
        cmbExitDeviceQty.SelectedIndex = -1
        cmbExitDeviceQty.Visible = False
    End Sub
    ''' <summary>
    ''' The compliance reset runs the null-selection branch of
    ''' cmbDoorVisionCompliance_SelectedIndexChanged, which hides and resets drCompl before the
    ''' material list is cleared.
    ''' </summary>
    Public Sub SetDoorVisionNo()
        cmbDoorVisionCompliance.SelectedIndex = -1
        cmbDoorMaterialType.SelectedIndex = -1
        drCompl.SelectedIndex = -1
    End Sub
    Public Sub SetDoorExMarginNO()
        cmbExMarginSize.SelectedIndex = -1
        ExcMrgndescription.SelectedIndex = -1
    End Sub
    Public Sub SetDoorExUnderCutNo()
        cmbExUnderCutSize.SelectedIndex = -1
        DoorbtmDescription.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' "Non Comp" fills the coordinator cost boxes from the first row of
    ''' dalCoordinatorCostDA.GetAll and ignores any other rows. A null or empty table leaves the
    ''' boxes as they were, but the panel is still shown.
    ''' </summary>
    Private Sub cmbCoordinatorCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCoordinatorCompl.SelectedIndexChanged
        If Not cmbCoordinatorCompl.SelectedIndex = -1 Then
            If cmbCoordinatorCompl.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                Dim dt As New DataTable
                Dim dtd As New dalCoordinatorCostDA
                dt = dtd.GetAll()
                If Not IsNothing(dt) Then
                    If dt.Rows.Count > 0 Then
                        txtCoordinatorMat.Text = dt.Rows(0).Item("MaterialCost").ToString
                        txtCoordinatorLabor.Text = dt.Rows(0).Item("LaborCost").ToString

                    End If
                End If
                pnlCoordinatorCost.Visible = True
            ElseIf cmbCoordinatorCompl.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                txtCoordinatorMat.Text = String.Empty
                txtCoordinatorLabor.Text = String.Empty
                pnlCoordinatorCost.Visible = False
            End If
            ' Any selection other than -1 is stored as text, including entries other than "Comp"
            ' and "Non Comp", which change no panel.
            dalFrameShared.frmCoordinatorCompl = cmbCoordinatorCompl.SelectedItem.ToString

        Else
            ' Index -1 hides the panel but keeps the boxes' text and the stored
            ' frmCoordinatorCompl. cmbCoordinator_SelectedIndexChanged nulls that field itself
            ' before resetting this list.
            pnlCoordinatorCost.Visible = False

        End If

    End Sub
End Class
