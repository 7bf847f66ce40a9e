Option Strict On
Option Explicit On

Partial Public Class CreateTypicalDoor
	Inherits System.Windows.Forms.Form

#Region " Handle Hinge "
    ''' <summary>
    ''' As the survey's hinge handler: "None" clears and hides the hinge entries; any other hinge shows
    ''' its finishes and stores it with its catalogue costs.
    ''' </summary>
    Private Sub HrdHinge_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles HrdHinge.SelectedIndexChanged
        ' The lookup below replaces this starting instance before any cost is read, so the Nothing
        ' test checks the lookup's result and not this default object.
        Dim tmpHrdItem As New dalItem
        Try
            ' The test uses the displayed caption, not the selected value, so any row whose text
            ' reads none in any letter case takes this branch.
            If UCase(HrdHinge.Text) = "NONE" Then
                pnlHingeFinishes.Visible = False
                pnlHingeCost.Visible = False
                pnlHingeAdjustment.Visible = False
                pnlHingeQty.Visible = False
                ' The boxes are set to the text "0" through CStr. The hinge compliance handler
                ' copies these boxes into the shared store, so a None hinge is stored at zero cost
                ' and not at an earlier item's price.
                txtHingeCost.Text = CStr(0)
                hingeLabor.Text = CStr(0)
                hingeCompl.Text = String.Empty
                ' For None the selected value is still recorded as hwHingeAdj. The guard is there
                ' because SelectedValue is Nothing when no row is selected, and calling ToString
                ' on it would throw.
                If Not IsNothing(HrdHinge.SelectedValue) Then
                    dalHardwareShared.hwHingeAdj = HrdHinge.SelectedValue.ToString
                End If
                dalHardwareShared.hwHingeAdjustment = Nothing
                dalHardwareShared.hwHingeCompliance = Nothing
                dalHardwareShared.hwHingeCompl = Nothing
                dalHardwareShared.hwHingeFinishes = Nothing
                dalHardwareShared.hwHingeLabor = Nothing
                dalHardwareShared.hwHingeCost = Nothing
                SetHwHingeNone()
            Else
                pnlHingeFinishes.Visible = True
                ' While formLoaded is False, the compliance combo keeps its current visibility.
                ' Only after it becomes True does choosing a hinge show it.
                If formLoaded Then
                    cmbHingeCompliance.Visible = True
                End If
                If Not IsNothing(HrdHinge.SelectedValue) Then
                    ' Unlike the stop, door-bottom, pair, exit-device and lock handlers, the hinge
                    ' loads catalogue costs on every non-None choice, whatever hingeCompl
                    ' currently holds.
                    tmpHrdItem = _ItemDA.GetByAssosiacId(HrdHinge.SelectedValue.ToString)
                    If Not IsNothing(tmpHrdItem) Then
                        ' If the lookup returns Nothing, the boxes keep their earlier cost and
                        ' labour, and that earlier text is what the next lines store.
                        txtHingeCost.Text = tmpHrdItem.itemMaterialCost
                        hingeLabor.Text = tmpHrdItem.itemLaborCost
                    End If
                    dalHardwareShared.hwHingeAdj = HrdHinge.SelectedValue.ToString
                    ' The store reads the boxes after the lookup, so the shared record holds the
                    ' same cost and labour the user sees.
                    dalHardwareShared.hwHingeCost = txtHingeCost.Text
                    dalHardwareShared.hwHingeLabor = hingeLabor.Text
                End If
            End If
        Catch
            ' Err.Number and Err.Description report the caught exception. Execution then continues
            ' after the handler, so any step after the failing one is left undone.
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try
    End Sub
#End Region

