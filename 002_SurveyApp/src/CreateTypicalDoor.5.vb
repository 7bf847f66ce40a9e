' Binds a door survey form to a shared door record. SetDoorValues copies each stored answer from
' dalDoorShared into the form's combos and text boxes, shows or hides the rows that answer needs,
' and looks up catalog entries by id to fill cost boxes and totals. The SelectedIndexChanged
' handlers go the other way: they write each new choice back into dalDoorShared and recompute
' costs, often multiplied by a stored quantity. Setting a combo in SetDoorValues can raise its
' handler, so part of the fill runs through those handlers, and some steps detach a handler first.
' SetHWHinge fills the hinge answers from dalHardwareShared in the same way.
Partial Public Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the door form from the shared door record in dalDoorShared. Any exception is shown
    ''' in a message box at the end, and a failing step leaves every later field as it was before
    ''' the call.
    ''' </summary>
    Private Sub SetDoorValues()
        Try
            ' Clears these selections first so that a field the record leaves empty does not keep
            ' the choice from the door shown before.
            cmbDoorHeight.SelectedIndex = -1
            cmbDoorSize.SelectedIndex = -1
            cmbExMarginSize.SelectedIndex = -1
            cmbExUnderCutSize.SelectedIndex = -1
            drCompl.SelectedIndex = -1
            cmbDoorVisionCompliance.SelectedIndex = -1

            ' VB's = treats Nothing as an empty string, so this non-short-circuit Or never fails
            ' on a missing label. A door with no label hides its pressure and label condition
            ' rows. The label step further down decides the condition row again.
            If IsNothing(dalDoorShared.drLabel) Or dalDoorShared.drLabel = String.Empty Then
                pnlDoorPressure.Visible = False
                pnlDoorLabelCondition.Visible = False
            Else
                pnlDoorPressure.Visible = True
                pnlDoorLabelCondition.Visible = True
            End If

            ' The material type is selected only when one is stored. Otherwise the combo keeps
            ' whatever it held before.
            If Not IsNothing(dalDoorShared.drMaterialType) And Not dalDoorShared.drMaterialType = String.Empty Then
                cmbDoorMaterialType.SelectedValue = dalDoorShared.drMaterialType
            End If
            ' The handler is detached so that clearing the pressure combo does not write back to
            ' the record. The later SelectedItem assignment runs with the handler attached again,
            ' so it stores the label and sets row 10 through drPressure_SelectedIndexChanged.
            RemoveHandler drPressure.SelectedIndexChanged, AddressOf drPressure_SelectedIndexChanged
            drPressure.SelectedIndex = -1
            AddHandler drPressure.SelectedIndexChanged, AddressOf drPressure_SelectedIndexChanged
            cmbDoorHeight.SelectedValue = dalDoorShared.drH
            ' With no stored width nothing happens here. A stored width selects the size and
            ' reveals the height, handling and material rows. Nothing in this method hides those
            ' rows again.
            If IsNothing(dalDoorShared.drW) Or dalDoorShared.drW = String.Empty Then
            Else
                cmbDoorSize.SelectedItem = dalDoorShared.drW

                pnlDoorHeight.Visible = True
                pnlDoorHandling.Visible = True
                pnlDoorMaterial.Visible = True

            End If

            If IsNothing(dalDoorShared.drMaterial) Or dalDoorShared.drMaterial = String.Empty Then
                drMater.SelectedIndex = -1
            Else
                ' Looks up the material catalog entry by its stored id. The description goes into
                ' the combo's text, and the damage cost boxes are filled from the entry. The
                ' damage step further down can replace those figures.
                Dim drMaterDM As dalDoorMaterial = New dalDoorMaterial
                Dim drMaterDA As dalDoorMaterialDA = New dalDoorMaterialDA

                drMaterDM = drMaterDA.GetByAssosiacId(dalDoorShared.drMaterial)
                If Not IsNothing(drMaterDM) Then
                    drMater.SelectedText = drMaterDM.Description
                    drDmgMaterialCost.Text = drMaterDM.MaterialCost
                    drDmgLaborCost.Text = drMaterDM.LaborCost
                    drDmgTotalCost.Text = "Total :  " & drMaterDM.MaterialCost + drMaterDM.LaborCost
                End If
                ' Selecting by value after the text is filled raises drMater_SelectedIndexChanged
                ' when the index changes, which writes the same id back to the record.
                drMater.SelectedValue = dalDoorShared.drMaterial
            End If


            If IsNothing(dalDoorShared.drHandling) Or dalDoorShared.drHandling = String.Empty Then
                drHand.SelectedIndex = -1
            Else
                Dim drHandallingDM As dalDoorHandling = New dalDoorHandling
                Dim drHandallingDA As dalDoorHandlingDA = New dalDoorHandlingDA

                ' Works like the material lookup: the catalog description is shown, then the
                ' stored id is selected, and drHand_SelectedIndexChanged may write the id back.
                drHandallingDM = drHandallingDA.GetByAssosiacId(dalDoorShared.drHandling)
                If Not IsNothing(drHandallingDM) Then
                    drHand.SelectedText = drHandallingDM.Description
                End If
                drHand.SelectedValue = dalDoorShared.drHandling
            End If


            If IsNothing(dalDoorShared.drLabel) Or dalDoorShared.drLabel = String.Empty Then
                drLabel.SelectedIndex = -1
            Else
                ' Selecting the label raises drLabel_SelectedIndexChanged when the index changes,
                ' which stores the label and shows the pressure row.
                drLabel.SelectedValue = dalDoorShared.drLabel
            End If

            If dalDoorShared.drVisionGlassCut = False Then
            Else
            End If

            If Not dalDoorShared.drPressureLabel = String.Empty Or Not IsNothing(dalDoorShared.drPressureLabel) Then
                ' The stored pressure text is matched against the combo items. The lowercase
                ' comparisons below pick the row 10 state: Positive Pressure shows the hardware
                ' row, and Neutral Pressure or any other text hides it.
                drPressure.SelectedItem = dalDoorShared.drPressureLabel

                If dalDoorShared.drPressureLabel.ToLower.Equals("neutral pressure") Then
                    pnlHwRow10.Visible = False
                ElseIf dalDoorShared.drPressureLabel.ToLower.Equals("positive pressure") Then
                    pnlHwRow10.Visible = True
                ElseIf dalDoorShared.drPressureLabel.ToLower.Equals("n/a") Then
                    ' N/A keeps the pressure row visible but hides the label condition row. The
                    ' label check below runs afterwards and decides that row in the end.
                    pnlDoorPressure.Visible = True
                    pnlDoorLabelCondition.Visible = False


                Else
                    pnlHwRow10.Visible = False
                End If
            Else
                ' No stored pressure clears the combo and hides row 10. The detached handler
                ' already ignores index -1.
                drPressure.SelectedIndex = -1
                pnlHwRow10.Visible = False

            End If

            ' Recertification is restored by value. drRecert_SelectedIndexChanged ignores the -1
            ' case, so clearing the combo keeps whatever the record holds.
            If IsNothing(dalDoorShared.drRecert) Or dalDoorShared.drRecert = String.Empty Then
                drRecert.SelectedIndex = -1
            Else
                drRecert.SelectedValue = dalDoorShared.drRecert
            End If

            ' This check runs after the label and pressure blocks, so the shown label text fixes
            ' the final visibility of the condition row and replaces what the earlier steps set.
            If drLabel.Text.Equals("N/R") Then
                pnlDoorLabelCondition.Visible = False
            Else
                pnlDoorLabelCondition.Visible = True
            End If

            ' Only the exact text Yes counts as a vision light. Index 0 is Yes and index 1 the
            ' other answer. When the index changes, drVision_SelectedIndexChanged runs. For index
            ' 1 it clears the stored vision values and the material type before the compliance
            ' blocks below read them.
            If dalDoorShared.drVisionLight = "Yes" Then
                drVision.SelectedIndex = 0
                Label61.Visible = True
                cmbDoorVisionCompliance.Visible = True
                pnlDoorGlass.Visible = True
                If Not IsNothing(dalDoorShared.drVisionCompl) Then
                    ' Selecting the compliance value can raise drCompl_SelectedIndexChanged. That
                    ' handler prices the vision light, because the compliance combo was cleared at
                    ' the start and so does not block it.
                    drCompl.SelectedValue = dalDoorShared.drVisionCompl
                End If

                pnlVisionLightQty.Visible = True
            Else
                drVision.SelectedIndex = 1
                Label61.Visible = False
                cmbDoorVisionCompliance.Visible = False
                pnlDoorGlass.Visible = False
                pnlVisionLightQty.Visible = False
            End If

            ' A compliance answer is restored only when one is stored. Otherwise the combo is
            ' cleared so the previous door's answer does not remain.
            If Not IsNothing(dalDoorShared.drVisionCompliance) And Not dalDoorShared.drVisionCompliance = String.Empty Then
                cmbDoorVisionCompliance.SelectedItem = dalDoorShared.drVisionCompliance
            Else
                cmbDoorVisionCompliance.SelectedIndex = -1
            End If
            If Not IsNothing(dalDoorShared.drVisionCompl) And Not dalDoorShared.drVisionCompl = String.Empty Then
                drCompl.SelectedValue = dalDoorShared.drVisionCompl
                ' The quantity combo holds text items, so the stored number is matched through its
                ' string form; for example, 2 selects the item "2".
                cmbVisionLightQty.SelectedItem = dalDoorShared.drVisionLightQty.ToString()
            End If

            ' Yes opens the margin rows and its button. Index 1 raises
            ' drExcessive_SelectedIndexChanged, which runs SetDoorExMarginNO and closes row 4.
            If dalDoorShared.drExMargin = "Yes" Then
                drExcessive.SelectedIndex = 0
                pnlDoorRow4GAP.Visible = True
                btnExMargin.Visible = True
                If Not IsNothing(dalDoorShared.drExMarginDescr) And Not dalDoorShared.drExMarginDescr = String.Empty Then
                    Dim ExMrgnDm As New dalExcessiveMarginCost
                    Dim ExMrgnDa As New dalExcessiveMarginCostDA
                    pnlDoorRow4Description.Visible = True

                    ' The description row is shown as soon as an id is stored. The cost row is
                    ' shown only when the catalog still has that entry.
                    ExMrgnDm = ExMrgnDa.GetByAssosiacId(dalDoorShared.drExMarginDescr)
                    If Not IsNothing(ExMrgnDm) Then
                        pnlDoorRow4Cost.Visible = True
                        ExcMrgndescription.Text = ExMrgnDm.Description
                    End If
                    ' Selecting the id can run ExcMrgndescription_SelectedIndexChanged. That
                    ' handler may rewrite the stored margin costs from the catalog before the next
                    ' lines read them back into the boxes.
                    ExcMrgndescription.SelectedValue = dalDoorShared.drExMarginDescr
                    ExcMrgnMaterialCost.Text = dalDoorShared.drExMarginMaterial
                    ExcMrgnLaborCost.Text = dalDoorShared.drExMarginLabor
                    ' A non-numeric or empty stored cost counts as 0. The + is evaluated before
                    ' the &, so material "40" and labor "25" show "Total :  65".
                    ExcMrgnTotalCost.Text = "Total :  " & CDec(Val(dalDoorShared.drExMarginMaterial)) + CDec(Val(dalDoorShared.drExMarginLabor))
                Else
                    ' A Yes answer with no stored description shows no cost row and no total.
                    pnlDoorRow4Cost.Visible = False
                    ExcMrgnTotalCost.Text = String.Empty
                End If
            Else
                drExcessive.SelectedIndex = 1
                btnExMargin.Visible = False
                pnlDoorRow4GAP.Visible = False
                pnlDoorRow4Description.Visible = False
                pnlDoorRow4Cost.Visible = False
            End If

            ' A new door always starts with no margin answer, whatever the record holds.
            ' drExcessive_SelectedIndexChanged ignores index -1, so the stored margin values stay
            ' untouched.
            If AppUtility.IsNewDoor Or AppUtility.IsNewDoor1 Then
                drExcessive.SelectedIndex = -1
                pnlDoorRow4GAP.Visible = False
                pnlDoorRow4Description.Visible = False
                pnlDoorRow4Cost.Visible = False
            End If

            cmbExMarginSize.SelectedItem = dalDoorShared.drExMarginSize


            ' The undercut answer is compared without regard to case. Index 0 raises
            ' drUndercut_SelectedIndexChanged, which opens the gap and description rows.
            If LCase(dalDoorShared.drExUnderCut) = "yes" Then


                drUndercut.SelectedIndex = 0
                pnlDoorRow5GAP.Visible = True
            Else

                pnlExcessiveUnercutQty.Visible = False
                ' Any other answer is matched by its stored text and hides every row 5 panel,
                ' including the quantity row. Where the item exists,
                ' drUndercut_SelectedIndexChanged runs SetDoorExUnderCutNo.
                drUndercut.SelectedItem = dalDoorShared.drExUnderCut
                pnlDoorRow5GAP.Visible = False
                PnlDoorRow5Description.Visible = False
                pnlDoorRow5Cost.Visible = False
            End If

            cmbExUnderCutSize.SelectedItem = dalDoorShared.drExUnderCutSizeUnder

            ' Yes must match exactly, while Replace is matched in any case. Setting index 0 first
            ' runs drDamage_SelectedIndexChanged, which hides the cost row. The next lines show it
            ' again, so the order matters.
            If String.Equals(dalDoorShared.drDamageDescr, "Yes") Then
                drDamage.SelectedIndex = 0
                pnlDoorDamage.Visible = True
                pnlDoorDamageCost.Visible = True
                If Not IsNothing(dalDoorShared.drDamageItem) And Not dalDoorShared.drDamageItem = String.Empty Then
                    Dim DoorDamage As New dalDoorDamageCost
                    Dim DoorDamageDA As New dalDoorDamageCostDA
                    ' The stored damage item id is looked up in the damage catalog. A hit fills
                    ' the description and the three cost boxes; a miss clears the description
                    ' selection.
                    DoorDamage = DoorDamageDA.GetByAssosiacId(dalDoorShared.drDamageItem)
                    If Not IsNothing(DoorDamage) Then

                        DoorDmgDescription.SelectedText = DoorDamage.Description
                        drDmgMaterialCost.Text = DoorDamage.MaterialCost
                        drDmgLaborCost.Text = DoorDamage.LaborCost
                        drDmgTotalCost.Text = "Total :  " & DoorDamage.MaterialCost + DoorDamage.LaborCost
                    Else
                        DoorDmgDescription.SelectedIndex = -1
                    End If
                Else
                    drDmgTotalCost.Text = String.Empty
                End If
                pnlDoorReplaceQty.Visible = False
            ElseIf String.Equals(dalDoorShared.drDamageDescr, "No") Then
                ' Index 1 makes drDamage_SelectedIndexChanged clear the stored damage item and
                ' costs when the selected item is not Yes or Replace.
                drDamage.SelectedIndex = 1
                pnlDoorDamage.Visible = False
                pnlDoorDamageCost.Visible = False
                drDmgTotalCost.Text = String.Empty
                pnlDoorReplaceQty.Visible = False

            ElseIf String.Equals(dalDoorShared.drDamageDescr, "Replace", StringComparison.OrdinalIgnoreCase) Then

                ' Only Pair and Dual Egress doors have leaves to count. They show the leaf
                ' quantity row with the stored count, and other frame types reset the leaf combo
                ' to its first item.
                Dim isDoorContainLeaf As Boolean = (frmType.Text = "Pair" Or frmType.Text = "Dual Egress")
                If isDoorContainLeaf Then
                    pnlDoorReplaceQty.Visible = True
                    cmbDoorLeaf.SelectedItem = dalDoorShared.drReplaceLeafQty.ToString()
                Else
                    pnlDoorReplaceQty.Visible = False
                    cmbDoorLeaf.SelectedIndex = 0
                End If

                ' Index 2 raises drDamage_SelectedIndexChanged with the Replace answer. That
                ' handler prices the door and drops the damage item. The block below then prices
                ' the door again, with its own rules for Single and Dutch frames.
                drDamage.SelectedIndex = 2
                pnlDoorDamage.Visible = False
                pnlDoorDamageCost.Visible = True

                PnlDoorRow5Description.Visible = False
                pnlDoorRow5Cost.Visible = False

                If Not IsNothing(dalDoorShared.drMaterial) And Not dalDoorShared.drMaterial = String.Empty Then
                    Dim doorMatDM As dalDoorMaterial = New dalDoorMaterial
                    Dim doorMatDA As dalDoorMaterialDA = New dalDoorMaterialDA

                    doorMatDM = doorMatDA.GetByAssosiacId(dalDoorShared.drMaterial)
                    If Not IsNothing(doorMatDM) Then

                        If frmType.Text.Equals("Single") Or frmType.Text.Equals("Dutch") Then
                            ' Single and Dutch frames scale both catalog costs by
                            ' dalUtility.DoorMaterialFactor. The scaled figures shown in the boxes
                            ' are then parsed back and stored as the damage costs.
                            drDmgMaterialCost.Text = doorMatDM.MaterialCost * dalUtility.DoorMaterialFactor
                            drDmgLaborCost.Text = doorMatDM.LaborCost * dalUtility.DoorMaterialFactor

                            drDmgTotalCost.Text = "Total :  " & doorMatDM.MaterialCost * dalUtility.DoorMaterialFactor + doorMatDM.LaborCost * dalUtility.DoorMaterialFactor
                            dalDoorShared.drDamageMaterial = Convert.ToDouble(drDmgMaterialCost.Text)
                            dalDoorShared.drDamageLabor = Convert.ToDouble(drDmgLaborCost.Text)


                        ElseIf (frmType.Text.Equals("Pair") Or frmType.Text.Equals("Dual Egress")) Then
                            ' A Pair or Dual Egress frame multiplies by the leaf count. For
                            ' example, 2 leaves with material 300 and labor 100 show 600 and 200
                            ' and "Total :  800", because * and + bind tighter than &.
                            If (dalDoorShared.drReplaceLeafQty > 0) Then

                                drDmgMaterialCost.Text = doorMatDM.MaterialCost * dalDoorShared.drReplaceLeafQty
                                drDmgLaborCost.Text = doorMatDM.LaborCost * dalDoorShared.drReplaceLeafQty

                                drDmgTotalCost.Text = "Total :  " & doorMatDM.MaterialCost * dalDoorShared.drReplaceLeafQty + doorMatDM.LaborCost * dalDoorShared.drReplaceLeafQty
                                dalDoorShared.drDamageMaterial = Convert.ToDouble(drDmgMaterialCost.Text)
                                dalDoorShared.drDamageLabor = Convert.ToDouble(drDmgLaborCost.Text)
                            Else
                                ' A leaf count of 0 or less prices a single leaf and leaves the
                                ' stored damage costs as they were.
                                drDmgMaterialCost.Text = doorMatDM.MaterialCost
                                drDmgLaborCost.Text = doorMatDM.LaborCost
                                drDmgTotalCost.Text = "Total :  " & doorMatDM.MaterialCost + doorMatDM.LaborCost

                            End If
                        End If

                    Else
                        ' A material id with no catalog entry blanks all three damage cost boxes.
                        drDmgMaterialCost.Text = String.Empty
                        drDmgLaborCost.Text = String.Empty
                        drDmgTotalCost.Text = String.Empty
                    End If
                Else
                    drDmgTotalCost.Text = String.Empty
                End If

            Else
                ' Any other damage answer, including an empty one, clears the selection and hides
                ' every damage row.
                drDamage.SelectedIndex = -1
                pnlDoorDamageCost.Visible = False
                pnlDoorDamage.Visible = False
                pnlDoorReplaceQty.Visible = False
            End If

            ' drSignage is a flag: False selects index 1 and hides the signage rows, and True
            ' selects index 0 and shows the compliance row.
            If Not dalDoorShared.drSignage Then
                cmbSignage.SelectedIndex = 1
                pnlSignageComp.Visible = False
                pnlSignageCost.Visible = False
            Else
                cmbSignage.SelectedIndex = 0
                pnlSignageComp.Visible = True
                ' A Comp answer, in any case, hides the cost and description rows. Any other text,
                ' including an empty one, selects index 1 and shows them.
                If String.Equals(dalDoorShared.drSignageComp, "Comp", StringComparison.OrdinalIgnoreCase) Then
                    pnlSignageCost.Visible = False
                    pnlSignageDescription.Visible = False
                    cmbSignageComp.SelectedIndex = 0
                Else
                    pnlSignageCost.Visible = True
                    pnlSignageDescription.Visible = True
                    cmbSignageComp.SelectedIndex = 1


                    If Not String.IsNullOrEmpty(dalDoorShared.drSignageDescr) Then
                        Dim drSignageDM As dalDoorSignage = New dalDoorSignage
                        Dim drSignageDA As dalDoorSignageDA = New dalDoorSignageDA

                        ' The signage description id is looked up in the signage catalog. Its
                        ' description and costs fill the boxes.
                        drSignageDM = drSignageDA.GetByAssosiacId(dalDoorShared.drSignageDescr)
                        If Not IsNothing(drSignageDM) Then
                            cmbSignageDescription.Text = drSignageDM.Description
                            txtSignageMaterialCost.Text = drSignageDM.MaterialCost
                            txtSignageLaborCost.Text = drSignageDM.LaborCost
                            ' Both catalog costs must parse as numbers here, or the rest of the
                            ' fill is skipped.
                            drSignageTotalCost.Text = "Total :  " & CDbl(drSignageDM.MaterialCost) + CDbl(drSignageDM.LaborCost)
                        End If
                    Else

                    End If

                End If
            End If

            ' The notes are copied as stored, so a missing note empties the box.
            drNotes.Text = dalDoorShared.drNotes


            ' A Replace damage answer hid row 5 above, so the undercut description is restored
            ' only for the other answers.
            If Not String.Equals(dalDoorShared.drDamageDescr, "Replace", StringComparison.OrdinalIgnoreCase) Then
                ' The handler is detached so that filling the description does not recompute costs
                ' from the catalog. Finally reattaches it even when a step throws, before the
                ' outer Catch shows the message.
                RemoveHandler DoorbtmDescription.SelectedIndexChanged, AddressOf DoorbtmDescription_SelectedIndexChanged
                Try
                If Not IsNothing(dalDoorShared.drExUnderCutDescr) And Not dalDoorShared.drExUnderCutDescr = String.Empty Then

                    ' The description row opens whenever an id is stored. The cost row opens only
                    ' when the bottom cost catalog still has the entry.
                    PnlDoorRow5Description.Visible = True
                    Dim DoorBtmDM As dalDoorBottomCost = New dalDoorBottomCost
                    Dim DoorBtmDA As dalDoorBottomCostDA = New dalDoorBottomCostDA

                    DoorBtmDM = DoorBtmDA.GetByAssosiacId(dalDoorShared.drExUnderCutDescr)
                    If Not IsNothing(DoorBtmDM) Then
                        DoorbtmDescription.SelectedText = DoorBtmDM.Description
                        pnlDoorRow5Cost.Visible = True
                        If (DoorBtmDM.Description.Equals("Door Bottom", StringComparison.OrdinalIgnoreCase)) Then
                            ' The quantity combo holds text, so the stored count is matched
                            ' through its string form.
                            cmbExcessiveUndercutQty.SelectedItem = dalDoorShared.drExcessiveUndercutQty.ToString()
                            pnlExcessiveUnercutQty.Visible = True


                            ' Only a "Door Bottom" entry uses a quantity. The shown costs come
                            ' from the catalog, but the total uses the costs stored on the record,
                            ' which already count the quantity. For example, quantity 3 with stored
                            ' material 60 and labor 30 gives "Total :  90".
                            If (dalDoorShared.drExcessiveUndercutQty > 0) Then
                                drBtmMaterialCost.Text = DoorBtmDM.MaterialCost * dalDoorShared.drExcessiveUndercutQty
                                drBtmLaborCost.Text = DoorBtmDM.LaborCost * dalDoorShared.drExcessiveUndercutQty

                                drBtmTotalCost.Text = "Total :  " & CDec(Val(dalDoorShared.drExUnderCutMaterial)) + CDec(Val(dalDoorShared.drExUnderCutLabor))
                            Else
                                drBtmMaterialCost.Text = DoorBtmDM.MaterialCost
                                drBtmLaborCost.Text = DoorBtmDM.LaborCost

                                drBtmTotalCost.Text = "Total :  " & CDec(Val(dalDoorShared.drExUnderCutMaterial)) + CDec(Val(dalDoorShared.drExUnderCutLabor))
                            End If

                        Else
                            ' Any description other than Door Bottom hides the quantity combo and
                            ' its row.
                            cmbExcessiveUndercutQty.Visible = False
                            pnlExcessiveUnercutQty.Visible = False
                        End If


                    Else
                        ' With no catalog entry, the description selection is cleared and the
                        ' quantity combo is hidden.
                        pnlDoorRow5Cost.Visible = False
                        DoorbtmDescription.SelectedIndex = -1
                        cmbExcessiveUndercutQty.Visible = False
                        ' With no catalog entry, the stored costs are shown directly and totalled.
                        drBtmMaterialCost.Text = dalDoorShared.drExUnderCutMaterial
                        drBtmLaborCost.Text = dalDoorShared.drExUnderCutLabor
                        drBtmTotalCost.Text = "Total :  " & CDec(Val(dalDoorShared.drExUnderCutMaterial)) + CDec(Val(dalDoorShared.drExUnderCutLabor))
                    End If
                Else
                    ' No stored description leaves the cost boxes as they are and blanks only the
                    ' total.
                    drBtmTotalCost.Text = String.Empty
                End If
                Finally
                AddHandler DoorbtmDescription.SelectedIndexChanged, AddressOf DoorbtmDescription_SelectedIndexChanged
                End Try
            End If



        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub drRecert_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drRecert.SelectedIndexChanged
        ' Only a real selection is written back. When SetDoorValues resets the combo to -1, the
        ' stored answer is kept.
        If Not IsNothing(drRecert.SelectedValue) Then
            dalDoorShared.drRecert = drRecert.SelectedValue.ToString()
        End If
    End Sub

    ''' <summary>Positive pressure brings up hardware row 10 (intumescent seal).</summary>
    Private Sub drPressure_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drPressure.SelectedIndexChanged
        ' Index -1 is ignored, so clearing the combo never changes the stored label or row 10. The
        ' comparison ignores case.
        If drPressure.SelectedIndex <> -1 Then
            dalDoorShared.drPressureLabel = drPressure.SelectedItem.ToString()
            pnlHwRow10.Visible = dalDoorShared.drPressureLabel.Equals("Positive Pressure", StringComparison.OrdinalIgnoreCase)
        End If
    End Sub

    ''' <summary>
    ''' As the survey's undercut handler: shows the cost of the chosen undercut repair; only a "Door
    ''' Bottom" is counted by the undercut quantity (none counts as one) and shows that quantity.
    ''' </summary>
    Private Sub DoorbtmDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoorbtmDescription.SelectedIndexChanged
        Dim btmM As New dalDoorBottomCost
        Dim btmb As New dalDoorBottomCostDA
        Try
            ' With no selected value the cost row is hidden and nothing is stored.
            If Not IsNothing(DoorbtmDescription.SelectedValue) Then
                pnlDoorRow5Cost.Visible = True
                btmM = btmb.GetByAssosiacId(DoorbtmDescription.SelectedValue)
                If Not IsNothing(btmM) Then
                    If btmM.Description.Equals("Door Bottom", StringComparison.OrdinalIgnoreCase) Then
                        pnlExcessiveUnercutQty.Visible = True
                        ' For a Door Bottom with quantity 3, material 40 and labor 10, the boxes
                        ' show 120 and 30 and the total shows "Total :  150". Quantity 0 or less
                        ' prices one unit.
                        If dalDoorShared.drExcessiveUndercutQty > 0 Then
                            drBtmMaterialCost.Text = (btmM.MaterialCost * dalDoorShared.drExcessiveUndercutQty)
                            drBtmLaborCost.Text = (btmM.LaborCost * dalDoorShared.drExcessiveUndercutQty)
                            drBtmTotalCost.Text = "Total :  " & ((btmM.MaterialCost + btmM.LaborCost) * dalDoorShared.drExcessiveUndercutQty).ToString()
                        Else
                            drBtmMaterialCost.Text = btmM.MaterialCost.ToString()
                            drBtmLaborCost.Text = btmM.LaborCost.ToString()
                            drBtmTotalCost.Text = "Total :  " & (btmM.MaterialCost + btmM.LaborCost).ToString()
                        End If
                    Else
                        ' Every other repair is priced once and hides the quantity row.
                        drBtmMaterialCost.Text = btmM.MaterialCost.ToString()
                        drBtmLaborCost.Text = btmM.LaborCost.ToString()
                        drBtmTotalCost.Text = "Total :  " & (btmM.MaterialCost + btmM.LaborCost).ToString()
                        pnlExcessiveUnercutQty.Visible = False
                    End If
                    ' The id is stored only after a catalog entry is found, so an unknown id
                    ' leaves the record's previous choice.
                    dalDoorShared.drExUnderCutDescr = DoorbtmDescription.SelectedValue
                End If
            Else
                pnlDoorRow5Cost.Visible = False
            End If
        Catch ex As Exception
            ' Errors are shown as the VB error number followed by its description, and the handler
            ' then stops.
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' As the survey's vision light handler: prices the vision light for a "Yes" vision light that is
    ''' not "Comp", by the light quantity (none counts as one). Also called after the quantity changes.
    ''' </summary>
    Private Sub drCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drCompl.SelectedIndexChanged
        Try
            ' Pricing stops when the compliance answer is Comp, or when it is something else and
            ' the vision light is not Yes. With no compliance answer selected, it goes on whatever
            ' the vision light answer is.
            If Not IsNothing(cmbDoorVisionCompliance.SelectedItem) Then
                If cmbDoorVisionCompliance.SelectedItem.ToString().Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                    Exit Sub
                Else
                    If Not drVision.SelectedIndex = 0 Then
                        Exit Sub
                    End If
                End If
            End If
            If Not IsNothing(drCompl.SelectedItem) Then
                ' The choice is matched by its display text, while the record stores its value.
                If drCompl.Text.Equals("Replace Glass", StringComparison.OrdinalIgnoreCase) Then
                    pnlDoorGlass.Visible = True
                    pnlVisionLightCost.Visible = True
                    ' Replace Glass is kept even without a cost entry; other choices only with one.
                    dalDoorShared.drVisionCompl = drCompl.SelectedValue
                Else
                    pnlVisionLightCost.Visible = True
                    pnlDoorGlass.Visible = False
                End If
                Dim btmM As New dalDoorVisionCost
                Dim btmb As New dalDoorVisionCostDA
                ' The cost entry is looked up by the selected value's text. Only a hit fills the
                ' cost boxes.
                btmM = btmb.GetByAssosiacId(drCompl.SelectedValue.ToString())
                If Not IsNothing(btmM) Then
                    pnlVisionLightCost.Visible = True
                    ' For 2 lights with material 75 and labor 25, the boxes show 150 and 50 and
                    ' the total shows "Total :  200". A quantity of 0 or less prices one light.
                    If dalDoorShared.drVisionLightQty > 0 Then
                        drTxtMaterial.Text = (btmM.MaterialCost * dalDoorShared.drVisionLightQty)
                        drTxtLabour.Text = (btmM.LaborCost * dalDoorShared.drVisionLightQty)
                        lblVisionLightCostTotal.Text = "Total :  " & ((btmM.MaterialCost + btmM.LaborCost) * dalDoorShared.drVisionLightQty).ToString()
                    Else
                        drTxtMaterial.Text = btmM.MaterialCost.ToString()
                        drTxtLabour.Text = btmM.LaborCost.ToString()
                        lblVisionLightCostTotal.Text = "Total :  " & (btmM.MaterialCost + btmM.LaborCost).ToString()
                    End If
                    dalDoorShared.drVisionCompl = drCompl.SelectedValue
                End If
                ' Any selected choice shows the quantity row; no selection hides both the quantity
                ' and cost rows.
                pnlVisionLightQty.Visible = True
            Else
                pnlVisionLightQty.Visible = False
                pnlVisionLightCost.Visible = False
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub drMater_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drMater.SelectedIndexChanged
        ' Writes the selected material id back only for a real selection, so clearing the combo
        ' keeps the stored id.
        If Not IsNothing(drMater.SelectedValue) Then
            dalDoorShared.drMaterial = drMater.SelectedValue.ToString()
        End If
    End Sub

    Private Sub drHand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drHand.SelectedIndexChanged
        ' Same rule as for the material: a cleared handling combo does not blank the stored
        ' handling.
        If Not IsNothing(drHand.SelectedValue) Then
            dalDoorShared.drHandling = drHand.SelectedValue.ToString()
        End If
    End Sub

    ''' <summary>A labelled door shows its pressure row, and its label condition row unless it is N/R.</summary>
    Private Sub drLabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drLabel.SelectedIndexChanged
        ' The condition row uses the item's display text, which is the same rule SetDoorValues
        ' applies through drLabel.Text.
        If Not IsNothing(drLabel.SelectedValue) Then
            dalDoorShared.drLabel = drLabel.SelectedValue.ToString()
            pnlDoorPressure.Visible = True
            pnlDoorLabelCondition.Visible = Not drLabel.GetItemText(drLabel.SelectedItem).Equals("N/R")
        End If
    End Sub

    ''' <summary>
    ''' As the survey's damage handler: Yes asks for a damage item; Replace prices a new door from its
    ''' material, Single and Dutch as one leaf and Pair and Dual Egress by the leaf quantity, and
    ''' drops the damage item; any other answer hides the damage panels and clears the damage values.
    ''' </summary>
    Private Sub drDamage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drDamage.SelectedIndexChanged
        Try
            If Not IsNothing(drDamage.SelectedItem) Then
                ' SelectedItem is compared with text through late binding, so the items are
                ' expected to be the strings Yes, Replace and another answer.
                If drDamage.SelectedItem = "Yes" Then
                    pnlDoorDamageCost.Visible = False
                    pnlDoorReplaceQty.Visible = False
                    pnlDoorDamage.Visible = True
                ElseIf drDamage.SelectedItem = "Replace" Then
                    pnlDoorDamage.Visible = False
                    pnlDoorDamageCost.Visible = True
                    PnlDoorRow5Description.Visible = False
                    pnlDoorRow5Cost.Visible = False
                    ' Without a stored material the Replace answer shows an empty total and no
                    ' price.
                    If Not IsNothing(dalDoorShared.drMaterial) And Not (dalDoorShared.drMaterial = String.Empty) Then
                        Dim dd As New dalDoorMaterial
                        Dim dda As New dalDoorMaterialDA
                        dd = dda.GetByAssosiacId(dalDoorShared.drMaterial)
                        If Not IsNothing(dd) Then
                            ' Single and Dutch frames are priced as one leaf and store the shown
                            ' costs as the damage costs. Unlike SetDoorValues, no material factor
                            ' is applied here.
                            If frmType.Text.Equals("Single") Or frmType.Text.Equals("Dutch") Then
                                drDmgMaterialCost.Text = dd.MaterialCost
                                drDmgLaborCost.Text = dd.LaborCost
                                drDmgTotalCost.Text = "Total :  " & (dd.MaterialCost + dd.LaborCost).ToString()
                                dalDoorShared.drDamageMaterial = drDmgMaterialCost.Text
                                dalDoorShared.drDamageLabor = drDmgLaborCost.Text
                            ElseIf frmType.Text.Equals("Pair") Or frmType.Text.Equals("Dual Egress") Then
                                ' Pair and Dual Egress frames multiply by the leaf count. For
                                ' example, 2 leaves with material 300 and labor 100 give 600, 200
                                ' and "Total :  800". These figures are not stored on the record.
                                If dalDoorShared.drReplaceLeafQty > 0 Then
                                    drDmgMaterialCost.Text = (dalDoorShared.drReplaceLeafQty * dd.MaterialCost)
                                    drDmgLaborCost.Text = (dalDoorShared.drReplaceLeafQty * dd.LaborCost)
                                    drDmgTotalCost.Text = "Total :  " & (dalDoorShared.drReplaceLeafQty * (dd.MaterialCost + dd.LaborCost)).ToString()
                                Else
                                    drDmgMaterialCost.Text = dd.MaterialCost
                                    drDmgLaborCost.Text = dd.LaborCost
                                    drDmgTotalCost.Text = "Total :  " & (dd.MaterialCost + dd.LaborCost).ToString()
                                End If
                            End If
                            ' The leaf quantity row is shown only for Pair and Dual Egress frames,
                            ' and only when the material entry is found.
                            If frmType.Text = "Pair" Or frmType.Text = "Dual Egress" Then
                                pnlDoorReplaceQty.Visible = True
                            Else
                                pnlDoorReplaceQty.Visible = False
                            End If
                        Else
                            drDmgMaterialCost.Text = String.Empty
                            drDmgLaborCost.Text = String.Empty
                            drDmgTotalCost.Text = String.Empty
                        End If
                    Else
                        drDmgTotalCost.Text = String.Empty
                    End If
                    ' Replacing the door drops any damage item, so a previous damage choice is not
                    ' priced alongside the new door.
                    DoorDmgDescription.Text = String.Empty
                    dalDoorShared.drDamageItem = Nothing
                    DoorDmgDescription.SelectedIndex = -1
                Else
                    ' Any answer other than Yes or Replace hides the damage rows and clears the
                    ' stored item and both damage costs.
                    pnlDoorReplaceQty.Visible = False
                    pnlDoorDamage.Visible = False
                    pnlDoorDamageCost.Visible = False
                    dalDoorShared.drDamageItem = Nothing
                    dalDoorShared.drDamageLabor = Nothing
                    dalDoorShared.drDamageMaterial = Nothing
                    DoorDmgDescription.Text = String.Empty
                    drDmgMaterialCost.Text = String.Empty
                    drDmgLaborCost.Text = String.Empty
                End If
                ' The answer text is stored last, after every branch. It is stored even when
                ' Replace found no material.
                dalDoorShared.drDamageDescr = drDamage.SelectedItem.ToString()
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' As the survey's damage item handler: shows the cost of the chosen door damage; a "Door Bottom"
    ''' counts by the undercut quantity. No item (-1) changes nothing.
    ''' </summary>
    Private Sub DoorDmgDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoorDmgDescription.SelectedIndexChanged
        Dim btmM As New dalDoorDamageCost
        Dim btmb As New dalDoorDamageCostDA
        Try
            ' Index -1, as set by the Replace branch, neither prices nor stores anything.
            If Not DoorDmgDescription.SelectedIndex = -1 Then
                pnlDoorDamageCost.Visible = True
                If Not IsNothing(DoorDmgDescription.SelectedValue) Then
                    btmM = btmb.GetByAssosiacId(DoorDmgDescription.SelectedValue)
                    If Not IsNothing(btmM) Then
                        ' Both conditions are evaluated, and only a Door Bottom with a positive
                        ' undercut quantity is multiplied. For example, quantity 2, material 30
                        ' and labor 20 give 60, 40 and "Total :  100".
                        If btmM.Description.Equals("Door Bottom", StringComparison.OrdinalIgnoreCase) And dalDoorShared.drExcessiveUndercutQty > 0 Then
                            drDmgMaterialCost.Text = (btmM.MaterialCost * dalDoorShared.drExcessiveUndercutQty)
                            drDmgLaborCost.Text = (btmM.LaborCost * dalDoorShared.drExcessiveUndercutQty)
                            drDmgTotalCost.Text = "Total :  " & ((btmM.MaterialCost * dalDoorShared.drExcessiveUndercutQty) + (btmM.LaborCost * dalDoorShared.drExcessiveUndercutQty)).ToString()
                        Else
                            drDmgMaterialCost.Text = btmM.MaterialCost
                            drDmgLaborCost.Text = btmM.LaborCost
                            drDmgTotalCost.Text = "Total :  " & (btmM.MaterialCost + btmM.LaborCost).ToString()
                        End If
                        ' The item id is stored only after its catalog entry is found.
                        dalDoorShared.drDamageItem = DoorDmgDescription.SelectedValue.ToString()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' As the survey's vision light handler: a vision light (Yes) is asked its compliance; any other
    ''' answer clears the vision light answers.
    ''' </summary>
    Private Sub drVision_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drVision.SelectedIndexChanged
        Try
            ' The selected text is stored as the vision light answer before any rows change.
            dalDoorShared.drVisionLight = drVision.SelectedItem
            If drVision.SelectedIndex = 0 Then
                cmbDoorVisionCompliance.Visible = True
                Label61.Visible = True
                drCompl.Visible = True
            Else
                Label61.Visible = False
                drCompl.Visible = False
                cmbDoorVisionCompliance.Visible = False
                pnlVisionLightCost.Visible = False
                pnlDoorGlass.Visible = False
                pnlVisionLightQty.Visible = False
                ' A vision light answer other than Yes clears every stored vision value, including
                ' the door material type, before SetDoorVisionNo runs.
                dalDoorShared.drVisionCompliance = Nothing
                dalDoorShared.drVisionCompl = Nothing
                dalDoorShared.drVisionMaterial = Nothing
                dalDoorShared.drVisionLabor = Nothing
                dalDoorShared.drVisionWireGlass = False
                dalDoorShared.drVisionGlassCut = False
                dalDoorShared.drMaterialType = Nothing
                SetDoorVisionNo()
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    ''' <summary>Excessive margin Yes opens its gap, description and positions; No closes row 4.</summary>
    Private Sub drExcessive_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drExcessive.SelectedIndexChanged
        ' Index -1, used for new doors, leaves the rows and stored values untouched.
        If drExcessive.SelectedIndex <> -1 Then
            Dim yes As Boolean = drExcessive.SelectedIndex = 0
            If Not yes Then
                ' SetDoorExMarginNO runs before row 4 is hidden. Yes only opens the gap,
                ' description and button; the cost row waits for a description.
                SetDoorExMarginNO()
                pnlDoorRow4Cost.Visible = False
            End If
            pnlDoorRow4GAP.Visible = yes
            pnlDoorRow4Description.Visible = yes
            btnExMargin.Visible = yes
        End If
    End Sub

    ''' <summary>As the survey's margin handler: shows and stores the cost of the chosen excessive margin repair.</summary>
    Private Sub ExcMrgndescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcMrgndescription.SelectedIndexChanged
        Dim excM As New dalExcessiveMarginCost
        Dim excb As New dalExcessiveMarginCostDA
        Try
            ' The cost boxes become visible even when no description is selected, but the cost row
            ' opens only with a selection.
            ExcMrgnMaterialCost.Visible = True
            ExcMrgnLaborCost.Visible = True
            ExcMrgnTotalCost.Visible = True
            If Not IsNothing(ExcMrgndescription.SelectedValue) Then
                pnlDoorRow4Cost.Visible = True
                excM = excb.GetByAssosiacId(ExcMrgndescription.SelectedValue.ToString())
                If Not IsNothing(excM) Then
                    ExcMrgnMaterialCost.Text = excM.MaterialCost.ToString()
                    ExcMrgnLaborCost.Text = excM.LaborCost.ToString()
                    ExcMrgnTotalCost.Text = "Total :  " & (excM.MaterialCost + excM.LaborCost).ToString
                    ' The id and the cost texts shown in the boxes are stored together.
                    ' SetDoorValues later reads those stored costs back to rebuild the total.
                    dalDoorShared.drExMarginDescr = ExcMrgndescription.SelectedValue.ToString()
                    dalDoorShared.drExMarginMaterial = ExcMrgnMaterialCost.Text
                    dalDoorShared.drExMarginLabor = ExcMrgnLaborCost.Text
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    ''' <summary>Excessive undercut Yes opens its gap and description; No closes row 5.</summary>
    Private Sub drUndercut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drUndercut.SelectedIndexChanged
        ' Index -1 is ignored. Any other answer than index 0 runs SetDoorExUnderCutNo and hides
        ' the cost and quantity rows.
        If drUndercut.SelectedIndex <> -1 Then
            Dim yes As Boolean = drUndercut.SelectedIndex = 0
            If Not yes Then
                SetDoorExUnderCutNo()
                pnlDoorRow5Cost.Visible = False
                pnlExcessiveUnercutQty.Visible = False
            End If
            pnlDoorRow5GAP.Visible = yes
            PnlDoorRow5Description.Visible = yes
        End If
    End Sub

#Region "Door Hardware"


    Private Function GetComplIndex(ByVal pValue As String) As Integer
        Dim ret As Integer = -1
        ' The text is uppercased, so the match ignores case: "Adj" gives 0, "Replace" gives 1, and
        ' anything else gives -1.
        Select Case pValue.ToUpper
            Case "REPLACE"
                ret = 1
            Case "ADJ"
                ret = 0
        End Select

        Return ret
    End Function
    Private Sub SetHWHinge()
        Try
            ' The hinge handler is detached while the stored hinge is selected and its text is
            ' set, so the selection is not handled as a user change. It is added back after the
            ' compliance text is restored.
            RemoveHandler HrdHinge.SelectedIndexChanged, AddressOf HrdHinge_SelectedIndexChanged
            If Not IsNothing(dalHardwareShared.hwHingeAdj) And Not dalHardwareShared.hwHingeAdj = String.Empty Then

                HrdHinge.SelectedValue = dalHardwareShared.hwHingeAdj
                'Load the Item information 
                Dim itemDm As dalItem
                itemDm = New dalItem
                'Grab the item info using the id
                itemDm = _ItemDA.GetByAssosiacId(HrdHinge.SelectedValue)
                'work the item data
                If Not IsNothing(itemDm) Then
                    HrdHinge.Text = itemDm.itemDescription 'set the text label

                End If
            Else
                HrdHinge.SelectedIndex = -1
            End If

            If Not IsNothing(dalHardwareShared.hwHingeCompl) And Not dalHardwareShared.hwHingeCompl = String.Empty Then
                ' The stored compliance is set as text. The row logic below reads the combo's
                ' selected item.
                hingeCompl.Text = dalHardwareShared.hwHingeCompl
            End If

            AddHandler HrdHinge.SelectedIndexChanged, AddressOf HrdHinge_SelectedIndexChanged

            ' An empty hinge shows only the finishes row and hides the compliance and detail rows.
            If HrdHinge.Text = String.Empty Then
                pnlHingeFinishes.Visible = True
                pnlHingeCost.Visible = False
                pnlHingeAdjustment.Visible = False
                pnlHingeQty.Visible = False
                hingeCompl.Visible = False
                cmbHingeCompliance.Visible = False


            Else
                ' The hinge named None hides the finishes and all detail rows.
                If HrdHinge.Text = "None" Then
                    pnlHingeFinishes.Visible = False
                    pnlHingeCost.Visible = False
                    pnlHingeAdjustment.Visible = False
                    pnlHingeQty.Visible = False

                Else

                    pnlHingeFinishes.Visible = True
                    cmbHingeCompliance.Visible = True

                    If Not IsNothing(cmbHingeCompliance.SelectedItem) Then
                        ' A Comp hinge hides the quantity row and returns at once. The adjustment
                        ' reset further down is then skipped.
                        If cmbHingeCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                            pnlHingeQty.Visible = False
                            Exit Sub
                        End If

                    End If

                    If Not IsNothing(hingeCompl.SelectedItem) Then
                        hingeCompl.Visible = True
                        ' The combo is reselected through GetComplIndex from its own text, so
                        ' "Replace" becomes index 1 and "Adj" becomes index 0.
                        hingeCompl.SelectedIndex = GetComplIndex(hingeCompl.SelectedItem.ToString())

                        If hingeCompl.SelectedItem.ToString.Equals("Replace", StringComparison.OrdinalIgnoreCase) Then
                            pnlHingeCost.Visible = True
                            pnlHingeAdjustment.Visible = False
                            pnlHingeQty.Visible = True
                            Dim itemDm As dalItem
                            itemDm = New dalItem
                            ' The replacement quantity is restored from the hardware record before
                            ' the costs are computed.
                            cmbHingeQty.SelectedItem = dalHardwareShared.hwHingeQty
                            'Grab the item info using the id
                            itemDm = _ItemDA.GetByAssosiacId(HrdHinge.SelectedValue)
                            'work the item data
                            If Not IsNothing(itemDm) Then

                                ' For quantity 4 with material 12.5 and labor 5, the boxes show
                                ' "50" and "20". A quantity of 0 or less shows the catalog costs
                                ' for one hinge.
                                If dalHardwareShared.hwHingeQty > 0 Then
                                    txtHingeCost.Text = CStr(CDbl(itemDm.itemMaterialCost) * dalHardwareShared.hwHingeQty)
                                    hingeLabor.Text = CStr(CDbl(itemDm.itemLaborCost) * dalHardwareShared.hwHingeQty)
                                Else
                                    txtHingeCost.Text = itemDm.itemMaterialCost
                                    hingeLabor.Text = itemDm.itemLaborCost
                                End If
                            End If
                        Else
                            ' Adj, or any compliance other than Replace, shows the adjustment row
                            ' instead of the cost and quantity rows.
                            pnlHingeCost.Visible = False
                            pnlHingeAdjustment.Visible = True
                            pnlHingeQty.Visible = False


                        End If
                    Else

                    End If
                    ' The adjustment is cleared first, so a hinge with no stored adjustment does
                    ' not keep the previous one.
                    cmbHingeAdjustment.SelectedIndex = -1
                    If Not IsNothing(dalHardwareShared.hwHingeAdjustment) And Not dalHardwareShared.hwHingeAdjustment = String.Empty Then

                        cmbHingeAdjustment.SelectedValue = dalHardwareShared.hwHingeAdjustment

                    End If

                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region


End Class
