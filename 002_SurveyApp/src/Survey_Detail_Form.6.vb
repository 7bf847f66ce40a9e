' Handlers for the hardware combo boxes on the survey detail form: closer, repair lock,
' protection, stop, door bottom, pair hardware and exit device. Each handler reacts to a new
' selection. A "None" choice hides that item's finish, cost and adjustment panels, zeroes its cost
' and labor boxes, clears its hw fields and calls the matching Set...None routine. Any other
' choice shows the finishes panel and, when the item's compliance combo is at index 1, fetches
' material and labor cost through _ItemDA.GetByAssosiacId using the selected value. The selected
' value and cost text are then copied into hw fields shared across the partial class. Choosing a
' lock resets the exit device to "None", and choosing an exit device resets the lock.
Imports System.Convert

Imports System.Text.Encoding
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Survey_Detail_Form

    ''' <summary>
    ''' The cost lookup runs before the "None" check, so the cost boxes are filled or zeroed first
    ''' and the panel visibility is decided afterwards.
    ''' </summary>
    Private Sub hrdCloser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdCloser.SelectedIndexChanged

        Dim MyItem As New dalItem

        Try

            ' Only index 1 of the closer compliance combo fetches prices. Index 0 or -1 (no
            ' selection) falls to the Else branch, which sets both boxes to 0 and hides the cost
            ' panel.
            If closerCompl.SelectedIndex = 1 Then

                MyItem = _ItemDA.GetByAssosiacId(hrdCloser.SelectedValue)

                If Not IsNothing(MyItem) Then

                    ' The item's cost values are put into Text through VB implicit conversion to
                    ' string.
                    txtCloserCost.Text = MyItem.itemMaterialCost
                    txtCloserLabor.Text = MyItem.itemLaborCost

                End If

            Else

                txtCloserCost.Text = 0
                txtCloserLabor.Text = 0
                pnlCloserCost.Visible = False

            End If

            ' This comparison is case-sensitive and also accepts "N/A". The other handlers use
            ' UCase, so "none" would match there but not here.
            If hrdCloser.Text = "None" Or hrdCloser.Text = "N/A" Then

                pnlCloserCost.Visible = False
                pnlCloserFinishes.Visible = False
                pnlCloserAdjustment.Visible = False
                cmbCloserQty.Visible = False

                hwCloserAdjustment = Nothing
                hwCloserCompliance = Nothing
                hwCloserCompl = Nothing
                hwCloserFinishes = Nothing
                hwCloserLabor = Nothing
                hwCloserCost = Nothing
                SetHwCloserNone()

            Else

                ' The cost panel is shown on the same condition as the lookup above, so visible
                ' prices always come from a lookup rather than zeroes.
                pnlCloserCost.Visible = (closerCompl.SelectedIndex = 1)
                pnlCloserFinishes.Visible = True

                ' The compliance combo is only revealed once formLoaded is true. While the form is
                ' still loading, the combo keeps its current visibility.
                If formLoaded Then

                    cmbCloserCompliance.Visible = True

                    If PopUpFormsEnabled Then

                    End If

                End If

            End If

            ' This block runs after either branch, so the values it stores are the ones that end
            ' up in the fields. For a "None" choice with no index-1 compliance, hwCloserLabor and
            ' hwCloserCost end as "0" rather than Nothing.
            If Not IsNothing(hrdCloser.SelectedValue) Then

                hwCloserAdj = hrdCloser.SelectedValue.ToString
                hwCloserLabor = txtCloserLabor.Text
                hwCloserCost = txtCloserCost.Text

            End If


        Catch ex As Exception

            ' Any exception is reported by its Err number and description and then swallowed, so
            ' the rest of the handler is skipped without the error reaching the caller.
            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally



        End Try

    End Sub

    ''' <summary>
    ''' Both a "None" choice (any case) and empty text count as no repair lock. In that case the
    ''' exit device section is opened for use instead.
    ''' </summary>
    Private Sub hrdRepairLock_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdRepairLock.SelectedIndexChanged

        Dim myItem As New dalItem

        Try

            ' Empty text covers a combo whose text has been cleared. For example, "" takes this
            ' branch just like "none".
            If UCase(hrdRepairLock.Text) = "NONE" Or hrdRepairLock.Text = String.Empty Then

                ' With no lock chosen, the exit device panel and its finishes are made available.
                pnlHwExitDevice.Visible = True
                pnlHWExitDeviceFinishes.Visible = True
                pnlLockFinishes.Visible = False
                pnlLockCost.Visible = False
                pnlLockAdjustment.Visible = False
                repairlockLabor.Text = 0
                repairlockCost.Text = 0
                lockCompl.Text = String.Empty

                If Not IsNothing(hrdRepairLock.SelectedValue) Then

                    hwLocksAdj = hrdRepairLock.SelectedValue.ToString
                    hwLocksCost = "0"
                    hwLocksLabor = "0"

                End If

                hwLocksFinishes = Nothing
                hwLockCompliance = Nothing
                hwLocksCompl = Nothing
                hwLocksAdjustment = Nothing
                hwLocksLabor = Nothing
                hwLocksCost = Nothing

                SetHwLocksNone()
                hrdDevice.Focus()

            Else

                ' A real lock excludes an exit device. This branch clears the device's cost,
                ' adjustment and quantity controls and fields, calls SetExitDeviceNone, and forces
                ' hrdDevice to "None".
                pnlHwExitDevice.Visible = True
                pnlHWExitDeviceCost.Visible = False


                ' hrdDevice.Text is read here, before it is overwritten below. The device finishes
                ' panel stays visible only if the device text was empty at that moment.
                If hrdDevice.Text = String.Empty Then

                    pnlHWExitDeviceFinishes.Visible = True

                Else

                    pnlHWExitDeviceFinishes.Visible = False

                End If

                pnlExitDeviceAdjustment.Visible = False
                cmbExitDeviceQty.Visible = False
                hwExitDeviceFinishes = Nothing
                hwExitDeviceCompliance = Nothing
                hwExitDeviceCompl = Nothing
                hwExitDeviceAdjustment = Nothing
                hwExitDeviceCost = Nothing
                hwExitDeviceLabor = Nothing
                SetExitDeviceNone()

                hrdDevice.Text = "None"

                pnlLockFinishes.Visible = True
                pnlLockCost.Visible = False

                If lockCompl.Text = String.Empty Then lockCompl.Text = String.Empty

                ' Lock prices are looked up only when lockCompl is at index 1. Otherwise the cost
                ' boxes keep whatever values they already held.
                If lockCompl.SelectedIndex = 1 Then

                    pnlLockCost.Visible = True
                    myItem = _ItemDA.GetByAssosiacId(hrdRepairLock.SelectedValue)

                    If Not IsNothing(myItem) Then

                        repairlockCost.Text = myItem.itemMaterialCost
                        repairlockLabor.Text = myItem.itemLaborCost

                    End If

                End If

                If formLoaded Then

                    cmbLockCompliance.Visible = True

                    If PopUpFormsEnabled Then

                    End If

                End If


                ' These final assignments copy the lock's selected value and current cost and
                ' labor text into the shared lock fields.
                If Not IsNothing(hrdRepairLock.SelectedValue) Then

                    hwLocksAdj = hrdRepairLock.SelectedValue.ToString
                    hwLocksCost = repairlockCost.Text
                    hwLocksLabor = repairlockLabor.Text

                End If

            End If

        Catch ex As Exception

            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' The handler uses two separate Try blocks. The second block, which does the pricing and
    ''' stores the values, still runs if the first one failed, and it also runs for a "None" choice.
    ''' </summary>
    Private Sub hrdProtection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdProtection.SelectedIndexChanged

        Dim Myitem As New dalItem

        Try

            If UCase(hrdProtection.Text) = "NONE" Then

                pnlProtectionFinishes.Visible = False
                pnlHWProtectionCost.Visible = False
                pnlProtectionAdjustment.Visible = False
                pnlProtectionLabelQty.Visible = False
                ' Resets the label quantity combo to its first entry, so a later selection starts
                ' from a known quantity.
                cmbProtectionLabelQty.SelectedIndex = 0
                protectionCompl.Text = String.Empty
                protectionCost.Text = 0
                protectionLabor.Text = 0

                hwProtectionFinishes = Nothing
                hwProtectionCompliance = Nothing
                hwProtectionAdjustment = Nothing
                hwProtectionCompl = Nothing
                hwProtectionCost = Nothing
                hwProtectionLabor = Nothing
                SetHwProtectionNone()

                If formLoaded Then

                End If

            Else

                pnlHWProtectionCost.Visible = False
                pnlProtectionFinishes.Visible = True

                If protectionCompl.Text = String.Empty Then protectionCompl.Text = String.Empty

                If formLoaded Then

                    cmbProtectionCompliance.Visible = True

                End If

            End If

        Catch ex As Exception

            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally

        End Try

        Try

            ' The cost lookup depends only on protectionCompl being at index 1, not on whether the
            ' first block chose "None".
            If protectionCompl.SelectedIndex = 1 Then

                pnlHWProtectionCost.Visible = True
                Myitem = _ItemDA.GetByAssosiacId(hrdProtection.SelectedValue)

                If Not IsNothing(Myitem) Then

                    protectionCost.Text = Myitem.itemMaterialCost
                    protectionLabor.Text = Myitem.itemLaborCost

                End If

            End If

            ' Stores the protection's selected value together with whatever cost and labor text
            ' the steps above left.
            If Not IsNothing(hrdProtection.SelectedValue) Then

                hwProtectionAdj = hrdProtection.SelectedValue.ToString
                hwProtectionCost = protectionCost.Text
                hwProtectionLabor = protectionLabor.Text


            End If

        Catch ex As Exception

            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' An index of -1 means nothing is selected. In that case all three stop panels are hidden and
    ''' the hw stop fields are left unchanged.
    ''' </summary>
    Private Sub hrdStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdStop.SelectedIndexChanged

        Dim Myitem As New dalItem

        Try

            If Not hrdStop.SelectedIndex = -1 Then

                If UCase(hrdStop.Text) = "NONE" Then

                    pnlStopCost.Visible = False
                    pnlStopFinishes.Visible = False
                    pnlStopAdjustment.Visible = False
                    hrdstopCost.Text = 0
                    hrdstopLabor.Text = 0
                    stopCompl.Text = String.Empty

                    hwStopsFinishes = Nothing
                    hwStopCompliance = Nothing
                    hwStopsCompl = Nothing
                    hwStopsAdjustment = Nothing
                    hwStopsCost = Nothing
                    hwStopsLabor = Nothing
                    SetHwStopNone()

                Else
                    pnlStopFinishes.Visible = True
                    pnlStopCost.Visible = False

                    If formLoaded Then

                        cmbStopCompliance.Visible = True

                    End If

                    ' If a compliance entry is selected and it reads "Comp" (any case), stopCompl
                    ' is hidden. With no compliance selection, the cost panel stays hidden.
                    If Not cmbStopCompliance.SelectedIndex = -1 Then

                        If cmbStopCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then

                            stopCompl.Visible = False

                        End If

                    Else

                        pnlStopCost.Visible = False

                    End If

                End If

                ' The item is fetched for every selection, including "None". Its prices are only
                ' copied into the boxes when stopCompl is at index 1.
                Myitem = _ItemDA.GetByAssosiacId(hrdStop.SelectedValue)

                If stopCompl.SelectedIndex = 1 Then

                    pnlStopCost.Visible = True

                    If Not IsNothing(Myitem) Then

                        hrdstopCost.Text = Myitem.itemMaterialCost
                        hrdstopLabor.Text = Myitem.itemLaborCost

                    End If

                End If

                ' Stores the stop's selected value with the cost and labor text as they now stand.
                If Not IsNothing(hrdStop.SelectedValue) Then

                    hwStopsAdj = hrdStop.SelectedValue.ToString
                    hwStopsCost = hrdstopCost.Text
                    hwStopsLabor = hrdstopLabor.Text

                End If

            Else

                pnlStopCost.Visible = False
                pnlStopFinishes.Visible = False
                pnlStopAdjustment.Visible = False

            End If

        Catch ex As Exception

            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Door bottom pricing is quantity-aware. The first block sets visibility, and the second block
    ''' prices the item and stores its selected value.
    ''' </summary>
    Private Sub hrdDoorBottom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdDoorBottom.SelectedIndexChanged

        Dim Myitem As New dalItem

        Try

            If UCase(hrdDoorBottom.Text) = "NONE" Then

                pnlDoorBottomAdjustment.Visible = False
                pnlDBFinishes.Visible = False
                pnlHWDBCost.Visible = False
                hrdDrBtmCost.Text = 0
                hrdDrBtmLabor.Text = 0
                drbtmCompl.Text = String.Empty

                hwDoorBottomCompliance = Nothing
                hwDrBottomFinishes = Nothing
                hwDrBottomCompl = Nothing
                hwDoorBottomAdjustment = Nothing
                hwDrBottomCost = Nothing
                hwDrBottomLabor = Nothing
                SetHwDoorBottomNone()

            Else

                ' A "Threshold" door bottom (matched in any case) forces the quantity combo to the
                ' item "1".
                If hrdDoorBottom.Text.Equals("Threshold", StringComparison.OrdinalIgnoreCase) Then

                    cmbDoorBottomQty.SelectedItem = "1"

                End If

                pnlDBFinishes.Visible = True
                pnlHWDBCost.Visible = False

                If drbtmCompl.Text = String.Empty Then drbtmCompl.Text = String.Empty

                If formLoaded Then

                    cmbDBCompliance.Visible = True

                End If

            End If

        Catch ex As Exception

            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally

        End Try

        Try

            ' Here the selected value is stored without ToString, unlike the other handlers.
            If Not IsNothing(hrdDoorBottom.SelectedValue) Then

                hwDrBottomAdj = hrdDoorBottom.SelectedValue

                If UCase(hrdDoorBottom.Text) = "NONE" Then

                Else

                    pnlHWDBCost.Visible = True

                    Myitem = _ItemDA.GetByAssosiacId(hrdDoorBottom.SelectedValue)


                    If Not IsNothing(Myitem) Then

                        ' A positive quantity scales the unit prices. For example, a material cost
                        ' of 12.5 with hwDoorBottomQty 2 gives 25. A quantity of 0 or less uses
                        ' the unit prices unchanged.
                        If hwDoorBottomQty > 0 Then

                            hrdDrBtmCost.Text = (CType(Myitem.itemMaterialCost, Double) * hwDoorBottomQty)
                            hrdDrBtmLabor.Text = (CType(Myitem.itemLaborCost, Double) * hwDoorBottomQty)


                        Else

                            hrdDrBtmCost.Text = Myitem.itemMaterialCost
                            hrdDrBtmLabor.Text = Myitem.itemLaborCost

                        End If

                    End If

                End If

            End If

            ' This runs last and overrides the earlier step that showed the cost panel: with no
            ' door bottom compliance selected, the panel is hidden again.
            If cmbDBCompliance.SelectedIndex = -1 Then pnlHWDBCost.Visible = False

        Catch ex As Exception

            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' The first block only acts when an entry is selected, and it stores the selected value on
    ''' both the "None" and the other path.
    ''' </summary>
    Private Sub hrdPair_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdPair.SelectedIndexChanged

        Dim Myitem As New dalItem

        Try

            If Not hrdPair.SelectedIndex = -1 Then

                If UCase(hrdPair.Text) = "NONE" Then

                    pnlPairHardwareAdjustment.Visible = False
                    pnlHWPairFinishes.Visible = False
                    pnlHWPairCost.Visible = False
                    hrdpairCost.Text = 0
                    hrdpairLabor.Text = 0
                    pairCompl.Text = String.Empty
                    hwPairHWAdj = hrdPair.SelectedValue

                    hwPairHWFinishes = Nothing
                    hwPairHardwareCompliance = Nothing
                    hwPairHardwareAdjustment = Nothing
                    hwPairHWCompl = Nothing
                    hwPairHWCost = Nothing
                    hwPairHWLabor = Nothing
                    SetHwPairHwNone()

                Else

                    pnlHWPairFinishes.Visible = True
                    pnlHWPairCost.Visible = False


                    If pairCompl.Text = String.Empty Then pairCompl.Text = String.Empty

                    If formLoaded Then

                        cmbPairHWCompliance.Visible = True

                    End If

                    hwPairHWAdj = hrdPair.SelectedValue

                End If

            End If

        Catch ex As Exception

            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally

        End Try

        Try


            ' With no pairCompl selection the cost panel is hidden and nothing is stored. Index 1
            ' triggers the price lookup.
            If Not pairCompl.SelectedIndex = -1 Then

                If pairCompl.SelectedIndex = 1 Then

                    pnlHWPairCost.Visible = True
                    Myitem = _ItemDA.GetByAssosiacId(hrdPair.SelectedValue)

                    If Not IsNothing(Myitem) Then

                        hrdpairCost.Text = Myitem.itemMaterialCost
                        hrdpairLabor.Text = Myitem.itemLaborCost

                    End If

                End If

                ' Stores the selected value and the current cost and labor text in the pair
                ' hardware fields.
                If Not IsNothing(hrdPair.SelectedValue) Then

                    hwPairHWAdj = hrdPair.SelectedValue.ToString
                    hwPairHWCost = hrdpairCost.Text
                    hwPairHWLabor = hrdpairLabor.Text


                End If

            Else

                pnlHWPairCost.Visible = False

            End If

        Catch ex As Exception

            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally



        End Try

    End Sub

    ''' <summary>
    ''' Exit device selection mirrors the lock handler. A "None" choice also hides the thru-bolt
    ''' controls, while a real device resets the repair lock to "None".
    ''' </summary>
    Private Sub hrdDevice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdDevice.SelectedIndexChanged

        Dim Myitem As New dalItem

        Try

            If UCase(hrdDevice.Text) = "NONE" Then

                pnlHWExitDeviceFinishes.Visible = False
                pnlHWExitDeviceCost.Visible = False
                pnlExitDeviceAdjustment.Visible = False
                pnlExitDeviceThruBolt.Visible = False
                cmbExitDeviceQty.Visible = False
                exitCompl.Visible = False
                pnlHWExitDeviceCost.Visible = False
                hrddeviceCost.Text = 0
                hrddeviceLabor.Text = 0
                exitCompl.Text = String.Empty
                ' Clears the thru-bolt cost choice, so a later device selection does not carry
                ' over a stale value.
                cmbExitDeviceThruBoltCost.SelectedIndex = -1


                ' Moves focus to the self-close combo only once the form has loaded.
                If formLoaded Then HrdSelfClose.Focus()

                hwExitDeviceFinishes = Nothing
                hwExitDeviceCompliance = Nothing
                hwExitDeviceCompl = Nothing
                hwExitDeviceAdjustment = Nothing
                hwExitDeviceCost = Nothing
                hwExitDeviceLabor = Nothing
                SetExitDeviceNone()
            Else

                pnlHWExitDeviceFinishes.Visible = True
                pnlHWExitDeviceCost.Visible = False
                ' A real exit device excludes a repair lock, so the lock combo's text is forced to
                ' "None".
                hrdRepairLock.Text = "None"

                If formLoaded Then

                    cmbExitDeviceCompliance.Visible = True

                    If PopUpFormsEnabled Then


                    Else

                    End If

                    ' StartsWith is case-sensitive here. A device named "Surface Vert Rod ..."
                    ' shows the thru-bolt panel with its cost panel hidden and its cost choice
                    ' reset.
                    If hrdDevice.Text.StartsWith("Surface Vert Rod") Then

                        pnlExitDeviceThruBolt.Visible = True
                        pnlExitDeviceThruBoltCost.Visible = False
                        cmbExitDeviceThruBoltCost.SelectedIndex = -1

                    Else

                        pnlExitDeviceThruBolt.Visible = False
                        pnlExitDeviceThruBoltCost.Visible = False

                    End If

                End If

            End If

        Catch ex As Exception

            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally

        End Try

        Try


            ' Prices are fetched only when exitCompl is at index 1. They are then stored along
            ' with the selected value in the step below.
            If exitCompl.SelectedIndex = 1 Then

                pnlHWExitDeviceCost.Visible = True
                Myitem = _ItemDA.GetByAssosiacId(hrdDevice.SelectedValue)

                If Not IsNothing(Myitem) Then

                    hrddeviceCost.Text = Myitem.itemMaterialCost
                    hrddeviceLabor.Text = Myitem.itemLaborCost

                End If

            End If

            If Not IsNothing(hrdDevice.SelectedValue) Then

                hwExitDeviceAdj = hrdDevice.SelectedValue.ToString
                hwExitDeviceCost = hrddeviceCost.Text
                hwExitDeviceLabor = hrddeviceLabor.Text

            End If

        Catch ex As Exception

            MsgBox(CStr(Err().Number) & " " & Err().Description)

        Finally

        End Try

    End Sub

End Class