#Region " Handle Protection "
    ''' <summary>
    ''' As the survey's protection handler: the hinge's pattern, with the catalogue costs loaded when
    ''' the compliance asks for a replacement (its second entry).
    ''' </summary>
    Private Sub hrdProtection_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hrdProtection.SelectedIndexChanged
        Dim tmpHrdItem As New dalItem
        Try
            If UCase(hrdProtection.Text) = "NONE" Then
                pnlProtectionFinishes.Visible = False
                pnlHWProtectionCost.Visible = False
                pnlProtectionAdjustment.Visible = False
                pnlProtectionLabelQty.Visible = False
                ' Setting the label quantity to its first entry throws if the combo is empty. The
                ' catch would then skip the rest of this branch, including the clearing of the
                ' shared protection fields.
                cmbProtectionLabelQty.SelectedIndex = 0
                protectionCompl.Text = String.Empty
                protectionCost.Text = CStr(0)
                protectionLabor.Text = CStr(0)
                dalHardwareShared.hwProtectionFinishes = Nothing
                dalHardwareShared.hwProtectionCompliance = Nothing
                dalHardwareShared.hwProtectionAdjustment = Nothing
                dalHardwareShared.hwProtectionCompl = Nothing
                dalHardwareShared.hwProtectionCost = Nothing
                dalHardwareShared.hwProtectionLabor = Nothing
                SetHwProtectionNone()
            Else
                ' A real protection choice hides the cost panel first. It reappears below only
                ' when protectionCompl is on its second entry.
                pnlHWProtectionCost.Visible = False
                pnlProtectionFinishes.Visible = True
                If formLoaded Then
                    cmbProtectionCompliance.Visible = True
                End If
            End If
            ' This compliance check comes after the None test and applies to both branches.
            ' Whether it passes for None depends on protectionCompl's index after its Text was
            ' cleared above.
            If protectionCompl.SelectedIndex = 1 Then
                pnlHWProtectionCost.Visible = True
                ' CStr of an empty SelectedValue yields Nothing, so in that case the lookup is
                ' called with Nothing.
                tmpHrdItem = _ItemDA.GetByAssosiacId(CStr(hrdProtection.SelectedValue))
                If Not IsNothing(tmpHrdItem) Then
                    protectionCost.Text = tmpHrdItem.itemMaterialCost
                    protectionLabor.Text = tmpHrdItem.itemLaborCost
                End If
            End If
            ' For None this stores "0" cost and labour from the zeroed boxes, replacing the
            ' Nothing written above. For a real protection it stores whatever the boxes hold,
            ' freshly looked up or left from before.
            If Not IsNothing(hrdProtection.SelectedValue) Then
                dalHardwareShared.hwProtectionAdj = hrdProtection.SelectedValue.ToString
                dalHardwareShared.hwProtectionCost = protectionCost.Text
                dalHardwareShared.hwProtectionLabor = protectionLabor.Text
            End If
        Catch
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try
    End Sub
#End Region

