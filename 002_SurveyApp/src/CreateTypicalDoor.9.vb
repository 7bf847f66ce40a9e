' These handlers price the signage and hardware lines of a door from combo box choices. Each one
' stores the chosen value in the shared dalDoorShared or dalHardwareShared fields. It then fetches
' the chosen item's material and labor cost through a GetByAssosiacId lookup and writes the
' figures into the cost text boxes, multiplied by the quantity when that is above zero. Each
' hardware quantity handler then calls its matching adjustment handler with Nothing arguments, so
' the adjusted figures follow the new quantity. The remaining handlers open an excessive-margin
' dialog chosen by door type and hand, enable the find button, price the excessive undercut, and
' store the vision light quantity.
Imports System
Imports Microsoft.VisualBasic
Imports DALSync
Imports WizardBase.CWAControls
Imports WizardBase.Frm

Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region


#Region "Hardware"


    ''' <summary>
    ''' Keeps the chosen signage row in dalDoorShared.drSignageComp and sets the panels from its
    ''' text, ignoring case. "Non Comp" shows the description panel, and shows the cost panel only
    ''' if a description is already chosen. "Comp" hides both panels and clears the description. Any
    ''' exception raised here is caught and dropped without a message.
    ''' </summary>
    Private Sub cmbSignageComp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSignageComp.SelectedIndexChanged

        Try


            ' If the Component  is selected, read the value of the selected index 
            If Not IsNothing(cmbSignageComp.SelectedItem) Then

                dalDoorShared.drSignageComp = cmbSignageComp.SelectedItem

                If cmbSignageComp.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then

                    pnlSignageDescription.Visible = True

                    If Not IsNothing(cmbSignageDescription.SelectedItem) Then
                        pnlSignageCost.Visible = True

                    Else
                        pnlSignageCost.Visible = False
                    End If

                ElseIf cmbSignageComp.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then

                    ' Hiding the panels is not enough on its own: the description index and the
                    ' shared description are cleared too, so a "Comp" door keeps no leftover
                    ' signage description.
                    pnlSignageDescription.Visible = False
                    pnlSignageCost.Visible = False
                    cmbSignageDescription.SelectedIndex = -1
                    dalDoorShared.drSignageDescr = Nothing
                End If
                ' If nothing is selected reset cost panel 
            Else : pnlSignageCost.Visible = False
                cmbSignageComp.SelectedIndex = -1
            End If
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Shows the cost panel as soon as a description value exists, then loads its cost record. With
    ''' a material cost of 12.5 and a labor cost of 30, the boxes show 12.5 and 30 and the total
    ''' label reads "Total :  42.5".
    ''' </summary>
    Private Sub cmbSignageDescription_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSignageDescription.SelectedIndexChanged
        Dim doorSig As New dalDoorSignage
        Dim sigDoorDA As New dalDoorSignageDA
        Try


            ' If the description is selected ,show the materials and labor costs 
            If Not IsNothing(cmbSignageDescription.SelectedValue) Then

                pnlSignageCost.Visible = True

                doorSig = sigDoorDA.GetByAssosiacId(cmbSignageDescription.SelectedValue.ToString())

                If Not IsNothing(doorSig) Then

                    txtSignageMaterialCost.Text = doorSig.MaterialCost.ToString
                    txtSignageLaborCost.Text = doorSig.LaborCost.ToString
                    drSignageTotalCost.Text = "Total :  " & (doorSig.MaterialCost + doorSig.LaborCost).ToString

                    ' The description is stored in shared state only when a cost record was found,
                    ' so a failed lookup leaves the earlier description in place.
                    dalDoorShared.drSignageDescr = cmbSignageDescription.SelectedValue.ToString

                End If
            Else
            End If
        Catch ex As Exception
            ' The error number and description are joined with no separator.
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' Stores the hinge quantity as text, then prices the chosen hinge. For example, 3 hinges at a
    ''' material cost of 8 and a labor cost of 5 show 24 and 15. Lookup runs only when the hinge
    ''' combo has a non-empty selected value.
    ''' </summary>
    Private Sub cmbHingeQty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHingeQty.SelectedIndexChanged
        Dim item As New dalItem

        If cmbHingeQty.SelectedIndex <> -1 Then
            dalHardwareShared.hwHingeQty = cmbHingeQty.SelectedItem.ToString
            If Not IsNothing(HrdHinge.SelectedValue) AndAlso HrdHinge.SelectedValue.ToString <> String.Empty Then

                item = _ItemDA.GetByAssosiacId(HrdHinge.SelectedValue)
                If Not IsNothing(item) Then
                    ' The stored text is parsed again here for each use; a quantity of 0 falls to
                    ' the branch that shows one unit's cost.
                    If (Integer.Parse(dalHardwareShared.hwHingeQty)) > 0 Then
                        txtHingeCost.Text = (CDbl(item.itemMaterialCost) * Integer.Parse(dalHardwareShared.hwHingeQty))
                        hingeLabor.Text = (CDbl(item.itemLaborCost) * Integer.Parse(dalHardwareShared.hwHingeQty))
                    Else
                        txtHingeCost.Text = item.itemMaterialCost
                        hingeLabor.Text = item.itemLaborCost
                    End If

                End If

            End If

            ' Runs even when no hinge is selected or no item is found, so the adjustment handler
            ' works from whatever the cost boxes hold.
            Call cmbHingeAdjustment_SelectedIndexChanged(Nothing, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the closer, but the item is looked up only when the closer combo's text is
    ''' not empty rather than by testing its selected value.
    ''' </summary>
    Private Sub cmbCloserQty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCloserQty.SelectedIndexChanged
        Dim item As New dalItem

        If cmbCloserQty.SelectedIndex <> -1 Then
            dalHardwareShared.hwCloserQty = cmbCloserQty.SelectedItem.ToString
            If Not hrdCloser.Text = String.Empty Then
                item = _ItemDA.GetByAssosiacId(CStr(hrdCloser.SelectedValue))
                If Not IsNothing(item) Then

                    ' The stored quantity comes from the item text, so this comparison and the
                    ' products below rely on Visual Basic converting it to a number.
                    If dalHardwareShared.hwCloserQty > 0 Then
                        txtCloserCost.Text = (Double.Parse(item.itemMaterialCost) * dalHardwareShared.hwCloserQty)
                        txtCloserLabor.Text = (Double.Parse(item.itemLaborCost) * dalHardwareShared.hwCloserQty)
                    Else
                        ' The unit costs go through Double.Parse here, while the other handlers
                        ' assign the item fields directly.
                        txtCloserCost.Text = Double.Parse(item.itemMaterialCost)
                        txtCloserLabor.Text = Double.Parse(item.itemLaborCost)
                    End If

                End If
            End If


            Call cmbCloserAdjustment_SelectedIndexChanged(Nothing, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Unlike the other hardware handlers, the lock item is looked up with no check that a lock is
    ''' chosen; CStr turns a missing selected value into an empty string before the lookup.
    ''' </summary>
    Private Sub cmbLockQty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLockQty.SelectedIndexChanged
        Dim item As New dalItem

        If cmbLockQty.SelectedIndex <> -1 Then
            dalHardwareShared.hwLockQty = (cmbLockQty.SelectedItem.ToString)
            item = _ItemDA.GetByAssosiacId(CStr(hrdRepairLock.SelectedValue))
            If Not IsNothing(item) Then

                ' A quantity above zero scales both costs; a quantity of 0 shows one unit's
                ' material and labor.
                If dalHardwareShared.hwLockQty > 0 Then
                    repairlockCost.Text = (CDbl(item.itemMaterialCost) * dalHardwareShared.hwLockQty)
                    repairlockLabor.Text = (CDbl(item.itemLaborCost) * dalHardwareShared.hwLockQty)
                Else
                    repairlockCost.Text = (item.itemMaterialCost)
                    repairlockLabor.Text = (item.itemLaborCost)

                End If
            End If

            Call cmbLockAdjustment_SelectedIndexChanged(Nothing, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Reads the exit device quantity from the combo's Text through CInt, not from SelectedItem.
    ''' Errors anywhere in the handler, including the adjustment call, are shown as number and
    ''' description.
    ''' </summary>
    Private Sub cmbExitDeviceQty_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExitDeviceQty.SelectedIndexChanged
        Dim exit_Device As New dalItem
        Dim item As New dalItem

        Try
            If cmbExitDeviceQty.SelectedIndex <> -1 Then
                dalHardwareShared.hwExitDeviceQty = CInt(cmbExitDeviceQty.Text)
                ' Pricing needs both a quantity selection and a non-empty device text; either
                ' missing leaves the cost boxes as they were.
                If Not hrdDevice.Text = String.Empty Then
                    item = _ItemDA.GetByAssosiacId(CStr(hrdDevice.SelectedValue))
                    If Not IsNothing(item) Then
                        If dalHardwareShared.hwExitDeviceQty > 0 Then
                            hrddeviceCost.Text = (CDbl(item.itemMaterialCost) * dalHardwareShared.hwExitDeviceQty)
                            hrddeviceLabor.Text = (CDbl(item.itemLaborCost) * dalHardwareShared.hwExitDeviceQty)
                        Else
                            hrddeviceCost.Text = (item.itemMaterialCost)
                            hrddeviceLabor.Text = (item.itemLaborCost)
                        End If
                    End If
                End If
            End If

            ' This call sits outside the quantity check, so it also runs when the selection is
            ' cleared to -1.
            Call cmbExitDeviceAdjustment_SelectedIndexChanged(Nothing, Nothing)

        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same quantity-times-unit-cost pricing for the stop; for example, 2 stops at a material cost
    ''' of 6.5 show 13.
    ''' </summary>
    Private Sub cmbStopQty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStopQty.SelectedIndexChanged
        Dim item As New dalItem

        If cmbStopQty.SelectedIndex <> -1 Then
            dalHardwareShared.hwStopQty = cmbStopQty.SelectedItem.ToString
            If Not hrdStop.Text = String.Empty Then
                item = _ItemDA.GetByAssosiacId(CStr(hrdStop.SelectedValue))
                If item IsNot Nothing Then
                    If dalHardwareShared.hwStopQty > 0 Then
                        hrdstopCost.Text = CDbl(item.itemMaterialCost) * dalHardwareShared.hwStopQty
                        hrdstopLabor.Text = (CDbl(item.itemLaborCost) * dalHardwareShared.hwStopQty)
                    Else
                        hrdstopCost.Text = (item.itemMaterialCost)
                        hrdstopLabor.Text = (item.itemLaborCost)
                    End If

                End If
            End If

            Call cmbStopAdjustment_SelectedIndexChanged(Nothing, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' A "Threshold" door bottom is forced to a quantity of 1. If that changes the selection, this
    ''' handler runs again, finds "1" already selected, and stops, since setting the same item
    ''' raises no further change. Then pricing continues with 1.
    ''' </summary>
    Private Sub cmbDoorBottomQty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDoorBottomQty.SelectedIndexChanged
        Dim item As New dalItem

        If cmbDoorBottomQty.SelectedIndex <> -1 Then
            If hrdDoorBottom.Text.Equals("Threshold", StringComparison.OrdinalIgnoreCase) Then
                cmbDoorBottomQty.SelectedItem = "1"
                dalHardwareShared.hwDoorBottomQty = CInt(cmbDoorBottomQty.SelectedItem.ToString)
            Else
                dalHardwareShared.hwDoorBottomQty = CInt(cmbDoorBottomQty.SelectedItem.ToString)
            End If


            ' Pricing needs a door bottom text; the costs use the quantity stored just above.
            If Not (hrdDoorBottom.Text = String.Empty) Then
                item = _ItemDA.GetByAssosiacId(CStr(hrdDoorBottom.SelectedValue))
                If Not IsNothing(item) Then
                    If dalHardwareShared.hwDoorBottomQty > 0 Then

                        hrdDrBtmCost.Text = (CDbl(item.itemMaterialCost) * dalHardwareShared.hwDoorBottomQty)
                        hrdDrBtmLabor.Text = (CDbl(item.itemLaborCost) * dalHardwareShared.hwDoorBottomQty)
                    Else
                        hrdDrBtmCost.Text = (item.itemMaterialCost)
                        hrdDrBtmLabor.Text = (item.itemLaborCost)
                    End If
                End If
            End If

            ' The adjustment handler is called only when a quantity is selected.
            Call cmbDoorBottomAdjustment_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub


    Private Sub cmbProtectionLabelQty_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProtectionLabelQty.SelectedIndexChanged
        Dim item As New dalItem

        ' Both conditions are evaluated because And does not short-circuit; either one alone keeps
        ' the handler from running with no selection.
        If Not IsNothing(cmbProtectionLabelQty.SelectedItem) And cmbProtectionLabelQty.SelectedIndex <> -1 Then
            ' The selected item object is converted straight to an integer here rather than
            ' through its string form.
            dalHardwareShared.Protection_label_qty = CInt(cmbProtectionLabelQty.SelectedItem)

            If Not (hrdProtection.Text = String.Empty) Then
                item = _ItemDA.GetByAssosiacId(CStr(hrdProtection.SelectedValue))
                If Not IsNothing(item) Then

                    If dalHardwareShared.Protection_label_qty > 0 Then
                        ' The costs are multiplied by the label quantity. A quantity of zero
                        ' shows the cost of one unit.
                        protectionCost.Text = (CDbl(item.itemMaterialCost) * dalHardwareShared.Protection_label_qty)
                        protectionLabor.Text = (CDbl(item.itemLaborCost) * dalHardwareShared.Protection_label_qty)
                    Else
                        protectionCost.Text = (item.itemMaterialCost)
                        protectionLabor.Text = (item.itemLaborCost)
                    End If
                End If
            End If

            ' Refreshes the protection adjustment once the base costs have been written.
            Call cmbProtectionAdjustment_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

#End Region

#Region "EVENT METHODS"
    ''' <summary>
    ''' Opens the excessive-margin dialog that suits the current door type and hand.
    ''' </summary>
    Private Sub btnExMargin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExMargin.Click
        SelectExcessiveMarginPositions()
    End Sub

#End Region

#Region "METHODS"


    ''' <summary>
    ''' Picks a dialog by exact, case-sensitive matches. Single with RH or LHR opens the RH dialog,
    ''' and Single with LH or RHR opens the LH one. Pair or Dual Egress opens the pair dialog,
    ''' whatever the hand. Dutch with any of those four hands opens the Dutch dialog. Any other
    ''' combination opens nothing.
    ''' </summary>
    Private Sub SelectExcessiveMarginPositions()

        Dim doorType As String = frmType.Text
        Dim doorHand As String = drHand.Text

        If doorType.Equals("Single") And (doorHand.Equals("RH") Or doorHand.Equals("LHR")) Then
            ' ShowDialog is modal, so this handler does not return until the dialog closes.
            DoorRow4ExcessiveMarginRH.ShowDialog()
        ElseIf doorType.Equals("Single") And (doorHand.Equals("LH") Or doorHand.Equals("RHR")) Then
            DoorRow4ExcessiveMarginLH.ShowDialog()
        ElseIf (doorType.Equals("Pair") Or doorType.Equals("Dual Egress")) Then
            DoorRow4ExcessiveMarginPairDE.ShowDialog()
        ElseIf doorType.Equals("Dutch") And (doorHand.Equals("RH") Or doorHand.Equals("LHR")) Then
            DoorRow4ExcessiveMarginDutch.ShowDialog()
        ElseIf doorType.Equals("Dutch") And (doorHand.Equals("LH") Or doorHand.Equals("RHR")) Then
            DoorRow4ExcessiveMarginDutch.ShowDialog()
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Runs when focus leaves the door box but tests the facility box: the find button is enabled
    ''' only when a facility is entered.
    ''' </summary>
    Private Sub txtDoor_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDoor.Leave
        Try
            If txtFacility.Text = String.Empty Then
                btnFind.Enabled = False

            Else
                btnFind.Enabled = True

            End If

        Catch
            MsgBox(Err.Number & " " & Err.Description)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Stores the undercut quantity, then prices the undercut description already held in shared
    ''' state. If no description is stored, nothing else changes.
    ''' </summary>
    Private Sub cmbExcessiveUndercutQty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcessiveUndercutQty.SelectedIndexChanged
        Dim item As New dalDoorBottomCost
        Dim drBottomDA As New dalDoorBottomCostDA

        If Not cmbExcessiveUndercutQty.SelectedIndex = -1 Then
            dalDoorShared.drExcessiveUndercutQty = CInt(cmbExcessiveUndercutQty.SelectedItem)

            'show the cost panel 
            If Not IsNothing(dalDoorShared.drExUnderCutDescr) Then

                pnlDoorRow5Cost.Visible = True

                item = drBottomDA.GetByAssosiacId(dalDoorShared.drExUnderCutDescr)

                If Not IsNothing(item) Then

                    ' Only a "Door Bottom" cost record uses the quantity. For example, a material
                    ' cost of 20, a labor cost of 15 and a quantity of 2 show 40, 30 and "Total :
                    ' 70".
                    If item.Description.Equals("Door Bottom", StringComparison.OrdinalIgnoreCase) Then
                        ' make excessive under cut qty panel visible
                        pnlExcessiveUnercutQty.Visible = True

                        If dalDoorShared.drExcessiveUndercutQty > 0 Then
                            drBtmMaterialCost.Text = (item.MaterialCost * dalDoorShared.drExcessiveUndercutQty)
                            drBtmLaborCost.Text = (item.LaborCost * dalDoorShared.drExcessiveUndercutQty)
                            ' The total applies the quantity to the sum of material and labor, so
                            ' it matches the two scaled boxes added together.
                            drBtmTotalCost.Text = "Total :  " & ((item.MaterialCost + item.LaborCost) * dalDoorShared.drExcessiveUndercutQty).ToString
                        Else
                            drBtmMaterialCost.Text = item.MaterialCost.ToString
                            drBtmLaborCost.Text = item.LaborCost.ToString
                            drBtmTotalCost.Text = "Total :  " & (item.MaterialCost + item.LaborCost).ToString
                        End If

                    Else
                        ' Any other description is priced as one unit, and the quantity panel is
                        ' hidden because the quantity does not apply.
                        drBtmMaterialCost.Text = item.MaterialCost.ToString
                        drBtmLaborCost.Text = item.LaborCost.ToString
                        drBtmTotalCost.Text = "Total :  " & (item.MaterialCost + item.LaborCost).ToString

                        pnlExcessiveUnercutQty.Visible = False

                    End If

                End If
            Else

            End If

        End If

    End Sub
    ''' <summary>
    ''' Stores the vision light quantity, then calls drCompl_SelectedIndexChanged with Nothing
    ''' arguments so that handler runs with the new quantity in place.
    ''' </summary>
    Private Sub cmbVisionLightQty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVisionLightQty.SelectedIndexChanged
        If Not cmbVisionLightQty.SelectedIndex = -1 Then
            dalDoorShared.drVisionLightQty = CInt(cmbVisionLightQty.SelectedItem)
            drCompl_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub
End Class
