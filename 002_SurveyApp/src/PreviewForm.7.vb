' Works out one door's total repair and compliance cost from its survey row and writes that total
' back to the facility report table. UpdateFacilityCost loads the row for the facility and door,
' then looks up cost records for frame items, door items, door replacement or damage, hardware
' replacements, seals and extras, hardware adjustments, thru-bolts and auxiliary hardware, adding
' each record's material plus labor into one running total. A quantity column multiplies a
' record's cost when it parses to a positive number; otherwise the record counts once. The frame
' type description and the door label are read before the branches that depend on them, so those
' lookups must stay ahead of their uses. The method ends by storing the total and a
' recertification description with an UPDATE against tblFacilityReport.
Partial Public Class PreviewForm
    Inherits System.Windows.Forms.Form

    '/////////////////////////////////////////////////////////////////////////////
    ' Method: UpdateFacilityCost()
    ' Carries out Facility Cost Calculation
    '
    ' Returns:	None.
    '/////////////////////////////////////////////////////////////////////////////

    Public Sub UpdateFacilityCost(ByVal floor As String, ByVal door As String, ByVal doorAlpha As String, ByVal building As String, ByVal facility As String)
        Dim cNonAdjustDescr As String
        Dim dtSurveyInfo As DataTable
        Dim dalCoorCost As dalCoordinatorCostDA
        ' Running total for this door. It starts at 0, every priced item below adds to it, and its
        ' final value is what goes into the Cost column.
        Dim mdblCost As Double

        'allow frame damage cost independently
        Dim dalFrDamCost As dalDamageCostDA
        Dim modelFrDamCost As dalDamageCost
        Dim dalFrReplaceCost As dalFrameDamageReplaceCostDA
        Dim modelFrReplaceCost As dalFrameDamageReplaceCost

        'allow door damage cost independently
        Dim dalDrDamCost As dalDoorDamageCostDA
        Dim modelDrDamCost As dalDoorDamageCost

        Dim Facility_SERVICE As New dalFacilityDA
        Dim dtFacility As New DataTable

        ' Compliance statuses for each hardware kind, read once and reused by both hardware
        ' passes. Only the value "Non Comp" leads to pricing: the first pass handles "Replace"
        ' items and the second handles "Adj" items.
        Dim hwHingeCompliance As String
        Dim hwCloserCompliance As String
        Dim hwLockCompliance As String
        Dim hwProtectionCompliance As String
        Dim hwStopCompliance As String
        Dim hwDoorBottomCompliance As String
        Dim hwPairHardwareCompliance As String
        Dim hwExitDeviceCompliance As String

        ' One scratch key is reused for every frame lookup. Each read overwrites it, so at any
        ' point it holds only the column read most recently.
        Dim framedamageCobartsDesc As String
        Dim doorDamageCobarts As String
        Dim hwHingeAdj As String
        Dim hwCloserAdj As String
        Dim hwLocksAdj As String
        Dim hwProtectionAdjust As String
        Dim hwStopAdj As String
        Dim hwDrBottomAdj As String
        Dim hwPairHWAdj As String
        Dim hwExitDeviceAdj As String
        Dim damageCoordCost As String
        Dim fullDoorDamage As String

        ' Quantities default to 0. Integer.TryParse also leaves 0 when a quantity column is blank
        ' or not numeric, and 0 sends each block into its "count once" branch.
        Dim nClosQty As Integer
        Dim nLockQty As Integer
        Dim nStopsQty As Integer
        Dim nDrBottomQty As Integer
        Dim nExitDeviceQty As Integer
        Dim nProtectionqty As Integer
        Dim nDoorQty As Integer
        Dim nHingeQty As Integer
        Dim nClosrQty As Integer
        Dim facilityC As Double

        ' Starting at "" lets the later .Equals("Pair") style checks run even when no frame type
        ' is found.
        cNonAdjustDescr = ""
        ' Only Rows(0) of the returned table is ever read. At least one row must come back,
        ' because with none Rows(0) throws before any cost is written.
        dtFacility = Facility_SERVICE.GetForQryFacilityReport(facility, door, doorAlpha)
        dalCoorCost = New dalCoordinatorCostDA

        'frame cost
        dtSurveyInfo = New DataTable
        ' These models are created before any lookup runs. The IsNothing checks further down only
        ' skip a model when a lookup returned Nothing. A model that is never looked up still takes
        ' part in the total with whatever values its constructor gives.
        dalFrDamCost = New dalDamageCostDA
        modelFrDamCost = New dalDamageCost
        dalFrReplaceCost = New dalFrameDamageReplaceCostDA
        modelFrReplaceCost = New dalFrameDamageReplaceCost
        Dim daExcessiveCost As New dalExcessiveCostDA
        Dim modelExCost As New dalExcessiveCost
        Dim dalDwCost As New dalDrywallCostDA
        Dim modelDwCost As New dalDrywallCost

        Dim frameType1 As New dalFrameType
        Dim frameTypeDA As New dalFrameTypeDA

        Dim da_installationCost As New dalInstallationCostDA
        Dim model_installationCost As New dalInstallationCost
        Dim dtThruboltCost As New DataTable

        ' Coordinator non-compliance is priced from the first row returned by GetNonComp, whose
        ' MaterialCost and LaborCost are added further down.
        If Not IsDBNull(dtFacility.Rows(0).Item("frmCoordinatorCompl")) Then
            framedamageCobartsDesc = dtFacility.Rows(0).Item("frmCoordinatorCompl")
            dtSurveyInfo = dalCoorCost.GetNonComp(framedamageCobartsDesc)
        End If

        ' A frame damage value of "Yes" is priced by its description. "Replace" uses the table
        ' entry whose description is "Replace". Any other value leaves both frame models as they
        ' were created.
        If Not IsDBNull(dtFacility.Rows(0).Item("frmDamage")) Then
            If dtFacility.Rows(0).Item("frmDamage") = "Yes" Then
                framedamageCobartsDesc = dtFacility.Rows(0).Item("frmDamageDescr")
                modelFrDamCost = dalFrDamCost.GetByAssosiacId(framedamageCobartsDesc.ToString)
            ElseIf dtFacility.Rows(0).Item("frmDamage") = "Replace" Then
                modelFrReplaceCost = dalFrReplaceCost.GetByDescription("Replace")
            End If
        End If
        If Not IsDBNull(dtFacility.Rows(0).Item("frmDWDescr")) Then
            framedamageCobartsDesc = dtFacility.Rows(0).Item("frmDWDescr")
            modelDwCost = dalDwCost.GetByAssosiacId(framedamageCobartsDesc.ToString)
        End If

        If Not IsDBNull(dtFacility.Rows(0).Item("frmExtHolesDescr")) Then
            framedamageCobartsDesc = dtFacility.Rows(0).Item("frmExtHolesDescr")
            modelExCost = daExcessiveCost.GetByAssosiacId(framedamageCobartsDesc.ToString)
        End If

        ' Installation adds a single Cost field, not a material plus labor pair.
        If Not IsDBNull(dtFacility.Rows(0).Item("frmDwCusInstall")) Then
            framedamageCobartsDesc = dtFacility.Rows(0).Item("frmDwCusInstall")
            model_installationCost = da_installationCost.GetByAssosiacId(framedamageCobartsDesc)

        End If

        ' The frame type's Description ("Pair", "Dual Egress", "Dutch" and so on) is what the door
        ' replacement, standard door cost and fire pin branches compare against later.
        If Not IsDBNull(dtFacility.Rows(0).Item("frmType")) Then
            framedamageCobartsDesc = dtFacility.Rows(0).Item("frmType")
            frameType1 = frameTypeDA.GetByAssosiacId(framedamageCobartsDesc)
        End If

        ' GetByAssosiacId can return Nothing, and that leaves cNonAdjustDescr at "".
        If Not IsNothing(frameType1) Then

            cNonAdjustDescr = frameType1.Description
        End If

        ' Only the first row of the coordinator table is priced, and only when the table has rows.
        If Not IsNothing(dtSurveyInfo) Then
            If dtSurveyInfo.Rows.Count > 0 Then
                mdblCost += dtSurveyInfo.Rows(0).Item("MaterialCost") + dtSurveyInfo.Rows(0).Item("LaborCost")
            End If
        End If

        If Not IsNothing(modelFrDamCost) Then
            mdblCost += modelFrDamCost.MaterialCost + modelFrDamCost.LaborCost
            ' frameDamage is added to rather than assigned, so on top of this door's total it
            ' keeps a running frame damage figure across calls.
            frameDamage += modelFrDamCost.MaterialCost + modelFrDamCost.LaborCost
        End If
        If Not IsNothing(modelFrReplaceCost) Then
            mdblCost += modelFrReplaceCost.MaterialCost + modelFrReplaceCost.LaborCost
            frameDamage += modelFrReplaceCost.MaterialCost + modelFrReplaceCost.LaborCost
        End If
        If Not IsNothing(modelDwCost) Then
            mdblCost += modelDwCost.MaterialCost + modelDwCost.LaborCost
        End If
        If Not IsNothing(modelExCost) Then
            mdblCost += modelExCost.MaterialCost + modelExCost.LaborCost
        End If
        If Not IsNothing(model_installationCost) Then
            mdblCost = mdblCost + model_installationCost.Cost
        End If

        ' The door section follows the same pattern as the frame section: look up each record by
        ' its column value, then add material plus labor.
        Dim daDoorVisionCost As New dalDoorVisionCostDA
        Dim dalDoorExcessiveMargin As New dalExcessiveMarginCostDA
        Dim modelDoorExcessiveMargin As New dalExcessiveMarginCost
        Dim dalDoorExUnderCut As New dalDoorBottomCostDA
        Dim modelDoorExUnderCut As New dalDoorBottomCost
        dalDrDamCost = New dalDoorDamageCostDA
        modelDrDamCost = New dalDoorDamageCost

        Dim dalDoorSignageCost As New dalDoorSignageDA
        Dim modelDoorSignageCost As New dalDoorSignage
        ' Unlike the other door models, this one is not created with New. It stays Nothing when
        ' drVisionCompl is null, so vision light cost is skipped entirely in that case.
        Dim modelDoorVisionCost As dalDoorVisionCost


        If Not IsDBNull(dtFacility.Rows(0).Item("drVisionCompl")) Then
            doorDamageCobarts = dtFacility.Rows(0).Item("drVisionCompl")
            modelDoorVisionCost = daDoorVisionCost.GetByAssosiacId(doorDamageCobarts.ToString)

        End If

        If Not IsDBNull(dtFacility.Rows(0).Item("drExMarginDescr")) Then
            doorDamageCobarts = dtFacility.Rows(0).Item("drExMarginDescr")
            modelDoorExcessiveMargin = dalDoorExcessiveMargin.GetByAssosiacId(doorDamageCobarts.ToString)

        End If
        If Not IsDBNull(dtFacility.Rows(0).Item("drExUnderCutDescr")) Then
            doorDamageCobarts = dtFacility.Rows(0).Item("drExUnderCutDescr")
            modelDoorExUnderCut = dalDoorExUnderCut.GetByAssosiacId(doorDamageCobarts.ToString)

        End If
        If Not IsDBNull(dtFacility.Rows(0).Item("drSignageDescr")) Then
            doorDamageCobarts = dtFacility.Rows(0).Item("drSignageDescr")
            modelDoorSignageCost = dalDoorSignageCost.GetByAssosiacId(doorDamageCobarts.ToString)

        End If

        ' Excessive margin and signage are each counted once, with no quantity.
        If Not IsNothing(modelDoorExcessiveMargin) Then
            mdblCost += modelDoorExcessiveMargin.MaterialCost + modelDoorExcessiveMargin.LaborCost
        End If
        If Not IsNothing(modelDoorSignageCost) Then
            mdblCost += modelDoorSignageCost.MaterialCost + modelDoorSignageCost.LaborCost
        End If

        ' Undercut is priced only when the door is not being replaced. For example, MaterialCost
        ' 10 and LaborCost 15 with drExcessiveUndercutQty "3" give 75, while a blank quantity
        ' parses to 0 and gives 25.
        If Not ((dtFacility.Rows(0).Item("drDamageDescr").ToString.Equals("Replace"))) Then
            If Not IsNothing(modelDoorExUnderCut) Then
                Dim nExQty As Integer
                Integer.TryParse(dtFacility.Rows(0).Item("drExcessiveUndercutQty").ToString, nExQty)
                If nExQty > 0 Then
                    mdblCost += (modelDoorExUnderCut.MaterialCost * nExQty) + (modelDoorExUnderCut.LaborCost * nExQty)
                Else
                    mdblCost += modelDoorExUnderCut.MaterialCost + modelDoorExUnderCut.LaborCost
                End If
            End If
        End If

        ' Vision lights use the same rule: they are multiplied by drVisionLightQty when it is
        ' positive and counted once otherwise.
        If Not IsNothing(modelDoorVisionCost) Then
            Dim nVisionQty As Integer
            Integer.TryParse(dtFacility.Rows(0).Item("drVisionLightQty").ToString, nVisionQty)
            If nVisionQty > 0 Then
                mdblCost += (modelDoorVisionCost.MaterialCost * nVisionQty) + (modelDoorVisionCost.LaborCost * nVisionQty)
            Else
                mdblCost += modelDoorVisionCost.MaterialCost + modelDoorVisionCost.LaborCost
            End If
        End If

        ' The door label's Description is parsed as an integer (a description of "20" gives 20). A
        ' non-numeric description such as "N/R" leaves nLabel at 0, and that rules out the
        ' replacement material and standard door pricing below.
        Dim mddl As New dalDoorLabel
        Dim dtLab1 As New dalDoorLabelDA
        Dim nLabel As Integer = 0

        If Not IsDBNull(dtFacility.Rows(0).Item("drLabel")) Then
            If dtFacility.Rows(0).Item("drLabel") <> String.Empty Then
                mddl = dtLab1.GetByAssosiacId(dtFacility.Rows(0).Item("drLabel"))
                If Not IsNothing(mddl) Then
                    Integer.TryParse(mddl.Description, nLabel)
                End If
            End If
        End If

        ' In the replacement branch, the door material record is chosen by drMaterial and the leaf
        ' count comes from drReplaceLeafQty.
        If dtFacility.Rows(0).Item("drDamageDescr").ToString.Equals("Replace") Then
            Dim modelDoorMaterial1 As New dalDoorMaterial
            Dim daDoorMaterial As New dalDoorMaterialDA

            modelDoorMaterial1 = daDoorMaterial.GetByAssosiacId(dtFacility.Rows(0).Item("drMaterial").ToString)

            If Not dtFacility.Rows(0).Item("drReplaceLeafQty").ToString = String.Empty Then
                Integer.TryParse(dtFacility.Rows(0).Item("drReplaceLeafQty"), nDoorQty)
            End If

            ' A label above 20 scales material and labor by dalUtility.DoorMaterialFactor. A label
            ' of exactly 20 uses the plain cost. Below 20, including 0, no material cost is added.
            ' Pair or Dual Egress frames with a positive leaf count multiply by that count: label
            ' 20, Pair, 2 leaves, material 300 and labor 100 give 800, while a single frame gives
            ' 400.
            If nLabel > 20 Then
                If (cNonAdjustDescr.Equals("Pair") Or cNonAdjustDescr.Equals("Dual Egress")) And nDoorQty > 0 Then
                    mdblCost += (modelDoorMaterial1.MaterialCost * dalUtility.DoorMaterialFactor * nDoorQty) + (modelDoorMaterial1.LaborCost * dalUtility.DoorMaterialFactor * nDoorQty)
                Else
                    mdblCost += (modelDoorMaterial1.MaterialCost * dalUtility.DoorMaterialFactor) + (modelDoorMaterial1.LaborCost * dalUtility.DoorMaterialFactor)
                End If


            ElseIf nLabel = 20 Then
                If (cNonAdjustDescr.Equals("Pair") Or cNonAdjustDescr.Equals("Dual Egress")) And nDoorQty > 0 Then
                    mdblCost += (modelDoorMaterial1.MaterialCost * nDoorQty) + (modelDoorMaterial1.LaborCost * nDoorQty)
                Else
                    mdblCost += modelDoorMaterial1.MaterialCost + modelDoorMaterial1.LaborCost
                End If
            End If

            ' The standard door cost is added only when width and height are both filled in and
            ' the label is positive. Height is passed as the height record's Description, or an
            ' empty string when no record is found.
            If Not dtFacility.Rows(0).Item("drW").ToString = "" And Not dtFacility.Rows(0).Item("drH").ToString = "" And nLabel > 0 Then
                Dim modelDoorHeight As New dalDoorHeight
                Dim daDoorHeight As New dalDoorHeightDA
                Dim dblHght As String = String.Empty

                modelDoorHeight = daDoorHeight.GetByAssosiacId(dtFacility.Rows(0).Item("drH"))
                If Not IsNothing(modelDoorHeight) Then

                    dblHght = modelDoorHeight.Description
                End If
                ' Pair, Dual Egress and Dutch frames take twice the standard cost because two
                ' leaves are counted.
                If cNonAdjustDescr.Equals("Pair") Or cNonAdjustDescr.Equals("Dual Egress") Or cNonAdjustDescr.Equals("Dutch") Then
                    mdblCost = mdblCost + (GetDoorStandardCost(dblHght, dtFacility.Rows(0).Item("drW").ToString, nLabel) * 2)
                Else
                    mdblCost = mdblCost + GetDoorStandardCost(dblHght, dtFacility.Rows(0).Item("drW").ToString, nLabel)
                End If
            End If

        ElseIf dtFacility.Rows(0).Item("drDamageDescr").ToString.Equals("Yes") Then
            ' A damaged (not replaced) door is priced from its drDamageItem record. drDamage is
            ' also added to, which keeps a running door damage figure next to frameDamage.
            Dim damageCobarts As String
            damageCobarts = dtFacility.Rows(0).Item("drDamageItem")
            modelDrDamCost = dalDrDamCost.GetByAssosiacId(damageCobarts)

            If Not IsNothing(modelDrDamCost) Then
                mdblCost += modelDrDamCost.MaterialCost + modelDrDamCost.LaborCost
                drDamage += modelDrDamCost.MaterialCost + modelDrDamCost.LaborCost
            End If
        End If

        ' One item model is reused for every hardware replacement lookup. Each block overwrites
        ' it, so a block depends only on the result of its own lookup.
        Dim dalSpec As New dalItemDA
        Dim modelSpec As New dalItem
        Dim strRecert As String = String.Empty

        ' When the status column is null, hwHingeCompliance stays Nothing. Nothing compares equal
        ' to "" in Visual Basic, so the "Non Comp" test is False and nothing is priced.
        If Not IsDBNull(dtFacility.Rows(0).Item("hwHingeCompliance")) Then
            hwHingeCompliance = dtFacility.Rows(0).Item("hwHingeCompliance")
        End If

        If hwHingeCompliance = "Non Comp" Then


            ' Item costs are strings converted with Double.Parse under the current culture, so a
            ' non-numeric cost string throws and stops the update. For example, "12.50" and "7.50"
            ' with hinge quantity 3 add 60.
            If dtFacility.Rows(0).Item("hwHingeCompl") <> String.Empty And dtFacility.Rows(0).Item("hwHingeCompl").Equals("Replace") Then
                Dim nHgQty As Integer
                Integer.TryParse(dtFacility.Rows(0).Item("hwHingeQty").ToString, nHgQty)
                hwHingeAdj = dtFacility.Rows(0).Item("hwHingeAdj")
                modelSpec = dalSpec.GetByAssosiacId(hwHingeAdj)

                If Not IsNothing(modelSpec) Then
                    If nHgQty > 0 Then
                        mdblCost = mdblCost + ((Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))) * nHgQty)
                    Else
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
                    End If
                End If

            End If
        End If


        ' Closer replacement follows the hinge pattern, with the quantity taken from hwCloserQty.
        If Not IsDBNull(dtFacility.Rows(0).Item("hwCloserCompliance")) Then
            hwCloserCompliance = dtFacility.Rows(0).Item("hwCloserCompliance")
        End If
        If hwCloserCompliance = "Non Comp" Then

            If dtFacility.Rows(0).Item("hwCloserCompl") <> String.Empty And dtFacility.Rows(0).Item("hwCloserCompl").Equals("Replace") Then


                hwCloserAdj = dtFacility.Rows(0).Item("hwCloserAdj")
                modelSpec = dalSpec.GetByAssosiacId(hwCloserAdj)
                Integer.TryParse(dtFacility.Rows(0).Item("hwCloserQty").ToString, nClosQty)

                If Not IsNothing(modelSpec) Then
                    If nClosQty > 0 Then
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) * nClosQty + Double.Parse((modelSpec.itemLaborCost)) * nClosQty
                    Else
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
                    End If
                End If
            End If
        End If

        ' The recertification description read here is what gets stored in drRecert, unless the
        ' door label later turns out to be "N/R".
        If Not IsDBNull(dtFacility.Rows(0).Item("drRecert")) Then
            If Not IsNothing(dtFacility.Rows(0).Item("drRecert")) Then
                Dim mobjRecert As New dalRecert
                Dim daRecert As New dalRecertDA
                mobjRecert = daRecert.GetByAssosiacId(dtFacility.Rows(0).Item("drRecert"))
                If Not IsNothing(mobjRecert) Then
                    strRecert = mobjRecert.Description
                End If

            End If
        End If
        ' Lock replacement follows the same pattern, with the quantity from hwLockQty. The second
        ' pass re-reads nLockQty.
        If Not IsDBNull(dtFacility.Rows(0).Item("hwLockCompliance")) Then
            hwLockCompliance = dtFacility.Rows(0).Item("hwLockCompliance")
        End If
        If hwLockCompliance = "Non Comp" Then

            If dtFacility.Rows(0).Item("hwLocksCompl") <> String.Empty And dtFacility.Rows(0).Item("hwLocksCompl").Equals("Replace") Then


                hwLocksAdj = dtFacility.Rows(0).Item("hwLocksAdj")
                modelSpec = dalSpec.GetByAssosiacId(hwLocksAdj)
                Integer.TryParse(dtFacility.Rows(0).Item("hwLockQty").ToString, nLockQty)

                If Not IsNothing(modelSpec) Then
                    If nLockQty > 0 Then
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) * nLockQty + Double.Parse((modelSpec.itemLaborCost)) * nLockQty
                    Else
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
                    End If
                End If
            End If
        End If
        If Not IsDBNull(dtFacility.Rows(0).Item("hwProtectionCompliance")) Then
            hwProtectionCompliance = dtFacility.Rows(0).Item("hwProtectionCompliance")
        End If

        If hwProtectionCompliance = "Non Comp" Then

            ' Protection replacement adds 50 for each protection label on top of one item cost,
            ' and the item itself is not multiplied. For example, a label quantity of 2 adds 100
            ' plus one item's material and labor.
            If dtFacility.Rows(0).Item("hwProtectionCompl") <> String.Empty And dtFacility.Rows(0).Item("hwProtectionCompl").Equals("Replace") Then


                hwProtectionAdjust = dtFacility.Rows(0).Item("hwProtectionAdj")
                modelSpec = dalSpec.GetByAssosiacId(hwProtectionAdjust)

                Integer.TryParse(dtFacility.Rows(0).Item("protection_label_qty").ToString, nProtectionqty)
                If nProtectionqty >= 0 Then
                    mdblCost = mdblCost + (50 * nProtectionqty)
                End If
                If Not IsNothing(modelSpec) Then
                    mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
                End If
            End If
        End If
        ' Stop replacement follows the same pattern, with the quantity from hwStopQty.
        If Not IsDBNull(dtFacility.Rows(0).Item("hwStopCompliance")) Then
            hwStopCompliance = dtFacility.Rows(0).Item("hwStopCompliance")
        End If
        If hwStopCompliance = "Non Comp" Then

            If dtFacility.Rows(0).Item("hwStopsCompl") <> String.Empty And dtFacility.Rows(0).Item("hwStopsCompl").Equals("Replace") Then


                hwStopAdj = dtFacility.Rows(0).Item("hwStopsAdj")
                modelSpec = dalSpec.GetByAssosiacId(hwStopAdj)
                Integer.TryParse(dtFacility.Rows(0).Item("hwStopQty").ToString, nStopsQty)

                If Not IsNothing(modelSpec) Then
                    If nStopsQty > 0 Then
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) * nStopsQty + Double.Parse((modelSpec.itemLaborCost)) * nStopsQty
                    Else
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
                    End If
                End If
            End If
        End If
        ' Door bottom replacement follows the same pattern, with the quantity from
        ' hwDoorBottomQty.
        If Not IsDBNull(dtFacility.Rows(0).Item("hwDoorBottomCompliance")) Then
            hwDoorBottomCompliance = dtFacility.Rows(0).Item("hwDoorBottomCompliance")
        End If
        If hwDoorBottomCompliance = "Non Comp" Then

            If dtFacility.Rows(0).Item("hwDrBottomCompl") <> String.Empty And dtFacility.Rows(0).Item("hwDrBottomCompl").Equals("Replace") Then


                hwDrBottomAdj = dtFacility.Rows(0).Item("hwDrBottomAdj")
                modelSpec = dalSpec.GetByAssosiacId(hwDrBottomAdj)
                Integer.TryParse(dtFacility.Rows(0).Item("hwDoorBottomQty").ToString, nDrBottomQty)

                If Not IsNothing(modelSpec) Then
                    If nDrBottomQty > 0 Then
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) * nDrBottomQty + Double.Parse((modelSpec.itemLaborCost)) * nDrBottomQty
                    Else
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
                    End If
                End If
            End If
        End If
        ' Pair hardware replacement is counted once and has no quantity column.
        If Not IsDBNull(dtFacility.Rows(0).Item("hwPairHardwareCompliance")) Then
            hwPairHardwareCompliance = dtFacility.Rows(0).Item("hwPairHardwareCompliance")
        End If
        If hwPairHardwareCompliance = "Non Comp" Then

            If dtFacility.Rows(0).Item("hwPairHWCompl") <> String.Empty And dtFacility.Rows(0).Item("hwPairHWCompl").Equals("Replace") Then
                hwPairHWAdj = dtFacility.Rows(0).Item("hwPairHWAdj")
                modelSpec = dalSpec.GetByAssosiacId(hwPairHWAdj)
                If Not IsNothing(modelSpec) Then
                    mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
                End If
            End If
        End If
        ' Exit device replacement follows the same pattern, with the quantity from
        ' hwExitDeviceQty.
        If Not IsDBNull(dtFacility.Rows(0).Item("hwExitDeviceCompliance")) Then
            hwExitDeviceCompliance = dtFacility.Rows(0).Item("hwExitDeviceCompliance")
        End If
        If hwExitDeviceCompliance = "Non Comp" Then
            If dtFacility.Rows(0).Item("hwExitDeviceCompl") <> String.Empty And dtFacility.Rows(0).Item("hwExitDeviceCompl").Equals("Replace") Then
                Integer.TryParse(dtFacility.Rows(0).Item("hwExitDeviceQty").ToString, nExitDeviceQty)
                hwExitDeviceAdj = dtFacility.Rows(0).Item("hwExitDeviceAdj")
                modelSpec = dalSpec.GetByAssosiacId(hwExitDeviceAdj)

                If Not IsNothing(modelSpec) Then
                    If nExitDeviceQty > 0 Then
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) * nExitDeviceQty + Double.Parse((modelSpec.itemLaborCost)) * nExitDeviceQty
                    Else
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
                    End If
                End If
            End If
        End If

        ' Seal and hss items are priced whenever their column is non-null, whatever the compliance
        ' status, and each counts once.
        If Not IsDBNull(dtFacility.Rows(0).Item("hwSealCompl")) Then
            damageCoordCost = dtFacility.Rows(0).Item("hwSealCompl")

            modelSpec = dalSpec.GetByAssosiacId(damageCoordCost)
            If Not IsNothing(modelSpec) Then
                mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
            End If
        End If
        If Not IsDBNull(dtFacility.Rows(0).Item("hwHss2000")) Then

            damageCoordCost = dtFacility.Rows(0).Item("hwHss2000")
            modelSpec = dalSpec.GetByAssosiacId(damageCoordCost)
            If Not IsNothing(modelSpec) Then
                mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
            End If
        End If

        ' Fire pin cost applies only to Pair or Dual Egress frames. "Yes" prices the item named in
        ' hwFirePinIntegrity, and "Replace" prices the single record returned by GetMatetialCost.
        If Not IsNothing(cNonAdjustDescr) Then
            If cNonAdjustDescr.Equals("Pair") Or cNonAdjustDescr.Equals("Dual Egress") Then
                If Not IsNothing(dtFacility.Rows(0).Item("hwFirePen")) And dtFacility.Rows(0).Item("hwFirePen").Equals("Yes") Then
                    damageCoordCost = dtFacility.Rows(0).Item("hwFirePinIntegrity")
                    modelSpec = dalSpec.GetByAssosiacId(damageCoordCost)
                    If Not IsNothing(modelSpec) Then
                        mdblCost += Double.Parse((modelSpec.itemMaterialCost)) + Double.Parse((modelSpec.itemLaborCost))
                    End If
                ElseIf Not IsNothing(dtFacility.Rows(0).Item("hwFirePen")) And dtFacility.Rows(0).Item("hwFirePen").Equals("Replace") Then

                    Dim mobjFirepinMaterial As New dalFirepinMaterial
                    Dim daFirepinMaterial As New dalFirepinMaterialDA

                    mobjFirepinMaterial = daFirepinMaterial.GetMatetialCost()

                    If Not IsNothing(mobjFirepinMaterial) Then
                        mdblCost = mdblCost + mobjFirepinMaterial.MaterialCost + mobjFirepinMaterial.LaborCost
                    End If
                End If
            End If
        End If

        ' The second pass prices "Adj" statuses from the adjustment table, keyed by the
        ' *Adjustment columns rather than the *Adj columns used for replacements. One status
        ' column holds either "Replace" or "Adj", so each hardware kind is priced in at most one
        ' pass.
        Dim mobjAdj As New dalAdjustment
        Dim dalAdj As New dalAdjustmentDA

        If hwHingeCompliance = "Non Comp" Then
            If dtFacility.Rows(0).Item("hwHingeCompl") <> String.Empty And dtFacility.Rows(0).Item("hwHingeCompl").Equals("Adj") Then

                Integer.TryParse(dtFacility.Rows(0).Item("hwHingeQty").ToString, nHingeQty)
                hwHingeAdj = dtFacility.Rows(0).Item("hwHingeAdjustment")
                mobjAdj = dalAdj.GetByAssosiacId(hwHingeAdj)

                If Not IsNothing(mobjAdj) Then
                    If nHingeQty > 0 Then
                        ' The hinge adjustment converts Cost and LaborCost to strings and back
                        ' with Double.Parse before multiplying. The other adjustments multiply the
                        ' values directly.
                        mdblCost += Double.Parse(CStr(mobjAdj.Cost)) * nHingeQty + Double.Parse(CStr(mobjAdj.LaborCost)) * nHingeQty
                    Else
                        mdblCost = mdblCost + (mobjAdj.Cost + mobjAdj.LaborCost)
                    End If
                End If
            End If
        End If

        ' Closer adjustment uses its own quantity variable, nClosrQty, re-parsed from hwCloserQty.
        If hwCloserCompliance = "Non Comp" Then
            If dtFacility.Rows(0).Item("hwCloserCompl") <> String.Empty And dtFacility.Rows(0).Item("hwCloserCompl").Equals("Adj") Then

                Integer.TryParse(dtFacility.Rows(0).Item("hwCloserQty").ToString, nClosrQty)
                hwCloserAdj = dtFacility.Rows(0).Item("hwCloserAdjustment")
                mobjAdj = dalAdj.GetByAssosiacId(hwCloserAdj)

                If Not IsNothing(mobjAdj) Then
                    If nClosrQty > 0 Then
                        mdblCost += (mobjAdj.Cost * nClosrQty) + (mobjAdj.LaborCost * nClosrQty)
                    Else
                        mdblCost = mdblCost + (mobjAdj.Cost + mobjAdj.LaborCost)
                    End If

                End If
            End If
        End If

        If hwLockCompliance = "Non Comp" Then
            If dtFacility.Rows(0).Item("hwLocksCompl") <> String.Empty And dtFacility.Rows(0).Item("hwLocksCompl").Equals("Adj") Then

                Integer.TryParse(dtFacility.Rows(0).Item("hwLockQty").ToString, nLockQty)
                hwLocksAdj = dtFacility.Rows(0).Item("hwLocksAdjustment")
                mobjAdj = dalAdj.GetByAssosiacId(hwLocksAdj)

                If Not IsNothing(mobjAdj) Then
                    If nLockQty > 0 Then
                        mdblCost += (mobjAdj.Cost * nLockQty) + (mobjAdj.LaborCost * nLockQty)
                    Else
                        mdblCost = mdblCost + (mobjAdj.Cost + mobjAdj.LaborCost)
                    End If
                End If
            End If
        End If

        ' Protection adjustment mirrors protection replacement: 50 for each label plus one
        ' adjustment cost, with no multiplier on the adjustment.
        If hwProtectionCompliance = "Non Comp" Then
            If dtFacility.Rows(0).Item("hwProtectionCompl") <> String.Empty And dtFacility.Rows(0).Item("hwProtectionCompl").Equals("Adj") Then

                Integer.TryParse(dtFacility.Rows(0).Item("protection_label_qty").ToString, nProtectionqty)
                If nProtectionqty >= 0 Then
                    mdblCost = mdblCost + (50 * nProtectionqty)
                End If
                hwProtectionAdjust = dtFacility.Rows(0).Item("hwProtectionAdjustment")
                mobjAdj = dalAdj.GetByAssosiacId(hwProtectionAdjust)

                If Not IsNothing(mobjAdj) Then
                    mdblCost = mdblCost + (mobjAdj.Cost + mobjAdj.LaborCost)
                End If
            End If
        End If

        If hwStopCompliance = "Non Comp" Then
            If dtFacility.Rows(0).Item("hwStopsCompl") <> String.Empty And dtFacility.Rows(0).Item("hwStopsCompl").Equals("Adj") Then

                Integer.TryParse(dtFacility.Rows(0).Item("hwStopQty").ToString, nStopsQty)
                hwStopAdj = dtFacility.Rows(0).Item("hwStopsAdjustment")
                mobjAdj = dalAdj.GetByAssosiacId(hwStopAdj)

                If Not IsNothing(mobjAdj) Then
                    If nStopsQty > 0 Then
                        mdblCost += (mobjAdj.Cost * nStopsQty) + (mobjAdj.LaborCost * nStopsQty)
                    Else
                        mdblCost = mdblCost + (mobjAdj.Cost + mobjAdj.LaborCost)
                    End If
                End If
            End If
        End If

        If hwDoorBottomCompliance = "Non Comp" Then
            If dtFacility.Rows(0).Item("hwDrBottomCompl") <> String.Empty And dtFacility.Rows(0).Item("hwDrBottomCompl").Equals("Adj") Then

                Integer.TryParse(dtFacility.Rows(0).Item("hwDoorBottomQty").ToString, nDrBottomQty)
                hwDrBottomAdj = dtFacility.Rows(0).Item("hwDoorBottomAdjustment")
                mobjAdj = dalAdj.GetByAssosiacId(hwDrBottomAdj)

                If Not IsNothing(mobjAdj) Then
                    If nDrBottomQty > 0 Then
                        mdblCost += (mobjAdj.Cost * nDrBottomQty) + (mobjAdj.LaborCost * nDrBottomQty)
                    Else
                        mdblCost = mdblCost + (mobjAdj.Cost + mobjAdj.LaborCost)
                    End If
                End If
            End If
        End If

        ' Pair hardware adjustment is counted once and has no quantity.
        If hwPairHardwareCompliance = "Non Comp" Then
            If dtFacility.Rows(0).Item("hwPairHWCompl") <> String.Empty And dtFacility.Rows(0).Item("hwPairHWCompl").Equals("Adj") Then

                hwPairHWAdj = dtFacility.Rows(0).Item("hwPairHardwareAdjustment")
                mobjAdj = dalAdj.GetByAssosiacId(hwPairHWAdj)

                If Not IsNothing(mobjAdj) Then
                    mdblCost = mdblCost + (mobjAdj.Cost + mobjAdj.LaborCost)
                End If
            End If
        End If

        If hwExitDeviceCompliance = "Non Comp" Then
            If dtFacility.Rows(0).Item("hwExitDeviceCompl") <> String.Empty And dtFacility.Rows(0).Item("hwExitDeviceCompl").Equals("Adj") Then

                Integer.TryParse(dtFacility.Rows(0).Item("hwExitDeviceQty").ToString, nExitDeviceQty)
                hwExitDeviceAdj = dtFacility.Rows(0).Item("hwExitDeviceAdjustment")
                mobjAdj = dalAdj.GetByAssosiacId(hwExitDeviceAdj)

                If Not IsNothing(mobjAdj) Then
                    If nExitDeviceQty > 0 Then
                        mdblCost += (mobjAdj.Cost * nExitDeviceQty) + (mobjAdj.LaborCost * nExitDeviceQty)
                    Else
                        mdblCost = mdblCost + (mobjAdj.Cost + mobjAdj.LaborCost)
                    End If
                End If
            End If
        End If

        ' The thru-bolt record is added once with no quantity.
        Dim mobjThruBolt As New dalThruBoltCost
        Dim daThruBolt As New dalThruBoltCostDA

        If Not IsDBNull(dtFacility.Rows(0).Item("hwThruBolt")) Then

            fullDoorDamage = dtFacility.Rows(0).Item("hwThruBolt")

            mobjThruBolt = daThruBolt.GetByAssosiacId(fullDoorDamage)
            If Not IsNothing(mobjThruBolt) Then
                mdblCost += mobjThruBolt.MaterialCost + mobjThruBolt.LaborCost
            End If
        End If

        ' Auxiliary hardware is looked up by its category and adds its Cost plus Labor fields
        ' once.
        Dim modelAuxHardware As New dalAuxHardware
        Dim daAuxHardware As New dalAuxHardwareDA

        If Not IsDBNull(dtFacility.Rows(0).Item("hwAuxHardwareCategory")) Then

            fullDoorDamage = dtFacility.Rows(0).Item("hwAuxHardwareCategory")

            modelAuxHardware = daAuxHardware.GetByAssosiacId(fullDoorDamage)
            If Not IsNothing(modelAuxHardware) Then
                mdblCost += modelAuxHardware.Cost + modelAuxHardware.Labor
            End If
        End If

        facilityC = mdblCost

        ' An "N/R" door label clears the recertification text, so an empty drRecert is stored for
        ' such doors.
        If Not IsNothing(mddl) AndAlso Not IsNothing(mddl.Description) Then
            If mddl.Description.Equals("N/R") Then strRecert = ""
        End If

        ' The cost is formatted with the invariant culture, so the decimal separator is always a
        ' period whatever the machine locale. Every text value has its single quotes doubled. The
        ' door key is door and doorAlpha joined, so "12" and "A" match "12A", even though the
        ' lookup at the start took them separately. building and floor are used only in this WHERE
        ' clause.
        cSQL = "Update tblFacilityReport set Cost = " & mdblCost.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & "drRecert = '" & Replace(strRecert, "'", "''") & "' Where facility = '" & Replace(facility, "'", "''") & "' And " & "door = '" & Replace(door & doorAlpha, "'", "''") & "' And building = '" & Replace(building, "'", "''") & "' And floor = '" & Replace(floor, "'", "''") & "'"

        ' The statement runs once, and the number of rows affected is not checked here.
        dalConnectionHandler.ExecuteNonQuery(cSQL)

    End Sub

End Class
