' Fills the survey form's door and hinge controls from the shared records dalDoorShared and
' dalHardwareShared, which must be loaded before either method is called. SetDoorValues clears
' several combo boxes, then walks the door record field by field: it selects list entries, looks
' up catalog entries through each data-access class's GetByAssosiacId to show descriptions and
' costs, and shows or hides panels so only the rows that fit each answer appear. Several panels
' are set more than once, so the order of steps decides what the user finally sees. In the Replace
' damage case it also writes computed costs back into dalDoorShared. SetHWHinge does the same for
' the hinge section, using _ItemDA for costs and GetComplIndex to turn compliance text into a list
' index, and both methods report any exception in a message box.
Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

#Region "SetValuesForDoor"
    ''' <summary>
    ''' Panel visibility is decided in stages. For example, pnlDoorLabelCondition is set from
    ''' drLabel, then possibly from the pressure label, then from drLabel's displayed text, and last
    ''' from AppUtility.IsNewDoor2, and the latest assignment wins. Keep this order when adding
    ''' steps.
    ''' </summary>
    Private Sub SetDoorValues()
        ' Any exception is shown in a message box and ends the method. Fields after the failing
        ' step keep whatever state the earlier steps or the previous door left.
        Try

            ' These combo boxes are cleared first because several of them are later set through
            ' SelectedItem. SelectedItem keeps the current selection when the value is not in the
            ' list, so without this reset a previous door's choice could stay on screen.
            cmbDoorHeight.SelectedIndex = -1
            cmbDoorSize.SelectedIndex = -1
            cmbExMarginSize.SelectedIndex = -1
            cmbExUnderCutSize.SelectedIndex = -1
            drCompl.SelectedIndex = -1
            cmbDoorVisionCompliance.SelectedIndex = -1

            ' In VB a Nothing string compares equal to String.Empty, so the right side of this Or
            ' does not throw even though Or evaluates both sides. A blank label hides both the
            ' pressure and label-condition panels.
            If IsNothing(dalDoorShared.drLabel) Or dalDoorShared.drLabel = String.Empty Then
                pnlDoorPressure.Visible = False : pnlDoorLabelCondition.Visible = False

            Else
                pnlDoorPressure.Visible = True : pnlDoorLabelCondition.Visible = True

            End If

            ' cmbDoorMaterialType is not in the reset list above, so when the record has no
            ' material type the control keeps whatever it showed before.
            If Not IsNothing(dalDoorShared.drMaterialType) And dalDoorShared.drMaterialType <> String.Empty Then
                cmbDoorMaterialType.SelectedValue = dalDoorShared.drMaterialType
            End If
            ' The handler is detached so that clearing drPressure does not run
            ' drPressure_SelectedIndexChanged. It is reattached before the saved pressure label is
            ' selected further down, so that later selection does raise the event.
            RemoveHandler drPressure.SelectedIndexChanged, AddressOf drPressure_SelectedIndexChanged

            drPressure.SelectedIndex = -1
            AddHandler drPressure.SelectedIndexChanged, AddressOf drPressure_SelectedIndexChanged
            cmbDoorHeight.SelectedValue = dalDoorShared.drH

            ' A blank width hides the height, handling and material panels. Otherwise the width is
            ' chosen by item text and those panels are shown.
            If IsNothing(dalDoorShared.drW) Or dalDoorShared.drW = String.Empty Then

                pnlDoorHeight.Visible = False : pnlDoorHandling.Visible = False : pnlDoorMaterial.Visible = False

            Else
                cmbDoorSize.SelectedItem = dalDoorShared.drW
                pnlDoorHeight.Visible = True : pnlDoorHandling.Visible = True : pnlDoorMaterial.Visible = True

            End If

            If IsNothing(dalDoorShared.drMaterial) Or dalDoorShared.drMaterial = String.Empty Then

                drMater.SelectedIndex = -1

            Else
                ' The stored material id is looked up in the catalog to show its description and
                ' costs in the drDmg boxes. The damage branches further down write to the same
                ' boxes and may replace these values.
                Dim dalMaterial As New dalDoorMaterial
                Dim dalMaterialDA As New dalDoorMaterialDA
                dalMaterial = dalMaterialDA.GetByAssosiacId(dalDoorShared.drMaterial)

                If Not IsNothing(dalMaterial) Then
                    drMater.SelectedText = dalMaterial.Description
                    drDmgMaterialCost.Text = dalMaterial.MaterialCost
                    drDmgLaborCost.Text = dalMaterial.LaborCost
                    drDmgTotalCost.Text = ("Total :  ") & (dalMaterial.MaterialCost + dalMaterial.LaborCost).ToString
                End If

                ' SelectedValue is applied after SelectedText, so the list selection follows the
                ' stored id whether or not the catalog lookup found an entry.
                drMater.SelectedValue = dalDoorShared.drMaterial

            End If

            If IsNothing(dalDoorShared.drHandling) Or dalDoorShared.drHandling = String.Empty Then

                drHand.SelectedIndex = -1

            Else
                Dim dalHandle As New dalDoorHandling
                Dim dalHandleDA As New dalDoorHandlingDA
                ' Same pattern as material: the catalog description is shown when found, and the
                ' stored id then picks the list entry.
                dalHandle = dalHandleDA.GetByAssosiacId(dalDoorShared.drHandling)
                If Not IsNothing(dalHandle) Then
                    drHand.SelectedText = dalHandle.Description
                End If
                drHand.SelectedValue = dalDoorShared.drHandling

            End If

            If IsNothing(dalDoorShared.drLabel) Or dalDoorShared.drLabel = String.Empty Then

                drLabel.SelectedIndex = -1

            Else
                drLabel.SelectedValue = dalDoorShared.drLabel

            End If

            ' The pressure text is compared in lower case, so it ignores letter case. "neutral
            ' pressure" hides pnlHwRow10 and "positive pressure" shows it. "n/a" keeps the
            ' pressure panel but hides label condition, and any other text hides pnlHwRow10.
            If dalDoorShared.drPressureLabel <> String.Empty Or Not IsNothing(dalDoorShared.drPressureLabel) Then
                drPressure.SelectedItem = dalDoorShared.drPressureLabel
                If dalDoorShared.drPressureLabel.ToLower.Equals("neutral pressure") Then
                    pnlHwRow10.Visible = False
                ElseIf dalDoorShared.drPressureLabel.ToLower.Equals("positive pressure") Then
                    pnlHwRow10.Visible = True
                ElseIf dalDoorShared.drPressureLabel.ToLower.Equals("n/a") Then
                    pnlDoorPressure.Visible = True
                    pnlDoorLabelCondition.Visible = False
                Else
                    pnlHwRow10.Visible = False
                End If
            Else
                drPressure.SelectedIndex = -1
                pnlHwRow10.Visible = False
            End If

            If IsNothing(dalDoorShared.drRecert) Or dalDoorShared.drRecert = String.Empty Then

                drRecert.SelectedIndex = -1

            Else
                drRecert.SelectedValue = dalDoorShared.drRecert

            End If

            ' This uses drLabel's displayed text after the selection above and overrides the
            ' label-condition visibility chosen earlier, including the "n/a" case.
            If drLabel.Text.Equals("N/R") Then
                pnlDoorLabelCondition.Visible = False
            Else
                pnlDoorLabelCondition.Visible = True
            End If

            ' Only the exact text "Yes" counts as a vision light. Any other value, including empty
            ' or Nothing, selects the second entry and hides the compliance, glass and quantity
            ' rows.
            If dalDoorShared.drVisionLight = "Yes" Then
                drVision.SelectedIndex = 0
                Label61.Visible = True
                cmbDoorVisionCompliance.Visible = True
                pnlDoorGlass.Visible = True
                If Not IsNothing(dalDoorShared.drVisionCompl) Then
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

            If Not IsNothing(dalDoorShared.drVisionCompliance) And dalDoorShared.drVisionCompliance <> String.Empty Then
                cmbDoorVisionCompliance.SelectedItem = dalDoorShared.drVisionCompliance
            Else
                cmbDoorVisionCompliance.SelectedIndex = -1
            End If

            ' The quantity is selected by its string form, so a stored quantity of 2 selects the
            ' item "2". The quantity is only restored when drVisionCompl has a value.
            If Not IsNothing(dalDoorShared.drVisionCompl) And dalDoorShared.drVisionCompl <> String.Empty Then

                drCompl.SelectedValue = dalDoorShared.drVisionCompl
                cmbVisionLightQty.SelectedItem = dalDoorShared.drVisionLightQty.ToString
            End If

            ' An exact "Yes" shows the gap row and the margin button. The description and cost
            ' rows then depend on whether a margin description id is stored.
            If dalDoorShared.drExMargin = "Yes" Then
                drExcessive.SelectedIndex = 0
                pnlDoorRow4GAP.Visible = True

                btnExMargin.Visible = True

                If Not IsNothing(dalDoorShared.drExMarginDescr) And dalDoorShared.drExMarginDescr <> String.Empty Then


                    Dim dalEMDescription As New dalExcessiveMarginCost
                    Dim dalEMDescriptionDA As New dalExcessiveMarginCostDA
                    pnlDoorRow4Description.Visible = True

                    ' The catalog entry only supplies the description text and reveals the cost
                    ' row. The cost boxes below always come from the record's own stored values.
                    dalEMDescription = dalEMDescriptionDA.GetByAssosiacId(dalDoorShared.drExMarginDescr)

                    If Not IsNothing(dalEMDescription) Then
                        pnlDoorRow4Cost.Visible = True
                        ExcMrgndescription.Text = dalEMDescription.Description
                    End If

                    ExcMrgndescription.SelectedValue = dalDoorShared.drExMarginDescr
                    ExcMrgnMaterialCost.Text = dalDoorShared.drExMarginMaterial
                    ExcMrgnLaborCost.Text = dalDoorShared.drExMarginLabor
                    ' Uses the record's stored costs, not the catalog entry. For example, material
                    ' "12" and labor "30" show "Total :  42". A non-numeric or empty value counts
                    ' as 0.
                    ExcMrgnTotalCost.Text = ("Total :  ") & ((CDec(Val(dalDoorShared.drExMarginMaterial)) + CDec(Val(dalDoorShared.drExMarginLabor))).ToString)
                Else
                    pnlDoorRow4Cost.Visible = False
                    ExcMrgnTotalCost.Text = String.Empty
                End If

            Else
                ' Any answer other than "Yes" selects the second entry and hides every
                ' excessive-margin row.
                drExcessive.SelectedIndex = 1
                btnExMargin.Visible = False
                pnlDoorRow4GAP.Visible = False
                pnlDoorRow4Description.Visible = False
                pnlDoorRow4Cost.Visible = False
            End If

            ' For a new door this clears the excessive-margin answer and hides its rows whatever
            ' the record held. btnExMargin keeps the visibility set above.
            If AppUtility.IsNewDoor Or AppUtility.IsNewDoor1 Then
                drExcessive.SelectedIndex = -1
                pnlDoorRow4GAP.Visible = False
                pnlDoorRow4Description.Visible = False
                pnlDoorRow4Cost.Visible = False
            End If
            cmbExMarginSize.SelectedItem = dalDoorShared.drExMarginSize
            ' LCase makes "Yes", "YES" and "yes" all match. For any other answer the stored text
            ' itself is selected as the item, and the gap, description, cost and quantity rows are
            ' hidden.
            If LCase(dalDoorShared.drExUnderCut) = "yes" Then
                drUndercut.SelectedIndex = 0
                pnlDoorRow5GAP.Visible = True
            Else

                pnlExcessiveUnercutQty.Visible = False
                drUndercut.SelectedItem = dalDoorShared.drExUnderCut
                pnlDoorRow5GAP.Visible = False
                PnlDoorRow5Description.Visible = False
                pnlDoorRow5Cost.Visible = False

            End If
            cmbExUnderCutSize.SelectedItem = dalDoorShared.drExUnderCutSizeUnder

            ' "Yes" and "No" must match exactly, while "Replace" is matched ignoring case. Any
            ' other value clears the damage answer and hides all damage panels.
            If String.Equals(dalDoorShared.drDamageDescr, "Yes") Then
                drDamage.SelectedIndex = 0
                pnlDoorDamage.Visible = True
                pnlDoorDamageCost.Visible = True
                If Not IsNothing(dalDoorShared.drDamageItem) And dalDoorShared.drDamageItem <> String.Empty Then
                    Dim dalDamageCost As New dalDoorDamageCost
                    Dim dalDamageCostDA As New dalDoorDamageCostDA
                    dalDamageCost = dalDamageCostDA.GetByAssosiacId(dalDoorShared.drDamageItem)
                    If Not IsNothing(dalDamageCost) Then
                        ' Like the material lookup, this fills the shared drDmg cost boxes from
                        ' the damage catalog entry. A failed lookup clears the description
                        ' selection but leaves the cost boxes as they were.
                        DoorDmgDescription.SelectedText = dalDamageCost.Description
                        drDmgMaterialCost.Text = dalDamageCost.MaterialCost
                        drDmgLaborCost.Text = dalDamageCost.LaborCost
                        drDmgTotalCost.Text = ("Total :  ") & (dalDamageCost.MaterialCost + dalDamageCost.LaborCost).ToString
                    Else
                        DoorDmgDescription.SelectedIndex = -1
                    End If
                Else
                    drDmgTotalCost.Text = String.Empty
                End If
                pnlDoorReplaceQty.Visible = False
            ElseIf String.Equals(dalDoorShared.drDamageDescr, "No") Then
                drDamage.SelectedIndex = 1
                pnlDoorDamage.Visible = False
                pnlDoorDamageCost.Visible = False
                drDmgTotalCost.Text = String.Empty
                pnlDoorReplaceQty.Visible = False

            ElseIf String.Equals(dalDoorShared.drDamageDescr, "Replace", StringComparison.OrdinalIgnoreCase) Then
                ' Only Pair and Dual Egress frames show the leaf-quantity row and restore the
                ' stored leaf count. Other frames select the first leaf entry.
                Dim blCheck As Boolean = frmType.Text = "Pair" Or frmType.Text = "Dual Egress"
                If blCheck Then
                    pnlDoorReplaceQty.Visible = True
                    cmbDoorLeaf.SelectedItem = dalDoorShared.drReplaceLeafQty.ToString
                Else
                    pnlDoorReplaceQty.Visible = False
                    cmbDoorLeaf.SelectedIndex = 0
                End If
                drDamage.SelectedIndex = 2
                pnlDoorDamage.Visible = False
                pnlDoorDamageCost.Visible = True
                PnlDoorRow5Description.Visible = False
                pnlDoorRow5Cost.Visible = False
                ' blCheck is reused here to mean that the record holds a material id to price.
                blCheck = Not IsNothing(dalDoorShared.drMaterial) And dalDoorShared.drMaterial <> String.Empty
                If blCheck Then
                    Dim dalMaterial As New dalDoorMaterial
                    Dim dalMaterialDA As New dalDoorMaterialDA
                    dalMaterial = dalMaterialDA.GetByAssosiacId(dalDoorShared.drMaterial)

                    If Not IsNothing(dalMaterial) Then
                        ' Single and Dutch frames scale both costs by
                        ' dalUtility.DoorMaterialFactor. Pair and Dual Egress frames scale them by
                        ' the leaf quantity; for example, material 200, labor 50 and 2 leaves show
                        ' 400, 100 and "Total :  500". Other frame types leave the boxes
                        ' unchanged.
                        If frmType.Text.Equals("Single") Or frmType.Text.Equals("Dutch") Then

                            drDmgMaterialCost.Text = (dalMaterial.MaterialCost * dalUtility.DoorMaterialFactor).ToString
                            drDmgLaborCost.Text = (dalMaterial.LaborCost * dalUtility.DoorMaterialFactor).ToString
                            drDmgTotalCost.Text = ("Total :  ") & ((dalMaterial.MaterialCost * dalUtility.DoorMaterialFactor) + (dalMaterial.LaborCost * dalUtility.DoorMaterialFactor)).ToString
                            ' The scaled costs are parsed back from the boxes and stored in
                            ' dalDoorShared, so the shared record carries the displayed
                            ' replacement costs.
                            dalDoorShared.drDamageMaterial = CDbl(drDmgMaterialCost.Text)
                            dalDoorShared.drDamageLabor = CDbl(drDmgLaborCost.Text)
                        ElseIf frmType.Text.Equals("Pair") Or frmType.Text.Equals("Dual Egress") Then
                            If dalDoorShared.drReplaceLeafQty > 0 Then
                                drDmgMaterialCost.Text = (dalMaterial.MaterialCost * dalDoorShared.drReplaceLeafQty).ToString
                                drDmgLaborCost.Text = (dalMaterial.LaborCost * dalDoorShared.drReplaceLeafQty).ToString
                                drDmgTotalCost.Text = ("Total :  ") & ((dalMaterial.MaterialCost * dalDoorShared.drReplaceLeafQty) + (dalMaterial.LaborCost * dalDoorShared.drReplaceLeafQty)).ToString
                                dalDoorShared.drDamageMaterial = CDbl(drDmgMaterialCost.Text)
                                dalDoorShared.drDamageLabor = CDbl(drDmgLaborCost.Text)
                            Else
                                ' With a leaf quantity of zero or less, the unscaled catalog costs
                                ' are shown and nothing is written back to dalDoorShared.
                                drDmgMaterialCost.Text = (dalMaterial.MaterialCost).ToString
                                drDmgLaborCost.Text = (dalMaterial.LaborCost).ToString
                                drDmgTotalCost.Text = ("Total :  ") & ((dalMaterial.MaterialCost) + (dalMaterial.LaborCost)).ToString
                            End If
                        End If
                    Else
                        drDmgMaterialCost.Text = String.Empty : drDmgLaborCost.Text = String.Empty : drDmgTotalCost.Text = String.Empty
                    End If
                Else
                    drDmgTotalCost.Text = String.Empty
                End If
            Else
                drDamage.SelectedIndex = -1
                pnlDoorDamageCost.Visible = False
                pnlDoorDamage.Visible = False
                pnlDoorReplaceQty.Visible = False
            End If


            ' drSignage is used as a Boolean. "Comp", in any letter case, hides the cost and
            ' description rows. Any other compliance shows them and fills them from the signage
            ' catalog when a description id is stored.
            If dalDoorShared.drSignage Then
                cmbSignage.SelectedIndex = 0
                pnlSignageComp.Visible = True

                If String.Equals(dalDoorShared.drSignageComp, "Comp", StringComparison.OrdinalIgnoreCase) Then
                    pnlSignageCost.Visible = False
                    pnlSignageDescription.Visible = False
                    cmbSignageComp.SelectedIndex = 0
                Else
                    pnlSignageCost.Visible = True
                    pnlSignageDescription.Visible = True
                    cmbSignageComp.SelectedIndex = 1
                    If Not String.IsNullOrEmpty(dalDoorShared.drSignageDescr) Then
                        Dim dalSignageDescription As New dalDoorSignage
                        Dim dalSignageDescriptionDA As New dalDoorSignageDA
                        dalSignageDescription = dalSignageDescriptionDA.GetByAssosiacId(dalDoorShared.drSignageDescr)
                        If Not IsNothing(dalSignageDescription) Then
                            cmbSignageDescription.Text = dalSignageDescription.Description
                            txtSignageMaterialCost.Text = dalSignageDescription.MaterialCost
                            txtSignageLaborCost.Text = dalSignageDescription.LaborCost
                            ' The catalog costs are parsed as numbers here. A non-numeric cost
                            ' throws and ends the method.
                            drSignageTotalCost.Text = ("Total :  ") & ((CDbl(dalSignageDescription.MaterialCost) + CDbl(dalSignageDescription.LaborCost)).ToString)
                        End If
                    End If
                End If


            Else
                cmbSignage.SelectedIndex = 1
                pnlSignageComp.Visible = False
                pnlSignageCost.Visible = False
            End If
            drNotes.Text = dalDoorShared.drNotes

            ' The undercut cost block is skipped when the door is being replaced. The handler is
            ' detached so that selecting DoorbtmDescription does not run
            ' DoorbtmDescription_SelectedIndexChanged, and Finally reattaches it even if a step
            ' throws, before the outer Catch shows the message.
            If Not String.Equals(dalDoorShared.drDamageDescr, "Replace", StringComparison.OrdinalIgnoreCase) Then
                RemoveHandler DoorbtmDescription.SelectedIndexChanged, AddressOf DoorbtmDescription_SelectedIndexChanged
                Try
                If Not IsNothing(dalDoorShared.drExUnderCutDescr) And dalDoorShared.drExUnderCutDescr <> String.Empty Then
                    PnlDoorRow5Description.Visible = True
                    Dim dalBtmDescription As New dalDoorBottomCost
                    Dim dalBtmDescriptionDA As New dalDoorBottomCostDA
                    dalBtmDescription = dalBtmDescriptionDA.GetByAssosiacId(dalDoorShared.drExUnderCutDescr)
                    If Not IsNothing(dalBtmDescription) Then
                        DoorbtmDescription.SelectedText = dalBtmDescription.Description
                        pnlDoorRow5Cost.Visible = True

                        ' Only the "Door Bottom" entry (case ignored) uses the quantity. The cost
                        ' boxes come from the catalog times the quantity, but the total uses the
                        ' record's stored undercut costs; for example, stored "15" and "10" with
                        ' quantity 2 give "Total :  50".
                        If dalBtmDescription.Description.Equals("Door Bottom", StringComparison.OrdinalIgnoreCase) Then

                            cmbExcessiveUndercutQty.SelectedItem = dalDoorShared.drExcessiveUndercutQty.ToString
                            pnlExcessiveUnercutQty.Visible = True
                            If dalDoorShared.drExcessiveUndercutQty > 0 Then
                                drBtmMaterialCost.Text = (dalBtmDescription.MaterialCost * dalDoorShared.drExcessiveUndercutQty).ToString
                                drBtmLaborCost.Text = (dalBtmDescription.LaborCost * dalDoorShared.drExcessiveUndercutQty).ToString
                                drBtmTotalCost.Text = ("Total :  ") & ((CDec(Val(dalDoorShared.drExUnderCutMaterial)) * dalDoorShared.drExcessiveUndercutQty) + (CDec(Val(dalDoorShared.drExUnderCutLabor)) * dalDoorShared.drExcessiveUndercutQty)).ToString
                            Else
                                drBtmMaterialCost.Text = (dalBtmDescription.MaterialCost).ToString
                                drBtmLaborCost.Text = (dalBtmDescription.LaborCost).ToString
                                drBtmTotalCost.Text = ("Total :  ") & ((CDec(Val(dalDoorShared.drExUnderCutMaterial)) + CDec(Val(dalDoorShared.drExUnderCutLabor)))).ToString
                            End If
                        Else
                            cmbExcessiveUndercutQty.Visible = False
                            pnlExcessiveUnercutQty.Visible = False
                        End If

                    Else
                        ' When the catalog lookup fails, the record's stored undercut costs are
                        ' shown as they are, and Val turns a non-numeric value into 0 for the
                        ' total.
                        pnlDoorRow5Cost.Visible = False
                        DoorbtmDescription.SelectedIndex = -1
                        cmbExcessiveUndercutQty.Visible = False
                        drBtmMaterialCost.Text = (dalDoorShared.drExUnderCutMaterial)
                        drBtmLaborCost.Text = (dalDoorShared.drExUnderCutLabor)
                        drBtmTotalCost.Text = ("Total :  ") & ((CDec(Val(dalDoorShared.drExUnderCutMaterial)) + CDec(Val(dalDoorShared.drExUnderCutLabor)))).ToString
                    End If
                Else
                    drBtmTotalCost.Text = String.Empty
                End If
                Finally
                AddHandler DoorbtmDescription.SelectedIndexChanged, AddressOf DoorbtmDescription_SelectedIndexChanged
                End Try
            End If
            ' This runs last, so for IsNewDoor2 it overrides every earlier setting of the
            ' label-condition and material-labor panels.
            If AppUtility.IsNewDoor2 Then
                pnlDoorLabelCondition.Visible = False : pnlDoorMaterialLaborLabel.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps "ADJ" to index 0 and "REPLACE" to index 1, ignoring case, and returns -1 for anything
    ''' else, which clears a combo box selection. pValue must not be Nothing, because ToUpper is
    ''' called on it.
    ''' </summary>
    Private Function GetComplIndex(ByVal pValue As String) As Integer

        Dim intIndex As Integer = -1
        Select Case pValue.ToUpper
            Case "REPLACE" : intIndex = 1
            Case "ADJ" : intIndex = 0
        End Select
        Return intIndex
    End Function


#End Region

#Region "SetValuesForHardware"
    ''' <summary>
    ''' Shows the hinge section from dalHardwareShared. The hinge's displayed text decides among
    ''' three cases: empty, "None", or an actual hinge.
    ''' </summary>
    Private Sub SetHWHinge()
        Try
            If Not IsNothing(dalHardwareShared.hwHingeAdj) And dalHardwareShared.hwHingeAdj <> String.Empty Then

                HrdHinge.SelectedValue = dalHardwareShared.hwHingeAdj


                Dim tmpItem As New dalItem
                ' After the stored id is selected, the item is looked up through _ItemDA and its
                ' AssosiacId is selected again. If the lookup returns Nothing, the first selection
                ' stands.
                tmpItem = _ItemDA.GetByAssosiacId(HrdHinge.SelectedValue)
                If Not IsNothing(tmpItem) Then
                    HrdHinge.SelectedValue = tmpItem.AssosiacId
                End If
            Else
                HrdHinge.SelectedIndex = -1
            End If

            If Not IsNothing(dalHardwareShared.hwHingeCompl) And dalHardwareShared.hwHingeCompl <> String.Empty Then

                ' The compliance text is set through Text, not through the selection. The
                ' SelectedItem checks below therefore depend on whether that text matched a list
                ' entry.
                hingeCompl.Text = dalHardwareShared.hwHingeCompl

            End If

            ' An empty hinge text keeps only the finishes panel and hides both compliance
            ' controls. "None" hides the finishes, cost, adjustment and quantity panels.
            If HrdHinge.Text = String.Empty Then
                pnlHingeFinishes.Visible = True
                pnlHingeCost.Visible = False
                pnlHingeAdjustment.Visible = False
                pnlHingeQty.Visible = False


                hingeCompl.Visible = False
                cmbHingeCompliance.Visible = False
            ElseIf HrdHinge.Text = "None" Then
                pnlHingeFinishes.Visible = False
                pnlHingeCost.Visible = False
                pnlHingeAdjustment.Visible = False
                pnlHingeCost.Visible = False

                pnlHingeQty.Visible = False

            Else
                pnlHingeFinishes.Visible = True
                cmbHingeCompliance.Visible = True

                ' cmbHingeCompliance is not loaded from the record in this method, so this reads
                ' its current selection. "Comp" hides cost and quantity and leaves the method,
                ' skipping the compliance and adjustment steps below.
                If Not IsNothing(cmbHingeCompliance.SelectedItem) Then
                    If cmbHingeCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                        pnlHingeCost.Visible = False
                        pnlHingeQty.Visible = False
                        Exit Sub
                    End If
                End If

                If Not IsNothing(hingeCompl.SelectedItem) Then
                    hingeCompl.Visible = True
                    ' The selection is normalized through GetComplIndex; for example, "replace"
                    ' becomes index 1. The text checks below then read the normalized item.
                    hingeCompl.SelectedIndex = GetComplIndex(hingeCompl.SelectedItem.ToString)
                    If hingeCompl.SelectedItem.ToString.Equals("Replace", StringComparison.OrdinalIgnoreCase) Then
                        pnlHingeCost.Visible = True

                        pnlHingeAdjustment.Visible = False
                        pnlHingeQty.Visible = True
                        Dim dal As New dalItem

                        cmbHingeQty.SelectedItem = dalHardwareShared.hwHingeQty
                        dal = _ItemDA.GetByAssosiacId(HrdHinge.SelectedValue)
                        If Not IsNothing(dal) Then
                            ' With a positive quantity, the catalog costs are multiplied by it.
                            ' For example, material 12 and quantity 3 give 36, and the Double
                            ' result is converted to text on assignment.
                            If dalHardwareShared.hwHingeQty > 0 Then
                                txtHingeCost.Text = CDbl(dal.itemMaterialCost) * CDbl(dalHardwareShared.hwHingeQty)
                                hingeLabor.Text = CDbl(dal.itemLaborCost) * CDbl(dalHardwareShared.hwHingeQty)
                            Else
                                txtHingeCost.Text() = dal.itemMaterialCost
                                hingeLabor.Text() = dal.itemLaborCost
                            End If

                        End If
                    ElseIf hingeCompl.SelectedItem.ToString.Equals("Adj", StringComparison.OrdinalIgnoreCase) Then
                        ' An "Adj" answer shows the quantity row but no cost row. Any other answer
                        ' shows the adjustment panel instead.
                        cmbHingeQty.SelectedItem = dalHardwareShared.hwHingeQty
                        pnlHingeQty.Visible = True
                    Else
                        pnlHingeCost.Visible = False : pnlHingeAdjustment.Visible = True
                        pnlHingeQty.Visible = False
                    End If
                Else
                    pnlHingeCost.Visible = False
                End If


                ' The adjustment choice is cleared and then restored from the record. This step is
                ' reached for any real hinge unless the "Comp" check left the method early.
                cmbHingeAdjustment.SelectedIndex = -1
                If Not IsNothing(dalHardwareShared.hwHingeAdjustment) And dalHardwareShared.hwHingeAdjustment <> String.Empty Then
                    cmbHingeAdjustment.SelectedValue = dalHardwareShared.hwHingeAdjustment
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region

End Class
