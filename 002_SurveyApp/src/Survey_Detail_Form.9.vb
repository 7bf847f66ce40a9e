' Restores the door survey's hardware rows (closer, locks, protection, stops, seal integrity and
' intumescent seal/HSS2000) from the shared record dalHardwareShared into this form's combos and
' panels. Most of the methods select the stored id in a combo and fetch the matching catalogue
' item through _ItemDA.GetByAssosiacId. They then show or hide the finishes, cost, adjustment and
' quantity controls from the item text ("" or "None"), the compliance combo and the
' complete/replace/adjust choice. Closer, lock and stop costs come from the item's material and
' labour costs, scaled by the stored quantity. Those three rows also write a quantity of 1 back to
' the shared record when theirs is not positive. Every method wraps its body in a Try with an
' empty Catch, so any exception silently stops it and leaves the controls partly set.
Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

#Region "------------------------------------------------Helper Methods--------------------------------------------------"

#Region "Fill Forms:HW,CW,Win"

    ''' <summary>
    ''' Rebuilds the closer row: which item is chosen, whether cost or adjustment inputs show, and
    ''' the quantity.
    ''' </summary>
    Private Sub SetHWCloser()
        Try
            'Adjustment
            cmbCloserAdjustment.SelectedIndex = -1
            ' hwCloserAdj holds the closer item's id. The item is looked up again so the combo
            ' shows its catalogue description even if SelectedValue found no matching row.
            If Not IsNothing(dalHardwareShared.hwCloserAdj) And dalHardwareShared.hwCloserAdj <> String.Empty Then
                hrdCloser.SelectedValue = dalHardwareShared.hwCloserAdj
                Dim hardwareCloser As New dalItem
                hardwareCloser = _ItemDA.GetByAssosiacId(hrdCloser.SelectedValue)
                If Not IsNothing(hardwareCloser) Then
                    hrdCloser.Text = hardwareCloser.itemDescription
                End If
            Else
                hrdCloser.SelectedIndex = -1
            End If

            ' The stored complete/replace/adjust choice is applied by text before the visibility
            ' logic below reads closerCompl.SelectedItem.
            If Not IsNothing(dalHardwareShared.hwCloserCompl) And dalHardwareShared.hwCloserCompl <> String.Empty Then
                closerCompl.Text = dalHardwareShared.hwCloserCompl
            End If

            ' An empty text means no closer is chosen, so only the finishes panel stays visible
            ' and the compliance and quantity inputs are hidden.
            If hrdCloser.Text = String.Empty Then
                pnlCloserCost.Visible = False
                pnlCloserAdjustment.Visible = False
                pnlCloserFinishes.Visible = True
                cmbCloserQty.Visible = False
                closerCompl.Visible = False
                cmbCloserCompliance.Visible = False
            ElseIf hrdCloser.Text = "None" Then
                pnlCloserFinishes.Visible = False
                pnlCloserCost.Visible = False
                pnlCloserAdjustment.Visible = False
                cmbCloserQty.Visible = False
            Else
                pnlCloserFinishes.Visible = True
                cmbCloserCompliance.Visible = True
                cmbCloserQty.Visible = True
                ' Any compliance selection hides the quantity, which is shown again below only
                ' when a complete/replace/adjust choice exists.
                If Not IsNothing(cmbCloserCompliance.SelectedItem) Then
                    cmbCloserQty.Visible = False
                    ' Returning here skips the adjustment and quantity restore at the end of the
                    ' method, so those combos keep whatever they held before.
                    If cmbCloserCompliance.SelectedItem.ToString().Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                        Return
                    End If
                End If

                If Not IsNothing(closerCompl.SelectedItem) Then
                    closerCompl.Visible = True
                    cmbCloserQty.Visible = True
                    ' GetComplIndex reselects the entry by the current selection's text.
                    closerCompl.SelectedIndex = GetComplIndex(closerCompl.SelectedItem.ToString())

                    ' The three choices are compared without regard to case. Choices other than
                    ' "Replace" and "Adj" leave both the cost and adjustment panels as they were.
                    If closerCompl.SelectedItem.ToString().Equals("Replace", StringComparison.OrdinalIgnoreCase) Then

                        pnlCloserCost.Visible = True
                        Dim hardwareCloser As New dalItem
                        hardwareCloser = _ItemDA.GetByAssosiacId(hrdCloser.SelectedValue)

                        ' A failed lookup leaves the cost boxes unchanged.
                        If Not IsNothing(hardwareCloser) Then

                            ' Added for the Qty changes
                            If dalHardwareShared.hwCloserQty > 0 AndAlso IsNumeric(hardwareCloser.itemMaterialCost) AndAlso IsNumeric(hardwareCloser.itemLaborCost) Then
                                txtCloserCost.Text = (hardwareCloser.itemMaterialCost) * dalHardwareShared.hwCloserQty
                                txtCloserLabor.Text = (hardwareCloser.itemLaborCost) * dalHardwareShared.hwCloserQty
                            Else
                                txtCloserCost.Text = hardwareCloser.itemMaterialCost
                                txtCloserLabor.Text = hardwareCloser.itemLaborCost
                            End If


                        End If
                    ElseIf closerCompl.SelectedItem.ToString().Equals("Adj", StringComparison.OrdinalIgnoreCase) Then

                        pnlCloserCost.Visible = False
                        pnlCloserAdjustment.Visible = True

                    End If
                End If
            End If

            ' The adjustment is restored by value after the panels are decided, whether or not the
            ' adjustment panel is visible.
            If Not IsNothing(dalHardwareShared.hwCloserAdjustment) And dalHardwareShared.hwCloserAdjustment <> String.Empty Then

                cmbCloserAdjustment.SelectedValue = dalHardwareShared.hwCloserAdjustment
            End If

            ' The quantity combo holds strings, so the number is converted before it is selected.
            If dalHardwareShared.hwCloserQty > 0 Then
                cmbCloserQty.SelectedItem = dalHardwareShared.hwCloserQty.ToString()
            Else
                ' A quantity of zero or less is treated as 1, and the shared record is updated so
                ' later cost calculations use the same value.
                dalHardwareShared.hwCloserQty = 1
                cmbCloserQty.SelectedItem = dalHardwareShared.hwCloserQty.ToString()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the lock row the same way as the closer row. In addition, choosing a real lock
    ''' forces the exit device to "None" and clears its stored values.
    ''' </summary>
    Private Sub SetHWLocks()
        Try
            'Adjustment
            cmbLockAdjustment.SelectedIndex = -1
            If Not IsNothing(dalHardwareShared.hwLocksAdj) And dalHardwareShared.hwLocksAdj <> String.Empty Then
                hrdRepairLock.SelectedValue = dalHardwareShared.hwLocksAdj
                Dim hardwareRepairLock As New dalItem
                ' Unlike the closer, the looked-up item's AssosiacId is written back to
                ' SelectedValue rather than its description to Text.
                hardwareRepairLock = _ItemDA.GetByAssosiacId(hrdRepairLock.SelectedValue)
                If Not IsNothing(hardwareRepairLock) Then
                    hrdRepairLock.SelectedValue = hardwareRepairLock.AssosiacId
                End If
            Else
                hrdRepairLock.SelectedIndex = -1
            End If

            If Not IsNothing(dalHardwareShared.hwLocksCompl) And dalHardwareShared.hwLocksCompl <> String.Empty Then
                lockCompl.Text = dalHardwareShared.hwLocksCompl
            End If

            ' With no lock chosen, the exit-device quantity is hidden too.
            If hrdRepairLock.Text = String.Empty Then
                pnlLockCost.Visible = False
                pnlLockAdjustment.Visible = False
                pnlLockFinishes.Visible = True
                cmbLockQty.Visible = False
                lockCompl.Visible = False
                cmbLockCompliance.Visible = False
                cmbExitDeviceQty.Visible = False
            ElseIf hrdRepairLock.Text = "None" Then

                pnlHwExitDevice.Visible = True
                pnlHWExitDeviceFinishes.Visible = True

                pnlLockFinishes.Visible = False
                pnlLockCost.Visible = False
                pnlLockAdjustment.Visible = False
                cmbLockQty.Visible = False

            Else

                ' A real lock excludes an exit device: its combo is set to "None", its panels are
                ' hidden, and its stored fields are cleared so they are not kept with the survey.
                pnlHwExitDevice.Visible = True
                hrdDevice.Text = "None"
                pnlHWExitDeviceCost.Visible = False
                pnlHWExitDeviceFinishes.Visible = False
                pnlExitDeviceAdjustment.Visible = False
                cmbExitDeviceCompliance.SelectedIndex = -1
                exitCompl.SelectedIndex = -1

                dalHardwareShared.hwExitDeviceFinishes = Nothing
                dalHardwareShared.hwExitDeviceCompliance = Nothing
                dalHardwareShared.hwExitDeviceCompl = Nothing
                dalHardwareShared.hwExitDeviceAdjustment = Nothing
                dalHardwareShared.hwExitDeviceCost = Nothing
                dalHardwareShared.hwExitDeviceLabor = Nothing


                pnlLockFinishes.Visible = True

                cmbLockCompliance.Visible = True

                If Not IsNothing(cmbLockCompliance.SelectedItem) Then

                    ' As with the closer, "Comp" ends the method here, so the lock adjustment and
                    ' quantity are not restored.
                    If cmbLockCompliance.SelectedItem.ToString().Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                        Return
                    End If

                End If
                cmbLockQty.Visible = True

                If Not IsNothing(lockCompl.SelectedItem) Then
                    lockCompl.Visible = True
                    lockCompl.SelectedIndex = GetComplIndex(lockCompl.SelectedItem.ToString())
                    ' Here every choice except "Replace" shows the adjustment panel, not only
                    ' "Adj".
                    If lockCompl.SelectedItem.ToString().Equals("Replace", StringComparison.OrdinalIgnoreCase) Then

                        pnlLockCost.Visible = True
                        pnlLockAdjustment.Visible = False
                        Dim hardwareRepairLock As New dalItem
                        hardwareRepairLock = _ItemDA.GetByAssosiacId(hrdRepairLock.SelectedValue)

                        If Not IsNothing(hardwareRepairLock) Then

                            ' Added for the Qty changes
                            If dalHardwareShared.hwLockQty > 0 Then
                                repairlockCost.Text = (hardwareRepairLock.itemMaterialCost) * dalHardwareShared.hwLockQty
                                repairlockLabor.Text = (hardwareRepairLock.itemLaborCost) * dalHardwareShared.hwLockQty
                            Else
                                repairlockCost.Text = hardwareRepairLock.itemMaterialCost
                                repairlockLabor.Text = hardwareRepairLock.itemLaborCost
                            End If


                        End If
                    Else

                        pnlLockAdjustment.Visible = True
                        pnlLockCost.Visible = False

                    End If

                End If
            End If


            If Not IsNothing(dalHardwareShared.hwLocksAdjustment) And dalHardwareShared.hwLocksAdjustment <> String.Empty Then
                cmbLockAdjustment.SelectedValue = dalHardwareShared.hwLocksAdjustment
            End If
            ' Same quantity rule as the closer: zero or less becomes 1 in both the combo and the
            ' shared record.
            If dalHardwareShared.hwLockQty > 0 Then
                cmbLockQty.SelectedItem = dalHardwareShared.hwLockQty.ToString()
            Else
                dalHardwareShared.hwLockQty = 1
                cmbLockQty.SelectedItem = dalHardwareShared.hwLockQty.ToString()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the protection row. It has no cost lookup for "Replace" and uses a label quantity
    ''' instead of an item quantity.
    ''' </summary>
    Private Sub SetHWProtection()
        Try
            cmbProtectionAdjustment.SelectedIndex = -1
            If Not IsNothing(dalHardwareShared.hwProtectionAdj) And dalHardwareShared.hwProtectionAdj <> String.Empty Then
                hrdProtection.SelectedValue = dalHardwareShared.hwProtectionAdj
                Dim hardwareProtection As New dalItem
                hardwareProtection = _ItemDA.GetByAssosiacId(hrdProtection.SelectedValue)
                If Not IsNothing(hardwareProtection) Then
                    hrdProtection.Text = hardwareProtection.itemDescription
                End If
            Else
                hrdProtection.SelectedIndex = -1
            End If

            If Not IsNothing(dalHardwareShared.hwProtectionCompl) And dalHardwareShared.hwProtectionCompl <> String.Empty Then
                protectionCompl.Text = dalHardwareShared.hwProtectionCompl
            End If
            ' With no protection chosen, the label quantity panel is hidden together with the
            ' compliance inputs.
            If hrdProtection.Text = String.Empty Then
                pnlHWProtectionCost.Visible = False
                pnlProtectionFinishes.Visible = True
                pnlProtectionAdjustment.Visible = False
                protectionCompl.Visible = False
                cmbProtectionCompliance.Visible = False
                pnlProtectionLabelQty.Visible = False
            ElseIf hrdProtection.Text = "None" Then

                pnlProtectionFinishes.Visible = False
                pnlHWProtectionCost.Visible = False
                pnlProtectionAdjustment.Visible = False
                pnlProtectionLabelQty.Visible = False

            Else
                pnlProtectionFinishes.Visible = True
                cmbProtectionCompliance.Visible = True

                pnlProtectionLabelQty.Visible = True
                If Not IsNothing(cmbProtectionCompliance.SelectedItem) Then

                    ' "Comp" resets the label quantity to "0" and hides it before returning, so
                    ' the adjustment and label quantity restore below is skipped.
                    If cmbProtectionCompliance.SelectedItem.ToString().Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                        cmbProtectionLabelQty.SelectedItem = "0"
                        pnlProtectionLabelQty.Visible = False
                        Return
                    End If

                End If

                If Not IsNothing(protectionCompl.SelectedItem) Then

                    protectionCompl.Visible = True
                    ' Only the panel visibility changes here; no cost values are filled for
                    ' protection.
                    If protectionCompl.SelectedItem.ToString().Equals("Replace", StringComparison.OrdinalIgnoreCase) Then
                        pnlHWProtectionCost.Visible = True
                        pnlProtectionAdjustment.Visible = False

                    ElseIf protectionCompl.SelectedItem.ToString().Equals("Adj", StringComparison.OrdinalIgnoreCase) Then
                        pnlHWProtectionCost.Visible = False
                        pnlProtectionAdjustment.Visible = True

                    End If
                End If
            End If
            If Not IsNothing(dalHardwareShared.hwProtectionAdjustment) And dalHardwareShared.hwProtectionAdjustment <> String.Empty Then
                cmbProtectionAdjustment.SelectedValue = dalHardwareShared.hwProtectionAdjustment
            End If

            ' SelectedItem is given the stored value as it is. Text is then set from the same
            ' value, so the combo shows the quantity even when no list entry matches.
            If dalHardwareShared.Protection_label_qty >= 0 Then
                cmbProtectionLabelQty.SelectedItem = dalHardwareShared.Protection_label_qty
            End If
            If Not IsNothing(dalHardwareShared.Protection_label_qty) Then
                cmbProtectionLabelQty.Text = dalHardwareShared.Protection_label_qty.ToString()
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the stop row with the same rules as the closer and lock rows: finishes, compliance
    ''' early return, replace cost and adjust panel.
    ''' </summary>
    Private Sub SetHWStops()
        Try
            'Adjustment
            cmbStopAdjustment.SelectedIndex = -1
            If Not IsNothing(dalHardwareShared.hwStopsAdj) And dalHardwareShared.hwStopsAdj <> String.Empty Then
                hrdStop.SelectedValue = dalHardwareShared.hwStopsAdj
                Dim hardwareStop As New dalItem
                hardwareStop = _ItemDA.GetByAssosiacId(hrdStop.SelectedValue)
                If Not IsNothing(hardwareStop) Then
                    hrdStop.Text = hardwareStop.itemDescription
                End If
            Else
                ' With no stored stop, the complete/replace/adjust combo is also hidden here,
                ' before the visibility checks below.
                hrdStop.SelectedIndex = -1
                stopCompl.Visible = False
            End If

            If Not IsNothing(dalHardwareShared.hwStopsCompl) And dalHardwareShared.hwStopsCompl <> String.Empty Then
                stopCompl.Text = dalHardwareShared.hwStopsCompl
            End If

            If hrdStop.Text = String.Empty Then

                pnlStopCost.Visible = False
                pnlStopAdjustment.Visible = False
                pnlStopFinishes.Visible = True

                stopCompl.Visible = False
                cmbStopCompliance.Visible = False
                cmbStopQty.Visible = False
            ElseIf hrdStop.Text = "None" Then

                pnlStopFinishes.Visible = False
                pnlStopCost.Visible = False
                pnlStopAdjustment.Visible = False
                cmbStopQty.Visible = False
            Else

                pnlStopFinishes.Visible = True
                cmbStopCompliance.Visible = True
                If Not IsNothing(cmbStopCompliance.SelectedItem) Then

                    ' "Comp" ends the method before the quantity combo is made visible, and the
                    ' stop adjustment and quantity are not restored.
                    If cmbStopCompliance.SelectedItem.ToString().Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                        Return

                    End If

                End If

                cmbStopQty.Visible = True
                If Not IsNothing(stopCompl.SelectedItem) Then

                    stopCompl.Visible = True
                    stopCompl.SelectedIndex = GetComplIndex(stopCompl.SelectedItem.ToString())
                    If stopCompl.SelectedItem.ToString().Equals("Replace", StringComparison.OrdinalIgnoreCase) Then

                        pnlStopCost.Visible = True
                        pnlStopAdjustment.Visible = False
                        Dim hardwareStop As New dalItem
                        hardwareStop = _ItemDA.GetByAssosiacId(hrdStop.SelectedValue)

                        If Not IsNothing(hardwareStop) Then

                            ' For example, material 5 with hwStopQty 4 shows 20 in hrdstopCost,
                            ' and labour is scaled the same way.
                            If dalHardwareShared.hwStopQty > 0 Then
                                hrdstopCost.Text = (hardwareStop.itemMaterialCost) * dalHardwareShared.hwStopQty
                                hrdstopLabor.Text = (hardwareStop.itemLaborCost) * dalHardwareShared.hwStopQty
                            Else
                                hrdstopCost.Text = hardwareStop.itemMaterialCost
                                hrdstopLabor.Text = hardwareStop.itemLaborCost
                            End If
                        End If
                    ElseIf stopCompl.SelectedItem.ToString().Equals("Adj", StringComparison.OrdinalIgnoreCase) Then

                        pnlStopAdjustment.Visible = True
                        pnlStopCost.Visible = False


                    End If
                End If
            End If

            If Not IsNothing(dalHardwareShared.hwStopsAdjustment) And dalHardwareShared.hwStopsAdjustment <> String.Empty Then
                cmbStopAdjustment.SelectedValue = dalHardwareShared.hwStopsAdjustment
            End If

            ' Quantities of zero or less are stored back as 1, as for closers and locks.
            If dalHardwareShared.hwStopQty > 0 Then
                cmbStopQty.SelectedItem = dalHardwareShared.hwStopQty.ToString()
            Else
                dalHardwareShared.hwStopQty = 1
                cmbStopQty.SelectedItem = dalHardwareShared.hwStopQty.ToString()

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Restores the seal-integrity choice and shows its repair costs only when the chosen item's
    ''' description is DAMAGED or MISSING.
    ''' </summary>
    Private Sub SetHWSealIntegrity()
        Try
            If Not IsNothing(dalHardwareShared.hwSealIntegrityCompl) And dalHardwareShared.hwSealIntegrityCompl <> String.Empty Then
                cmbSealIntegrity.SelectedValue = dalHardwareShared.hwSealIntegrityCompl
                Dim hardwareSealInt As New dalItem
                ' The catalogue item is looked up from the combo's SelectedValue, not from the
                ' stored string directly.
                hardwareSealInt = _ItemDA.GetByAssosiacId(cmbSealIntegrity.SelectedValue)

                If Not IsNothing(hardwareSealInt) Then

                    ' The comparison ignores case through ToUpper. Any other description hides the
                    ' cost panel without clearing the cost boxes.
                    If (hardwareSealInt.itemDescription.ToUpper().Equals("DAMAGED")) Or (hardwareSealInt.itemDescription.ToUpper().Equals("MISSING")) Then
                        pnlIntegrityCost.Visible = True
                        txtIntegrityLaborCost.Text = hardwareSealInt.itemLaborCost
                        txtIntegrityMaterialCost.Text = hardwareSealInt.itemMaterialCost
                    Else
                        pnlIntegrityCost.Visible = False
                    End If

                Else
                    cmbSealIntegrity.SelectedIndex = -1
                    pnlIntegrityCost.Visible = False
                End If
            Else
                cmbSealIntegrity.SelectedIndex = -1
                pnlIntegrityCost.Visible = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Restores the intumescent seal category and, for category B only, the HSS2000 integrity row
    ''' and its costs.
    ''' </summary>
    Private Sub SetHWHss2000()
        Try
            'Adjustment
            cmbHss2000.SelectedIndex = -1

            ' Detach the handler so that setting the selection in code does not reload the fields.
            If Not IsNothing(dalHardwareShared.hwIntumescentSeal) And dalHardwareShared.hwIntumescentSeal <> String.Empty Then

                RemoveHandler cmbIntumescentSeal.SelectedIndexChanged, AddressOf cmbIntumescentSeal_SelectedIndexChanged
                cmbIntumescentSeal.SelectedItem = dalHardwareShared.hwIntumescentSeal
                AddHandler cmbIntumescentSeal.SelectedIndexChanged, AddressOf cmbIntumescentSeal_SelectedIndexChanged

                ' "CAT A" and "N/A" hide the integrity row and its cost panel. Any category other
                ' than these and "CAT B" leaves both panels as they were.
                If dalHardwareShared.hwIntumescentSeal.ToUpper().Equals("CAT A") Or dalHardwareShared.hwIntumescentSeal.ToUpper().Equals("N/A") Then
                    pnlHwRow10Integrity.Visible = False
                    pnlHwRow10IntegrityCost.Visible = False
                ElseIf dalHardwareShared.hwIntumescentSeal.ToUpper().Equals("CAT B") Then
                    pnlHwRow10Integrity.Visible = True

                    ' The HSS2000 value is only read for category B, and its combo was cleared at
                    ' the top of the method.
                    If Not IsNothing(dalHardwareShared.hwHss2000) And dalHardwareShared.hwHss2000 <> String.Empty Then
                        cmbHss2000.SelectedValue = dalHardwareShared.hwHss2000
                        Dim hardwareSealInt As New dalItem
                        hardwareSealInt = _ItemDA.GetByAssosiacId(cmbHss2000.SelectedValue)

                        If Not IsNothing(hardwareSealInt) Then

                            ' DAMAGED or MISSING (any case) only decides whether the cost panel is
                            ' visible.
                            If (hardwareSealInt.itemDescription.ToUpper().Equals("DAMAGED")) Or (hardwareSealInt.itemDescription.ToUpper().Equals("MISSING")) Then
                                pnlHwRow10IntegrityCost.Visible = True

                            Else
                                pnlHwRow10IntegrityCost.Visible = False
                            End If
                            ' The cost boxes are filled for every found item, even when the cost
                            ' panel stays hidden.
                            txtHss2000LaborCost.Text = hardwareSealInt.itemLaborCost
                            txtHss2000MaterialCost.Text = hardwareSealInt.itemMaterialCost

                        End If
                    Else
                        pnlHwRow10IntegrityCost.Visible = False

                    End If

                End If

            Else

                ' This reset is made with the handler still attached, so
                ' cmbIntumescentSeal_SelectedIndexChanged can run if the selection changes.
                cmbIntumescentSeal.SelectedIndex = -1
                pnlHwRow10Integrity.Visible = False
                pnlHwRow10IntegrityCost.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region


End Class
