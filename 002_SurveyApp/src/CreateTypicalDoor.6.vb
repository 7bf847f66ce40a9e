' Restores the saved door hardware choices from the shared dalHardwareShared store into the form's
' closer, lock, protection, stop, seal-integrity and intumescent-seal rows. Each row follows one
' pattern: select the saved item id, look it up with _ItemDA.GetByAssosiacId, then show or hide
' the row's panels depending on whether the selection is empty, "None" or a real item and on the
' compliance text ("Comp", "Replace", "Adj"). Quantities that are not positive are written back
' into dalHardwareShared as 1, and loading a real lock clears the saved exit-device fields. Every
' method swallows exceptions, so a failure partway leaves that row only partly restored.
Partial Public Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Load Row Values"

    ''' <summary>
    ''' Restores the closer row. The saved id chooses the item, the item description drives the
    ''' panel layout, and on "Replace" the cost boxes show item cost times quantity.
    ''' </summary>
    Private Sub SetHWCloser()
        Try
            ' Clears any adjustment left from an earlier load. It is set again further down only
            ' when a saved adjustment exists.
            cmbCloserAdjustment.SelectedIndex = -1

            Dim t As dalItem
            If (Not IsNothing(dalHardwareShared.hwCloserAdj) And
                          dalHardwareShared.hwCloserAdj <> String.Empty) Then
                hrdCloser.SelectedValue = CStr(dalHardwareShared.hwCloserAdj)
                t = New dalItem
                t = _ItemDA.GetByAssosiacId(hrdCloser.SelectedValue)
                If (Not IsNothing(t)) Then
                    ' Replaces the combo text with the looked-up description, because the branches
                    ' below compare Text with "" and "None" to pick a layout.
                    hrdCloser.Text = t.itemDescription
                End If
            Else
                hrdCloser.SelectedIndex = -1
            End If

            If (Not IsNothing(dalHardwareShared.hwCloserCompl) And
                     dalHardwareShared.hwCloserCompl <> String.Empty) Then
                closerCompl.Text = dalHardwareShared.hwCloserCompl
            End If

            ' Three cases. Empty text means nothing was chosen, so only finishes stay visible.
            ' "None" means no closer, so the cost, adjustment and quantity controls are hidden.
            ' Any other text is a real closer.
            If (hrdCloser.Text = String.Empty) Then
                pnlCloserCost.Visible = False
                pnlCloserAdjustment.Visible = False
                pnlCloserFinishes.Visible = True
                cmbCloserQty.Visible = False
                closerCompl.Visible = False
                cmbCloserCompliance.Visible = False
            ElseIf (hrdCloser.Text = "None") Then
                pnlCloserFinishes.Visible = False
                pnlCloserCost.Visible = False
                pnlCloserAdjustment.Visible = False
                cmbCloserQty.Visible = False
            Else
                pnlCloserFinishes.Visible = True
                cmbCloserCompliance.Visible = True
                cmbCloserQty.Visible = True
                ' Any compliance selection hides the quantity combo. "Comp" then ends the method
                ' early, which skips the adjustment and quantity restore steps at the bottom.
                If Not IsNothing(cmbCloserCompliance.SelectedItem) Then
                    cmbCloserQty.Visible = False
                    If cmbCloserCompliance.SelectedItem.ToString().Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                        Return
                    End If
                End If
                If Not IsNothing(closerCompl.SelectedItem) Then
                    closerCompl.Visible = True
                    cmbCloserQty.Visible = True
                    ' Re-selects the index that GetComplIndex gives for the current text, so the
                    ' selection stays consistent before it is tested for "Replace" or "Adj".
                    closerCompl.SelectedIndex = GetComplIndex(closerCompl.SelectedItem.ToString())
                    If (closerCompl.SelectedItem.ToString().Equals("Replace", StringComparison.OrdinalIgnoreCase)) Then
                        pnlCloserCost.Visible = True
                        Dim itm As New dalItem
                        itm = _ItemDA.GetByAssosiacId(hrdCloser.SelectedValue)
                        If Not IsNothing(itm) Then
                            ' Quantity scaling needs a positive quantity and numeric costs.
                            ' Example: material "12.5" and labor "4" with hwCloserQty 2 give "25"
                            ' and "8". Otherwise the item's cost strings are shown unchanged.
                            If dalHardwareShared.hwCloserQty > 0 AndAlso IsNumeric(itm.itemMaterialCost) AndAlso IsNumeric(itm.itemLaborCost) Then
                                txtCloserCost.Text = CStr(CDbl(itm.itemMaterialCost) * dalHardwareShared.hwCloserQty)
                                txtCloserLabor.Text = CStr(CDbl(itm.itemLaborCost) * dalHardwareShared.hwCloserQty)
                            Else
                                txtCloserCost.Text = itm.itemMaterialCost
                                txtCloserLabor.Text = itm.itemLaborCost
                            End If
                        End If
                    ElseIf (closerCompl.SelectedItem.ToString().Equals("Adj", StringComparison.OrdinalIgnoreCase)) Then
                        pnlCloserCost.Visible = False
                        pnlCloserAdjustment.Visible = True
                    End If
                End If
            End If

            If Not IsNothing(dalHardwareShared.hwCloserAdjustment) And _
                 dalHardwareShared.hwCloserAdjustment <> String.Empty Then
                cmbCloserAdjustment.SelectedValue = dalHardwareShared.hwCloserAdjustment
            End If

            ' A quantity of zero or less is stored back as 1. The combo is given the string form,
            ' so it matches string list items.
            If (dalHardwareShared.hwCloserQty > 0) Then
                cmbCloserQty.SelectedItem = CStr(dalHardwareShared.hwCloserQty)
            Else
                dalHardwareShared.hwCloserQty = 1
                cmbCloserQty.SelectedItem = CStr(dalHardwareShared.hwCloserQty)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Restores the lock row. It also enforces that a real lock and an exit device are not both
    ''' kept: choosing a lock resets the exit-device row and its saved values.
    ''' </summary>
    Private Sub SetHWLocks()
        Try
            cmbLockAdjustment.SelectedIndex = -1

            Dim t As dalItem
            If Not IsNothing(dalHardwareShared.hwLocksAdj) And
                        dalHardwareShared.hwLocksAdj <> String.Empty Then
                hrdRepairLock.SelectedValue = dalHardwareShared.hwLocksAdj
                t = New dalItem
                t = _ItemDA.GetByAssosiacId(hrdRepairLock.SelectedValue)
                If (Not IsNothing(t)) Then
                    ' Unlike the other rows, the found item's AssosiacId is selected again rather
                    ' than its description being copied into Text. The displayed text therefore
                    ' comes from the list entry.
                    hrdRepairLock.SelectedValue = t.AssosiacId
                End If
            Else
                hrdRepairLock.SelectedIndex = -1
            End If

            If Not IsNothing(dalHardwareShared.hwLocksCompl) And
                dalHardwareShared.hwLocksCompl <> String.Empty Then
                lockCompl.Text = dalHardwareShared.hwLocksCompl
            End If

            ' With no lock chosen, the exit-device quantity combo is hidden too.
            If (hrdRepairLock.Text = String.Empty) Then
                pnlLockCost.Visible = False
                pnlLockAdjustment.Visible = False
                pnlLockFinishes.Visible = True
                cmbLockQty.Visible = False
                lockCompl.Visible = False
                cmbLockCompliance.Visible = False
                cmbExitDeviceQty.Visible = False
            ElseIf (hrdRepairLock.Text = "None") Then
                pnlHwExitDevice.Visible = True
                pnlHWExitDeviceFinishes.Visible = True
                pnlLockFinishes.Visible = False
                pnlLockCost.Visible = False
                pnlLockAdjustment.Visible = False
                cmbLockQty.Visible = False
            Else
                ' A real lock forces the exit device to "None" and sets its saved finishes,
                ' compliance, adjustment and costs to Nothing, so those values are not kept
                ' alongside the lock.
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
                ' "Comp" returns before the quantity combo is shown and before the quantity is
                ' restored.
                If Not IsNothing(cmbLockCompliance.SelectedItem) Then
                    If cmbLockCompliance.SelectedItem.ToString().Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                        Return
                    End If
                End If
                cmbLockQty.Visible = True
                If Not IsNothing(lockCompl.SelectedItem) Then
                    lockCompl.Visible = True
                    lockCompl.SelectedIndex = GetComplIndex(lockCompl.SelectedItem.ToString())
                    If (lockCompl.SelectedItem.ToString().Equals("Replace", StringComparison.OrdinalIgnoreCase)) Then
                        pnlLockCost.Visible = True
                        pnlLockAdjustment.Visible = False
                        Dim itm As New dalItem
                        itm = _ItemDA.GetByAssosiacId(hrdRepairLock.SelectedValue)
                        If Not IsNothing(itm) Then
                            ' The costs are not checked with IsNumeric here. A value that CDbl
                            ' cannot convert raises an exception, and the method ends in the
                            ' Catch.
                            If dalHardwareShared.hwLockQty > 0 Then
                                repairlockCost.Text = CStr(CDbl(itm.itemMaterialCost) * dalHardwareShared.hwLockQty)
                                repairlockLabor.Text = CStr(CDbl(itm.itemLaborCost) * dalHardwareShared.hwLockQty)
                            Else
                                repairlockCost.Text = itm.itemMaterialCost
                                repairlockLabor.Text = itm.itemLaborCost
                            End If

                        End If
                    Else
                        ' Any compliance other than "Replace" counts as an adjustment here, unlike
                        ' the closer and stop rows, which test for "Adj" explicitly.
                        pnlLockAdjustment.Visible = True
                        pnlLockCost.Visible = False
                    End If
                End If
            End If


            If Not IsNothing(dalHardwareShared.hwLocksAdjustment) And _
                 dalHardwareShared.hwLocksAdjustment <> String.Empty Then
                cmbLockAdjustment.SelectedValue = dalHardwareShared.hwLocksAdjustment
            End If
            If (dalHardwareShared.hwLockQty > 0) Then
                cmbLockQty.SelectedItem = CStr(dalHardwareShared.hwLockQty)
            Else
                dalHardwareShared.hwLockQty = 1
                cmbLockQty.SelectedItem = CStr(dalHardwareShared.hwLockQty)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Restores the protection row. Protection uses a label quantity instead of an item quantity,
    ''' and its costs are never multiplied.
    ''' </summary>
    Private Sub SetHWProtection()
        Try
            cmbProtectionAdjustment.SelectedIndex = -1
            cmbProtectionLabelQty.SelectedIndex = -1

            If Not IsNothing(dalHardwareShared.hwProtectionAdjustment) And _
                dalHardwareShared.hwProtectionAdjustment <> String.Empty Then
                ' The adjustment is applied here and again after the layout logic, so it is still
                ' restored when the "Comp" early return skips the later step.
                cmbProtectionAdjustment.SelectedValue = dalHardwareShared.hwProtectionAdjustment
            End If


            ' Detaches the change handler while the selection and text are set programmatically,
            ' so loading does not fire hrdProtection_SelectedIndexChanged. It is attached again
            ' before the layout branches.
            RemoveHandler hrdProtection.SelectedIndexChanged, AddressOf hrdProtection_SelectedIndexChanged
            Dim t As dalItem
            If Not IsNothing(dalHardwareShared.hwProtectionAdj) And
                     dalHardwareShared.hwProtectionAdj <> String.Empty Then
                hrdProtection.SelectedValue = dalHardwareShared.hwProtectionAdj
                t = New dalItem
                t = _ItemDA.GetByAssosiacId(hrdProtection.SelectedValue)
                If (Not IsNothing(t)) Then
                    hrdProtection.Text = t.itemDescription
                End If
            Else
                hrdProtection.SelectedIndex = -1
            End If


            If Not IsNothing(dalHardwareShared.hwProtectionCompl) And
                      dalHardwareShared.hwProtectionCompl <> String.Empty Then
                protectionCompl.Text = dalHardwareShared.hwProtectionCompl
            End If
            AddHandler hrdProtection.SelectedIndexChanged, AddressOf hrdProtection_SelectedIndexChanged
            If (hrdProtection.Text = String.Empty) Then
                pnlHWProtectionCost.Visible = False
                pnlProtectionFinishes.Visible = True
                pnlProtectionAdjustment.Visible = False
                protectionCompl.Visible = False
                cmbProtectionCompliance.Visible = False
                pnlProtectionLabelQty.Visible = False
            ElseIf (hrdProtection.Text = "None") Then
                pnlProtectionFinishes.Visible = False
                pnlHWProtectionCost.Visible = False
                pnlProtectionAdjustment.Visible = False
                pnlProtectionLabelQty.Visible = False
            Else
                pnlProtectionFinishes.Visible = True
                cmbProtectionCompliance.Visible = True
                pnlProtectionLabelQty.Visible = True
                If Not IsNothing(cmbProtectionCompliance.SelectedItem) Then
                    If cmbProtectionCompliance.SelectedItem.ToString().Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                        ' A compliant protection needs no labels, so the label quantity is forced
                        ' to "0" and its panel hidden before returning.
                        cmbProtectionLabelQty.SelectedItem = "0"
                        pnlProtectionLabelQty.Visible = False
                        Return
                    End If
                End If
                ' Puts the saved label quantity into the combo text before the compliance branch.
                ' The final steps set it again.
                If Not IsNothing(dalHardwareShared.Protection_label_qty) Then
                    cmbProtectionLabelQty.Text = CStr(dalHardwareShared.Protection_label_qty)
                End If

                If Not IsNothing(protectionCompl.SelectedItem) Then

                    protectionCompl.Visible = True
                    protectionCompl.SelectedIndex = GetComplIndex(protectionCompl.SelectedItem.ToString())
                    If (protectionCompl.SelectedItem.ToString().Equals("Replace", StringComparison.OrdinalIgnoreCase)) Then

                        pnlHWProtectionCost.Visible = True
                        pnlProtectionAdjustment.Visible = False
                        Dim itm As New dalItem
                        itm = _ItemDA.GetByAssosiacId(hrdProtection.SelectedValue)
                        If Not IsNothing(itm) Then
                            ' Shows the item's unit costs unchanged; no label or item quantity is
                            ' applied.
                            protectionCost.Text = itm.itemMaterialCost
                            protectionLabor.Text = itm.itemLaborCost
                        End If
                    Else
                        pnlHWProtectionCost.Visible = False
                        pnlProtectionAdjustment.Visible = True
                    End If
                End If
            End If

            If Not IsNothing(dalHardwareShared.hwProtectionAdjustment) And _
                 dalHardwareShared.hwProtectionAdjustment <> String.Empty Then
                cmbProtectionAdjustment.SelectedValue = dalHardwareShared.hwProtectionAdjustment
            End If

            ' Selects the saved label quantity as its raw value. The Text assignment after it
            ' shows the same value as a string in either case.
            If (dalHardwareShared.Protection_label_qty >= 0) Then
                cmbProtectionLabelQty.SelectedItem = dalHardwareShared.Protection_label_qty
            End If
            If Not IsNothing(dalHardwareShared.Protection_label_qty) Then
                cmbProtectionLabelQty.Text = CStr(dalHardwareShared.Protection_label_qty)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Restores the stop row. It uses the same layout rules as the closer row, with "Replace"
    ''' showing quantity-scaled costs and "Adj" showing the adjustment panel.
    ''' </summary>
    Private Sub SetHWStops()
        Try
            cmbStopAdjustment.SelectedIndex = -1

            Dim t As dalItem
            If Not IsNothing(dalHardwareShared.hwStopsAdj) And _
                        dalHardwareShared.hwStopsAdj <> String.Empty Then
                hrdStop.SelectedValue = dalHardwareShared.hwStopsAdj

                t = New dalItem
                t = _ItemDA.GetByAssosiacId(hrdStop.SelectedValue)
                If (Not IsNothing(t)) Then
                    hrdStop.Text = t.itemDescription
                End If
            Else
                hrdStop.SelectedIndex = -1
                ' With no saved stop, the compliance combo is hidden at once. Saved compliance
                ' text may still be written to it just below.
                stopCompl.Visible = False
            End If

            If Not IsNothing(dalHardwareShared.hwStopsCompl) And _
             dalHardwareShared.hwStopsCompl <> String.Empty Then
                stopCompl.Text = dalHardwareShared.hwStopsCompl
            End If

            If (hrdStop.Text = String.Empty) Then
                pnlStopCost.Visible = False
                pnlStopAdjustment.Visible = False
                pnlStopFinishes.Visible = True
                stopCompl.Visible = False
                cmbStopCompliance.Visible = False
                cmbStopQty.Visible = False
            ElseIf (hrdStop.Text = "None") Then
                pnlStopFinishes.Visible = False
                pnlStopCost.Visible = False
                pnlStopAdjustment.Visible = False
                cmbStopQty.Visible = False
            Else
                pnlStopFinishes.Visible = True
                cmbStopCompliance.Visible = True
                If Not IsNothing(cmbStopCompliance.SelectedItem) Then
                    If cmbStopCompliance.SelectedItem.ToString().Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                        ' "Comp" returns before the quantity combo is shown and before the
                        ' adjustment and quantity are restored.
                        Return
                    End If
                End If

                cmbStopQty.Visible = True
                If Not IsNothing(stopCompl.SelectedItem) Then
                    stopCompl.Visible = True
                    stopCompl.SelectedIndex = GetComplIndex(stopCompl.SelectedItem.ToString())
                    If (stopCompl.SelectedItem.ToString().Equals("Replace", StringComparison.OrdinalIgnoreCase)) Then
                        pnlStopCost.Visible = True
                        pnlStopAdjustment.Visible = False
                        Dim itm As New dalItem
                        itm = _ItemDA.GetByAssosiacId(hrdStop.SelectedValue)
                        If Not IsNothing(itm) Then
                            ' Example: material "3" with hwStopQty 4 gives "12". With a quantity
                            ' of zero the item's strings are shown as they are.
                            If dalHardwareShared.hwStopQty > 0 Then
                                hrdstopCost.Text = CStr(CDbl(itm.itemMaterialCost) * dalHardwareShared.hwStopQty)
                                hrdstopLabor.Text = CStr(CDbl(itm.itemLaborCost) * dalHardwareShared.hwStopQty)
                            Else
                                hrdstopCost.Text = itm.itemMaterialCost
                                hrdstopLabor.Text = itm.itemLaborCost
                            End If

                        End If
                    ElseIf (stopCompl.SelectedItem.ToString().Equals("Adj", StringComparison.OrdinalIgnoreCase)) Then
                        pnlStopAdjustment.Visible = True
                        pnlStopCost.Visible = False
                    End If
                End If
            End If

            If Not IsNothing(dalHardwareShared.hwStopsAdjustment) And _
                 dalHardwareShared.hwStopsAdjustment <> String.Empty Then
                cmbStopAdjustment.SelectedValue = dalHardwareShared.hwStopsAdjustment
            End If

            If (dalHardwareShared.hwStopQty > 0) Then
                cmbStopQty.SelectedItem = CStr(dalHardwareShared.hwStopQty)
            Else
                ' A quantity of zero or less is stored back into the shared record as 1, so later
                ' code reads a usable quantity.
                dalHardwareShared.hwStopQty = 1
                cmbStopQty.SelectedItem = CStr(dalHardwareShared.hwStopQty)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Restores the seal-integrity choice. The cost panel appears only when the chosen item's
    ''' description is DAMAGED or MISSING.
    ''' </summary>
    Private Sub SetHWSealIntegrity()
        Try

            If Not IsNothing(dalHardwareShared.hwSealIntegrityCompl) And _
           dalHardwareShared.hwSealIntegrityCompl <> String.Empty Then
                cmbSealIntegrity.SelectedValue = dalHardwareShared.hwSealIntegrityCompl
                Dim itm As New dalItem
                itm = _ItemDA.GetByAssosiacId(cmbSealIntegrity.SelectedValue)
                If Not IsNothing(itm) Then
                    ' ToUpper makes the match case-insensitive, so "Damaged" also shows the labor
                    ' and material costs from the item.
                    If (itm.itemDescription.ToUpper().Equals("DAMAGED") Or itm.itemDescription.ToUpper().Equals("MISSING")) Then
                        pnlIntegrityCost.Visible = True
                        txtIntegrityLaborCost.Text = itm.itemLaborCost
                        txtIntegrityMaterialCost.Text = itm.itemMaterialCost
                    Else
                        pnlIntegrityCost.Visible = False
                    End If
                Else
                    ' A saved id that matches no item clears the selection, so no unknown value is
                    ' left displayed.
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
    ''' Restores the intumescent-seal category and, for category B only, the Hss2000 condition with
    ''' its costs.
    ''' </summary>
    Private Sub SetHWHss2000()
        Try
            cmbHss2000.SelectedIndex = -1
            If Not IsNothing(dalHardwareShared.hwIntumescentSeal) And _
                     dalHardwareShared.hwIntumescentSeal <> String.Empty Then
                ' The handler is detached so that selecting the saved category does not run
                ' cmbIntumescentSeal_SelectedIndexChanged during loading.
                RemoveHandler cmbIntumescentSeal.SelectedIndexChanged, AddressOf cmbIntumescentSeal_SelectedIndexChanged
                cmbIntumescentSeal.SelectedItem = dalHardwareShared.hwIntumescentSeal
                AddHandler cmbIntumescentSeal.SelectedIndexChanged, AddressOf cmbIntumescentSeal_SelectedIndexChanged
                ' "CAT A" hides the row-10 integrity panels. "CAT B" shows them. Any other saved
                ' category leaves their visibility as it already was.
                If dalHardwareShared.hwIntumescentSeal.ToUpper().Equals("CAT A") Then
                    pnlHwRow10Integrity.Visible = False
                    pnlHwRow10IntegrityCost.Visible = False
                ElseIf dalHardwareShared.hwIntumescentSeal.ToUpper().Equals("CAT B") Then
                    pnlHwRow10Integrity.Visible = True
                    If Not IsNothing(dalHardwareShared.hwHss2000) And _
                           dalHardwareShared.hwHss2000 <> String.Empty Then
                        cmbHss2000.SelectedValue = dalHardwareShared.hwHss2000
                        Dim itm As New dalItem
                        itm = _ItemDA.GetByAssosiacId(cmbHss2000.SelectedValue)
                        If Not IsNothing(itm) Then
                            If (itm.itemDescription.ToUpper().Equals("DAMAGED") Or itm.itemDescription.ToUpper().Equals("MISSING")) Then
                                pnlHwRow10IntegrityCost.Visible = True
                            Else
                                pnlHwRow10IntegrityCost.Visible = False
                            End If
                            ' The costs are filled for every found item, but their panel is shown
                            ' only for DAMAGED or MISSING.
                            txtHss2000LaborCost.Text = itm.itemLaborCost
                            txtHss2000MaterialCost.Text = itm.itemMaterialCost
                        End If
                    Else
                        pnlHwRow10IntegrityCost.Visible = False
                    End If
                End If
            Else
                ' No saved category clears the seal combo and hides both row-10 panels.
                cmbIntumescentSeal.SelectedIndex = -1
                pnlHwRow10Integrity.Visible = False
                pnlHwRow10IntegrityCost.Visible = False
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