#Region " Handle Stop "
    ''' <summary>
    ''' This shows the finishes panel for a real stop and hides everything for None. It copies the
    ''' selection and its costs into dalHardwareShared so the current door keeps them.
    ''' </summary>
    Private Sub hrdStop_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hrdStop.SelectedIndexChanged
        Dim tmpHrdItem As New dalItem
        Try
            ' SelectedIndex is -1 when no row is selected. That case skips all lookups and stores
            ' and only hides the panels.
            If hrdStop.SelectedIndex <> -1 Then
                ' UCase makes the None test case-insensitive, so "None" and "none" both match.
                If UCase(hrdStop.Text) = "NONE" Then
                    pnlStopCost.Visible = False
                    pnlStopFinishes.Visible = False
                    pnlStopAdjustment.Visible = False
                    hrdstopCost.Text = CStr(0)
                    hrdstopLabor.Text = CStr(0)
                    stopCompl.Text = String.Empty
                    dalHardwareShared.hwStopsFinishes = Nothing
                    dalHardwareShared.hwStopCompliance = Nothing
                    dalHardwareShared.hwStopsCompl = Nothing
                    dalHardwareShared.hwStopsAdjustment = Nothing
                    dalHardwareShared.hwStopsCost = Nothing
                    dalHardwareShared.hwStopsLabor = Nothing
                    SetHwStopNone()
                Else
                    pnlStopFinishes.Visible = True
                    pnlStopCost.Visible = False
                    If hrdStop.SelectedIndex <> -1 Then
                        stopCompl.Visible = False
                        cmbStopCompliance.Visible = True
                    Else
                        stopCompl.Visible = False
                        cmbStopCompliance.Visible = False
                    End If
                    ' The combo is read only when it has a selection, because SelectedItem would
                    ' be Nothing otherwise and its ToString call would throw.
                    If cmbStopCompliance.SelectedIndex <> -1 Then
                        ' OrdinalIgnoreCase makes the "Comp" match ignore both letter case and
                        ' culture, so "comp" and "COMP" match too.
                        If cmbStopCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                            stopCompl.Visible = False
                        End If
                    End If

                End If

                ' The item lookup also runs when None is chosen. A Nothing result leaves the boxes
                ' untouched.
                tmpHrdItem = _ItemDA.GetByAssosiacId(CStr(hrdStop.SelectedValue))
                ' Costs load only when the compliance combo's second entry is selected. Otherwise
                ' the cost and labour boxes keep their previous values, and those values are what
                ' gets stored.
                If stopCompl.SelectedIndex = 1 Then
                    pnlStopCost.Visible = True
                    If Not IsNothing(tmpHrdItem) Then
                        hrdstopCost.Text = tmpHrdItem.itemMaterialCost
                        hrdstopLabor.Text = tmpHrdItem.itemLaborCost
                    End If
                End If
                ' The store reads the text boxes after the cost lookup, so it keeps the freshly
                ' loaded costs. After a None choice it puts "0" into cost and labour, replacing
                ' the Nothing assigned above, because the boxes were zeroed.
                If Not IsNothing(hrdStop.SelectedValue) Then
                    dalHardwareShared.hwStopsAdj = hrdStop.SelectedValue.ToString
                    dalHardwareShared.hwStopsCost = hrdstopCost.Text
                    dalHardwareShared.hwStopsLabor = hrdstopLabor.Text
                End If
            Else
                ' With no selection, all three stop panels are hidden, but the stored shared
                ' values are left unchanged.
                pnlStopCost.Visible = False
                pnlStopFinishes.Visible = False
                pnlStopAdjustment.Visible = False
            End If
        Catch
            ' Errors are only reported to the user and never rethrown, so a failed lookup leaves
            ' the panels and stored values partly updated.
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try
    End Sub

#End Region

#Region " Handle DoorBottom "
    ''' <summary>
    ''' This is the door-bottom counterpart of the stop handler. The panel toggling and the cost and
    ''' store step run in separate Try blocks.
    ''' </summary>
    Private Sub hrdDoorBottom_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hrdDoorBottom.SelectedIndexChanged
        Dim tmpHrdItem As New dalItem
        Try
            ' There is no -1 check here, so an empty selection takes the non-None branch and shows
            ' the finishes panel.
            If UCase(hrdDoorBottom.Text) = "NONE" Then
                pnlDoorBottomAdjustment.Visible = False
                pnlDBFinishes.Visible = False
                pnlHWDBCost.Visible = False
                hrdDrBtmCost.Text = CStr(0)
                hrdDrBtmLabor.Text = CStr(0)
                drbtmCompl.Text = String.Empty
                dalHardwareShared.hwDoorBottomCompliance = Nothing
                dalHardwareShared.hwDrBottomFinishes = Nothing
                dalHardwareShared.hwDrBottomCompl = Nothing
                dalHardwareShared.hwDoorBottomAdjustment = Nothing
                dalHardwareShared.hwDrBottomCost = Nothing
                dalHardwareShared.hwDrBottomLabor = Nothing
                SetHwDoorBottomNone()
            Else
                ' A real door bottom shows its finishes and hides its cost. The second Try opens
                ' the cost panel again when drbtmCompl is on its second entry.
                pnlDBFinishes.Visible = True
                pnlHWDBCost.Visible = False
                If drbtmCompl.Text = String.Empty Then
                    drbtmCompl.Text = String.Empty

                End If

            End If
        Catch
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        Finally

        End Try
        ' This is a separate Try so that an error while toggling panels still lets the cost lookup
        ' and the store run.
        Try
            ' This also runs after a None choice. If drbtmCompl is then on index 1, the lookup
            ' uses the None row's value and the cost panel is shown again.
            If drbtmCompl.SelectedIndex = 1 Then
                pnlHWDBCost.Visible = True
                tmpHrdItem = _ItemDA.GetByAssosiacId(CStr(hrdDoorBottom.SelectedValue))
                If Not IsNothing(tmpHrdItem) Then
                    hrdDrBtmCost.Text = tmpHrdItem.itemMaterialCost
                    hrdDrBtmLabor.Text = tmpHrdItem.itemLaborCost
                End If
            End If
            ' The store runs after both blocks, so for None it writes "0" cost and labour over the
            ' Nothing set above. It is skipped only when there is no selected value.
            If Not IsNothing(hrdDoorBottom.SelectedValue) Then
                dalHardwareShared.hwDrBottomAdj = hrdDoorBottom.SelectedValue.ToString
                dalHardwareShared.hwDrBottomCost = hrdDrBtmCost.Text
                dalHardwareShared.hwDrBottomLabor = hrdDrBtmLabor.Text
            End If
        Catch
            ' A failure in the lookup skips the store, so the shared door-bottom fields keep
            ' whatever the first block left in them.
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try
    End Sub

#End Region

#Region " Handle PairHW "
    ''' <summary>
    ''' This is the pair-hardware handler. Panels change only when a row is selected.
    ''' </summary>
    Private Sub hrdPair_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hrdPair.SelectedIndexChanged
        Dim tmpHrdItem As New dalItem
        Try
            ' With index -1, the panels and shared fields from this block stay as they are, but
            ' the second Try still runs.
            If hrdPair.SelectedIndex <> -1 Then
                If UCase(hrdPair.Text) = "NONE" Then
                    pnlPairHardwareAdjustment.Visible = False
                    pnlHWPairFinishes.Visible = False
                    pnlHWPairCost.Visible = False
                    hrdpairCost.Text = CStr(0)
                    hrdpairLabor.Text = CStr(0)
                    pairCompl.Text = String.Empty
                    ' For None, the selected value is still kept as the pair adjustment, while the
                    ' finish, compliance, cost and labour entries are cleared.
                    dalHardwareShared.hwPairHWAdj = CStr(hrdPair.SelectedValue)
                    dalHardwareShared.hwPairHWFinishes = Nothing
                    dalHardwareShared.hwPairHardwareCompliance = Nothing
                    dalHardwareShared.hwPairHardwareAdjustment = Nothing
                    dalHardwareShared.hwPairHWCompl = Nothing
                    dalHardwareShared.hwPairHWCost = Nothing
                    dalHardwareShared.hwPairHWLabor = Nothing
                    SetHwPairHwNone()
                Else
                    pnlHWPairFinishes.Visible = True
                    pnlHWPairCost.Visible = False
                    If pairCompl.Text = String.Empty Then
                        pairCompl.Text = String.Empty

                    End If
                    ' A real pair choice records its value at once, so the adjustment is kept even
                    ' when the compliance block below stores nothing.
                    dalHardwareShared.hwPairHWAdj = CStr(hrdPair.SelectedValue)

                End If
            End If
        Catch
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        Finally

        End Try
        Try
            ' Unlike the other handlers, pair hardware stores nothing until its compliance combo
            ' has a selection.
            If pairCompl.SelectedIndex <> -1 Then
                ' Index 1 is the only answer that shows the cost panel and loads catalogue costs.
                ' Other answers keep the boxes' current text, and that text is what gets stored.
                If pairCompl.SelectedIndex = 1 Then
                    pnlHWPairCost.Visible = True
                    tmpHrdItem = _ItemDA.GetByAssosiacId(CStr(hrdPair.SelectedValue))
                    If Not IsNothing(tmpHrdItem) Then
                        hrdpairCost.Text = tmpHrdItem.itemMaterialCost
                        hrdpairLabor.Text = tmpHrdItem.itemLaborCost
                    End If
                End If
                If Not IsNothing(hrdPair.SelectedValue) Then
                    ' The boxes are read after the optional lookup. After a None choice they hold
                    ' "0", so cost and labour are stored as "0" and not as Nothing.
                    dalHardwareShared.hwPairHWAdj = hrdPair.SelectedValue.ToString
                    dalHardwareShared.hwPairHWCost = hrdpairCost.Text
                    dalHardwareShared.hwPairHWLabor = hrdpairLabor.Text
                End If
            End If

        Catch
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try
    End Sub

#End Region

#Region " Exit Device"

    ''' <summary>
    ''' This is the exit-device handler. It also controls the thru-bolt panel, the quantity combo
    ''' and the repair lock text.
    ''' </summary>
    Private Sub hrdDevice_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hrdDevice.SelectedIndexChanged
        Dim tmpHrdItem As New dalItem
        Try
            ' As with the hinge, the None test ignores letter case and has no -1 guard, so an
            ' empty selection goes to the non-None branch.
            If UCase(hrdDevice.Text) = "NONE" Then
                pnlHWExitDeviceFinishes.Visible = False
                pnlHWExitDeviceCost.Visible = False
                pnlExitDeviceAdjustment.Visible = False
                pnlExitDeviceThruBolt.Visible = False
                exitCompl.Visible = False
                ' The "0" text and the hidden quantity combo belong to the None state. The second
                ' Try still resets the quantity index afterwards.
                cmbExitDeviceQty.Text = CStr(0)
                hrddeviceCost.Text = CStr(0)
                hrddeviceLabor.Text = CStr(0)
                exitCompl.Text = String.Empty
                dalHardwareShared.hwExitDeviceFinishes = Nothing
                dalHardwareShared.hwExitDeviceCompliance = Nothing
                dalHardwareShared.hwExitDeviceCompl = Nothing
                dalHardwareShared.hwExitDeviceAdjustment = Nothing
                dalHardwareShared.hwExitDeviceCost = Nothing
                dalHardwareShared.hwExitDeviceLabor = Nothing
                SetExitDeviceNone()
                pnlHWExitDeviceCost.Visible = False
                cmbExitDeviceQty.Visible = False

            Else
                pnlHWExitDeviceFinishes.Visible = True
                pnlHWExitDeviceCost.Visible = False
                ' Choosing any exit device resets the repair lock combo to "None".
                hrdRepairLock.Text = "None"
                If exitCompl.Text = String.Empty Then
                    exitCompl.Text = String.Empty

                End If

                ' The thru-bolt panel is only ever shown in this branch. The empty Else does
                ' nothing, so moving from a matching device to another non-None device leaves it
                ' visible until None is chosen.
                If hrdDevice.SelectedIndex <> -1 Then
                    exitCompl.Visible = False
                    cmbExitDeviceCompliance.Visible = True
                    ' The match is a case-sensitive prefix test on the displayed text, so only
                    ' names beginning exactly with this phrase show the thru-bolt panel.
                    If hrdDevice.Text.StartsWith("Surface Vert Rod") Then
                        pnlExitDeviceThruBolt.Visible = True
                    Else

                    End If
                Else
                    exitCompl.Visible = False
                    cmbExitDeviceCompliance.Visible = False
                End If
            End If
        Catch
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        Finally

        End Try
        Try
            ' Setting the quantity index runs on every device change, including None, so it
            ' replaces the "0" text set above. If the list is empty it throws, and the catch then
            ' skips the cost lookup and the store.
            cmbExitDeviceQty.SelectedIndex = 0
            ' Only exitCompl index 1 shows the cost panel and loads costs. For any other index the
            ' boxes keep their current text, which is then stored.
            If exitCompl.SelectedIndex = 1 Then
                pnlHWExitDeviceCost.Visible = True
                tmpHrdItem = _ItemDA.GetByAssosiacId(CStr(hrdDevice.SelectedValue))
                If Not IsNothing(tmpHrdItem) Then
                    hrddeviceCost.Text = tmpHrdItem.itemMaterialCost
                    hrddeviceLabor.Text = tmpHrdItem.itemLaborCost
                End If
            End If
            ' For None this stores "0" from the zeroed boxes over the Nothing written above. It is
            ' skipped when SelectedValue is Nothing.
            If Not IsNothing(hrdDevice.SelectedValue) Then
                dalHardwareShared.hwExitDeviceAdj = hrdDevice.SelectedValue.ToString
                dalHardwareShared.hwExitDeviceCost = hrddeviceCost.Text
                dalHardwareShared.hwExitDeviceLabor = hrddeviceLabor.Text
            End If
        Catch
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try

    End Sub

#End Region

#Region " Handle Closer and Lock "
    ''' <summary>
    ''' As the survey's closer handler: the item costs load when closerCompl is on Replace (index 1),
    ''' any other answer zeroes them. "None" or "N/A" clears and hides the closer entries.
    ''' </summary>
    Private Sub hrdCloser_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hrdCloser.SelectedIndexChanged
        Dim tmpHrdItem As New dalItem
        Try
            ' The compliance test runs before the None test. So with closerCompl on index 1, a
            ' lookup runs even for the None row before the None branch hides the panels.
            If closerCompl.SelectedIndex = 1 Then
                tmpHrdItem = _ItemDA.GetByAssosiacId(CStr(hrdCloser.SelectedValue))
                If Not IsNothing(tmpHrdItem) Then
                    txtCloserCost.Text = tmpHrdItem.itemMaterialCost
                    txtCloserLabor.Text = tmpHrdItem.itemLaborCost
                End If
            Else
                txtCloserCost.Text = CStr(0)
                txtCloserLabor.Text = CStr(0)
                pnlCloserCost.Visible = False
            End If
            ' Unlike the other handlers, this is an exact, case-sensitive match, so only "None"
            ' and "N/A" written exactly this way count as no closer.
            If hrdCloser.Text = "None" Or hrdCloser.Text = "N/A" Then
                pnlCloserCost.Visible = False
                pnlCloserFinishes.Visible = False
                pnlCloserAdjustment.Visible = False
                cmbCloserQty.Visible = False
                dalHardwareShared.hwCloserAdjustment = Nothing
                dalHardwareShared.hwCloserCompliance = Nothing
                dalHardwareShared.hwCloserCompl = Nothing
                dalHardwareShared.hwCloserFinishes = Nothing
                dalHardwareShared.hwCloserLabor = Nothing
                dalHardwareShared.hwCloserCost = Nothing
                SetHwCloserNone()
            Else
                ' Here the cost panel's visibility follows closerCompl directly, matching the
                ' load-or-zero choice made at the top.
                pnlCloserCost.Visible = (closerCompl.SelectedIndex = 1)
                pnlCloserFinishes.Visible = True
                If formLoaded Then
                    cmbCloserCompliance.Visible = True
                End If
            End If
            ' For None or N/A this overwrites the Nothing just assigned to cost and labour with
            ' the box text, which is either zero or the looked-up values.
            If Not IsNothing(hrdCloser.SelectedValue) Then
                dalHardwareShared.hwCloserAdj = hrdCloser.SelectedValue.ToString
                dalHardwareShared.hwCloserLabor = txtCloserLabor.Text
                dalHardwareShared.hwCloserCost = txtCloserCost.Text
            End If
        Catch
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' As the survey's lock handler: a lock and an exit device exclude each other, so a lock clears
    ''' the device and sets it to "None". "None" or no lock clears and hides the lock entries.
    ''' </summary>
    Private Sub hrdRepairLock_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hrdRepairLock.SelectedIndexChanged
        Dim tmpHrdItem As New dalItem
        Try
            ' An empty Text also counts as no lock, so clearing the combo takes this branch as
            ' well.
            If UCase(hrdRepairLock.Text) = "NONE" Or hrdRepairLock.Text = String.Empty Then
                ' Both branches keep the exit-device panel visible. They differ only in the device
                ' finishes panel, which is shown here and is hidden by a lock whenever the device
                ' text is not empty.
                pnlHwExitDevice.Visible = True
                pnlHWExitDeviceFinishes.Visible = True
                pnlLockFinishes.Visible = False
                pnlLockCost.Visible = False
                pnlLockAdjustment.Visible = False
                repairlockLabor.Text = CStr(0)
                repairlockCost.Text = CStr(0)
                lockCompl.Text = String.Empty
                If Not IsNothing(hrdRepairLock.SelectedValue) Then
                    dalHardwareShared.hwLocksAdj = hrdRepairLock.SelectedValue.ToString
                End If
                dalHardwareShared.hwLocksFinishes = Nothing
                dalHardwareShared.hwLockCompliance = Nothing
                dalHardwareShared.hwLocksCompl = Nothing
                dalHardwareShared.hwLocksAdjustment = Nothing
                dalHardwareShared.hwLocksLabor = Nothing
                dalHardwareShared.hwLocksCost = Nothing
                SetHwLocksNone()
            Else
                pnlHwExitDevice.Visible = True
                pnlHWExitDeviceCost.Visible = False
                ' This test runs before hrdDevice is set to "None" below, so it sees the device
                ' text as it was before the lock was chosen.
                If hrdDevice.Text = String.Empty Then
                    pnlHWExitDeviceFinishes.Visible = True
                Else
                    pnlHWExitDeviceFinishes.Visible = False
                End If
                pnlExitDeviceAdjustment.Visible = False
                cmbExitDeviceQty.Visible = False
                dalHardwareShared.hwExitDeviceFinishes = Nothing
                dalHardwareShared.hwExitDeviceCompliance = Nothing
                dalHardwareShared.hwExitDeviceCompl = Nothing
                dalHardwareShared.hwExitDeviceAdjustment = Nothing
                dalHardwareShared.hwExitDeviceCost = Nothing
                dalHardwareShared.hwExitDeviceLabor = Nothing
                SetExitDeviceNone()
                ' If "None" is in hrdDevice's list, setting Text selects it and raises
                ' hrdDevice_SelectedIndexChanged. Its None branch hides the device finishes
                ' whatever the test above decided, and its second block stores "0" device cost and
                ' labour over the Nothing written here.
                hrdDevice.Text = "None"
                pnlLockFinishes.Visible = True
                pnlLockCost.Visible = False
                ' The cost panel was just hidden, so it ends up visible, and the lock's costs are
                ' reloaded, only when lockCompl is on index 1.
                If lockCompl.SelectedIndex = 1 Then
                    pnlLockCost.Visible = True
                    tmpHrdItem = _ItemDA.GetByAssosiacId(CStr(hrdRepairLock.SelectedValue))
                    If Not IsNothing(tmpHrdItem) Then
                        repairlockCost.Text = tmpHrdItem.itemMaterialCost
                        repairlockLabor.Text = tmpHrdItem.itemLaborCost
                    End If
                End If
                If formLoaded Then
                    cmbLockCompliance.Visible = True
                End If
                ' The lock store follows the optional lookup, so it keeps either the fresh
                ' catalogue costs or the box text left from before.
                If Not IsNothing(hrdRepairLock.SelectedValue) Then
                    dalHardwareShared.hwLocksAdj = hrdRepairLock.SelectedValue.ToString
                    dalHardwareShared.hwLocksCost = repairlockCost.Text
                    dalHardwareShared.hwLocksLabor = repairlockLabor.Text
                End If
            End If
        Catch
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try
    End Sub
#End Region

#Region " Adj / Replace "

    ''' <summary>
    ''' Each compliance handler passes its item combo, a quantity, its adjustment and cost panels
    ''' and its two cost boxes to SetCompl. It then copies the answer and the boxes' text into the
    ''' shared store, so the store holds whatever SetCompl left in the boxes.
    ''' </summary>
    Private Sub hingeCompl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hingeCompl.SelectedIndexChanged
        ' Index -1 is skipped, so clearing the answer changes nothing in the store or the panels.
        If hingeCompl.SelectedIndex <> -1 Then
            ' Val reads the leading number of hwHingeQty as a Double and gives 0 when there is
            ' none. For example "3" gives 3, and "2 pcs" gives 2.
            SetCompl(hingeCompl, HrdHinge, Val(dalHardwareShared.hwHingeQty), pnlHingeAdjustment, pnlHingeCost, txtHingeCost, hingeLabor)
            dalHardwareShared.hwHingeCompl = hingeCompl.Text
            dalHardwareShared.hwHingeCost = txtHingeCost.Text
            dalHardwareShared.hwHingeLabor = hingeLabor.Text
            ' The quantity panel is shown only for index 1, the same entry the item handlers treat
            ' as the answer that loads costs.
            pnlHingeQty.Visible = hingeCompl.SelectedIndex = 1
        End If
    End Sub

    Private Sub closerCompl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles closerCompl.SelectedIndexChanged
        If closerCompl.SelectedIndex <> -1 Then
            ' Unlike the hinge call, hwCloserQty is passed as stored, without Val.
            SetCompl(closerCompl, hrdCloser, dalHardwareShared.hwCloserQty, pnlCloserAdjustment, pnlCloserCost, txtCloserCost, txtCloserLabor)
            dalHardwareShared.hwCloserCompl = closerCompl.Text
            dalHardwareShared.hwCloserCost = txtCloserCost.Text
            dalHardwareShared.hwCloserLabor = txtCloserLabor.Text
        End If
    End Sub

    Private Sub lockCompl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lockCompl.SelectedIndexChanged
        If lockCompl.SelectedIndex <> -1 Then
            SetCompl(lockCompl, hrdRepairLock, dalHardwareShared.hwLockQty, pnlLockAdjustment, pnlLockCost, repairlockCost, repairlockLabor)
            dalHardwareShared.hwLocksCompl = lockCompl.Text
            dalHardwareShared.hwLocksCost = repairlockCost.Text
            dalHardwareShared.hwLocksLabor = repairlockLabor.Text
        End If
    End Sub

    Private Sub protectionCompl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles protectionCompl.SelectedIndexChanged
        If protectionCompl.SelectedIndex <> -1 Then
            ' Protection passes Protection_label_qty as its quantity rather than a hardware count.
            SetCompl(protectionCompl, hrdProtection, dalHardwareShared.Protection_label_qty, pnlProtectionAdjustment, pnlHWProtectionCost, protectionCost, protectionLabor)
            dalHardwareShared.hwProtectionCompl = protectionCompl.Text
            dalHardwareShared.hwProtectionCost = protectionCost.Text
            dalHardwareShared.hwProtectionLabor = protectionLabor.Text
        End If
    End Sub

    Private Sub stopCompl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles stopCompl.SelectedIndexChanged
        If stopCompl.SelectedIndex <> -1 Then
            SetCompl(stopCompl, hrdStop, dalHardwareShared.hwStopQty, pnlStopAdjustment, pnlStopCost, hrdstopCost, hrdstopLabor)
            dalHardwareShared.hwStopsCompl = stopCompl.Text
            dalHardwareShared.hwStopsCost = hrdstopCost.Text
            dalHardwareShared.hwStopsLabor = hrdstopLabor.Text
        End If
    End Sub

    Private Sub drbtmCompl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles drbtmCompl.SelectedIndexChanged
        If drbtmCompl.SelectedIndex <> -1 Then
            SetCompl(drbtmCompl, hrdDoorBottom, dalHardwareShared.hwDoorBottomQty, pnlDoorBottomAdjustment, pnlHWDBCost, hrdDrBtmCost, hrdDrBtmLabor)
            dalHardwareShared.hwDrBottomCompl = drbtmCompl.Text
            dalHardwareShared.hwDrBottomCost = hrdDrBtmCost.Text
            dalHardwareShared.hwDrBottomLabor = hrdDrBtmLabor.Text
        End If
    End Sub

    Private Sub pairCompl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles pairCompl.SelectedIndexChanged
        If pairCompl.SelectedIndex <> -1 Then
            ' Pair hardware always passes a fixed quantity of 1 instead of a stored count.
            SetCompl(pairCompl, hrdPair, 1, pnlPairHardwareAdjustment, pnlHWPairCost, hrdpairCost, hrdpairLabor)
            dalHardwareShared.hwPairHWCompl = pairCompl.Text
            dalHardwareShared.hwPairHWCost = hrdpairCost.Text
            dalHardwareShared.hwPairHWLabor = hrdpairLabor.Text
        End If
    End Sub

    Private Sub exitCompl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles exitCompl.SelectedIndexChanged
        If exitCompl.SelectedIndex <> -1 Then
            ' The exit device passes hwExitDeviceQty as stored. Its cost and labour are stored
            ' after SetCompl returns, so they reflect any change SetCompl made to the boxes.
            SetCompl(exitCompl, hrdDevice, dalHardwareShared.hwExitDeviceQty, pnlExitDeviceAdjustment, pnlHWExitDeviceCost, hrddeviceCost, hrddeviceLabor)
            dalHardwareShared.hwExitDeviceCompl = exitCompl.Text
            dalHardwareShared.hwExitDeviceCost = hrddeviceCost.Text
            dalHardwareShared.hwExitDeviceLabor = hrddeviceLabor.Text
        End If
    End Sub
#End Region

End Class
