' Runs the hardware part of a door survey as a chain of modal pick-list dialogs, moving row by row
' through hinge, closer, lock or exit device, stop, door bottom, pair hardware and protection,
' then the integrity checks. Each row follows the same pattern: a hardware dialog, then a
' compliant or non-compliant dialog, then for non-compliant items an adjust-or-replace dialog and
' usually a quantity dialog. The form's controls and panels are hidden while each dialog is open
' and shown once it closes. Later branches read the selections that earlier dialogs left on the
' form, and several values are also written to the shared dalHardwareShared fields. The hinge
' selection handler clears or fills hinge costs and starts the whole flow once the form has loaded
' and pop-ups are enabled.
Imports SurveyApp.dalItem
Imports SurveyApp.dalItemDA

Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the user through every hardware row in a fixed order, so each branch can rely on
    ''' selections already made. Nothing in this method sets the compliance combos before it reads
    ''' them, so each dialog is expected to leave an item selected. Every SelectedItem.ToString call
    ''' depends on that selection existing.
    ''' </summary>
    Private Sub HardwareSectionFlow()

        ' A hinge of "None" skips the hinge compliance questions entirely and only hides the hinge
        ' compliance controls.
        If Not (HrdHinge.Text = "None") Then

            ' ItemType is set before the shared compliance dialogs open. The same dialog forms
            ' serve every row, so this number is what differs between rows: 1 hinge, 2 closer, 3
            ' lock, 8 exit device, 5 stop, 6 door bottom, 7 pair hardware, 4 protection.
            AppUtility.ItemType = 1
            hingeCompl.Visible = False
            pnlHingeCost.Visible = False
            cmbHingeCompliance.Visible = False

            ' Modal call. The next line runs only after the user closes the dialog, and it then
            ' reads cmbHingeCompliance.
            SelectForHwCompNonComp.ShowDialog()
            cmbHingeCompliance.Visible = True

            ' The match is case-insensitive, so "comp" and "COMP" also count as compliant. A
            ' compliant hinge keeps its cost and adjustment panels hidden.
            If cmbHingeCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then

                hingeCompl.Visible = False
                pnlHingeCost.Visible = False
                pnlHingeAdjustment.Visible = False

            Else
                hingeCompl.Visible = False
                pnlHingeCost.Visible = False
                pnlHingeAdjustment.Visible = False

                ' For a non-compliant hinge, asks whether to adjust or replace. "Adj" opens the
                ' adjustment dialog, and any other choice shows the cost panel instead.
                SelectForHwCompliance.ShowDialog()
                hingeCompl.Visible = True
                If hingeCompl.SelectedItem.ToString.Equals("Adj", StringComparison.OrdinalIgnoreCase) Then
                    pnlHingeAdjustment.Visible = False
                    SelectForHwAdjustment.ShowDialog()
                    pnlHingeAdjustment.Visible = True

                Else
                    pnlHingeCost.Visible = True

                End If
                pnlHingeQty.Visible = False
                ' The quantity handler runs by hand, with Nothing for sender and args, only when
                ' the quantity dialog returns OK. A cancelled dialog leaves its effects unapplied.
                If (DoorRow6SelectHingeQty.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Call cmbHingeQty_SelectedIndexChanged(Nothing, Nothing)
                End If
                pnlHingeQty.Visible = True

            End If

        Else
            cmbHingeCompliance.Visible = False
            hingeCompl.Visible = False
        End If

        ' A frame label of "N/R" skips the closer dialog, so the closer check below uses whatever
        ' hrdCloser already holds.
        If frmLabel.Text.Equals("N/R") Then

        Else
            SelectForHwCloser.ShowDialog()

        End If

        ' The row is skipped for both "None" and "N/A". For example, a closer of "N/A" hides the
        ' closer compliance controls without opening any dialog.
        If Not (hrdCloser.Text = "None") And Not (hrdCloser.Text = "N/A") Then
            AppUtility.ItemType = 2
            closerCompl.Visible = False
            cmbCloserCompliance.Visible = False
            pnlCloserCost.Visible = False
            pnlCloserAdjustment.Visible = False

            SelectForHwCompNonComp.ShowDialog()
            cmbCloserCompliance.Visible = True

            If cmbCloserCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                closerCompl.Visible = False
                pnlCloserAdjustment.Visible = False
                pnlCloserCost.Visible = False

            Else
                closerCompl.Visible = False
                SelectForHwCompliance.ShowDialog()
                closerCompl.Visible = True
                If closerCompl.SelectedItem.ToString.Equals("Adj", StringComparison.OrdinalIgnoreCase) Then
                    pnlCloserAdjustment.Visible = False
                    SelectForHwAdjustment.ShowDialog()
                    pnlCloserAdjustment.Visible = True

                Else
                    pnlCloserCost.Visible = True

                End If
                cmbCloserQty.Visible = False
                ' Single and Dutch frames get a quantity of "1" without asking. Pair and Dual
                ' Egress open a quantity dialog. Any other frame type leaves the quantity
                ' unchanged.
                If frmType.Text.Equals("Single", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dutch", StringComparison.OrdinalIgnoreCase) Then
                    cmbCloserQty.SelectedItem = "1"
                ElseIf frmType.Text.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                    SelectForCloserQty.ShowDialog()
                End If
                cmbCloserQty.Visible = True

            End If
        Else
            closerCompl.Visible = False
            cmbCloserCompliance.Visible = False
            pnlCloserCost.Visible = False
            pnlCloserAdjustment.Visible = False

        End If

        ' The lock dialog always opens, whatever the frame label or earlier answers.
        SelectForHwLocks.ShowDialog()

        If Not (hrdRepairLock.Text = "None") Then
            AppUtility.ItemType = 3
            lockCompl.Visible = False
            pnlLockCost.Visible = False
            pnlLockAdjustment.Visible = False
            cmbExitDeviceQty.Visible = False
            cmbLockCompliance.Visible = False

            SelectForHwCompNonComp.ShowDialog()
            cmbLockCompliance.Visible = True

            If cmbLockCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                lockCompl.Visible = False
                pnlLockCost.Visible = False
                pnlLockAdjustment.Visible = False

            Else

                lockCompl.Visible = False
                SelectForHwCompliance.ShowDialog()
                lockCompl.Visible = True

                If lockCompl.SelectedItem.ToString.Equals("Adj", StringComparison.OrdinalIgnoreCase) Then
                    pnlLockAdjustment.Visible = False
                    SelectForHwAdjustment.ShowDialog()
                    pnlLockAdjustment.Visible = True
                Else
                    pnlLockCost.Visible = True
                End If

                cmbLockQty.Visible = False
                ' Uses the same quantity rule as the closer: "1" for Single or Dutch, and a dialog
                ' for Pair or Dual Egress.
                If frmType.Text.Equals("Single", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dutch", StringComparison.OrdinalIgnoreCase) Then
                    cmbLockQty.SelectedItem = "1"
                ElseIf frmType.Text.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                    SelectForVisionLightQty.ShowDialog()
                End If
                cmbLockQty.Visible = True

            End If
        Else
            cmbLockCompliance.Visible = False
        End If

        ' Lock and exit device exclude each other. Any lock other than "None" or empty forces the
        ' exit device to "None" with no dialog. A lock of "None" opens the exit device dialog.
        If Not hrdRepairLock.Text = "None" And Not hrdRepairLock.Text = String.Empty Then
            hrdDevice.Text = "None"
            cmbExitDeviceQty.Visible = False

        Else

            SelectForHwExitDevice.ShowDialog()

            If Not (hrdDevice.Text = "None") Then
                AppUtility.ItemType = 8
                exitCompl.Visible = False
                pnlHWExitDeviceCost.Visible = False
                pnlExitDeviceAdjustment.Visible = False
                cmbExitDeviceCompliance.Visible = False
                pnlExitDeviceThruBolt.Visible = False

                SelectForHwCompNonComp.ShowDialog()
                cmbExitDeviceCompliance.Visible = True

                ' Seal integrity is preset to "N/A" for an "N/R" label. Otherwise it is cleared so
                ' the later integrity dialog starts with no selection.
                If frmLabel.Text.Equals("N/R") Then
                    cmbSealIntegrity.Text = "N/A"
                Else
                    cmbSealIntegrity.SelectedIndex = -1
                End If

                If cmbExitDeviceCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                    exitCompl.Visible = False
                    cmbExitDeviceQty.Visible = False

                Else
                    exitCompl.Visible = False
                    cmbExitDeviceQty.Visible = False

                    SelectForHwCompliance.ShowDialog()
                    exitCompl.Visible = True
                    ' In the non-compliant branch the exit device quantity combo becomes visible
                    ' before the adjust-or-replace choice is made.
                    cmbExitDeviceQty.Visible = True

                    If exitCompl.SelectedItem.ToString.Equals("Adj", StringComparison.OrdinalIgnoreCase) Then
                        pnlExitDeviceAdjustment.Visible = False
                        SelectForHwAdjustment.ShowDialog()
                        pnlExitDeviceAdjustment.Visible = True
                        ' Pair and Dual Egress ask for the exit device quantity. Every other frame
                        ' type is set to "1" both on the combo and in
                        ' dalHardwareShared.hwExitDeviceQty, so the shared value matches what is
                        ' shown.
                        If frmType.Text.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                            cmbExitDeviceQty.Visible = False
                            SelectForExitDeviceQty.ShowDialog()
                            cmbExitDeviceQty.Visible = True

                        Else
                            cmbExitDeviceQty.Visible = True
                            cmbExitDeviceQty.SelectedItem = "1"
                            dalHardwareShared.hwExitDeviceQty = 1
                        End If

                        ' This prefix match is case-sensitive. Only device names beginning exactly
                        ' with "Surface Vert Rod" get the thru-bolt question, and only in the
                        ' adjustment branch.
                        If hrdDevice.Text.StartsWith("Surface Vert Rod") Then
                            pnlExitDeviceThruBolt.Visible = False
                            HwRow4ThruBoltComp.ShowDialog()
                            pnlExitDeviceThruBolt.Visible = True
                        Else
                            pnlExitDeviceThruBolt.Visible = False
                        End If
                    Else
                        pnlHWExitDeviceCost.Visible = True
                        ' Any non-"Adj" answer is rewritten to "Replace" here, which pairs it with
                        ' the cost panel shown just above.
                        exitCompl.Text = "Replace"

                        If frmType.Text.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                            cmbExitDeviceQty.Visible = False
                            SelectForExitDeviceQty.ShowDialog()
                            cmbExitDeviceQty.Visible = True

                        Else
                            cmbExitDeviceQty.Visible = True
                            cmbExitDeviceQty.SelectedItem = "1"
                            dalHardwareShared.hwExitDeviceQty = 1
                        End If

                    End If

                End If
            Else
                cmbExitDeviceCompliance.Visible = False
                exitCompl.Visible = False
                cmbExitDeviceQty.Visible = False

            End If
        End If
        ' The stop dialog always opens, including when the lock/exit device row was skipped.
        SelectForHwStops.ShowDialog()

        If Not (hrdStop.Text = "None") Then
            AppUtility.ItemType = 5
            stopCompl.Visible = False
            pnlStopCost.Visible = False
            pnlStopAdjustment.Visible = False
            cmbStopCompliance.Visible = False

            SelectForHwCompNonComp.ShowDialog()
            cmbStopCompliance.Visible = True

            If cmbStopCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                stopCompl.Visible = False

            Else

                stopCompl.Visible = False
                SelectForHwCompliance.ShowDialog()
                stopCompl.Visible = True

                If stopCompl.SelectedItem.ToString.Equals("Adj", StringComparison.OrdinalIgnoreCase) Then
                    pnlStopAdjustment.Visible = False
                    SelectForHwAdjustment.ShowDialog()
                    pnlStopAdjustment.Visible = True

                Else
                    pnlStopCost.Visible = True

                End If
                cmbStopQty.Visible = False
                ' Frame type is matched by lowercasing instead of an ignore-case comparison. For
                ' stops, Single and Dutch select index 0 rather than the text "1" used by the
                ' other rows.
                If frmType.Text.ToLower = "pair" Or frmType.Text.ToLower = "dual egress" Then
                    SelectForStopQty.ShowDialog()
                ElseIf frmType.Text.ToLower = "single" Or frmType.Text.ToLower = "dutch" Then
                    cmbStopQty.SelectedIndex = 0
                End If
                cmbStopQty.Visible = True

            End If
        Else
            cmbStopCompliance.Visible = False

        End If

        SelectForHwDoorBottom.ShowDialog()

        If Not (hrdDoorBottom.Text = "None") Then
            AppUtility.ItemType = 6

            drbtmCompl.Visible = False
            pnlDoorBottomAdjustment.Visible = False
            pnlHWDBCost.Visible = False
            cmbDBCompliance.Visible = False

            SelectForHwCompNonComp.ShowDialog()
            cmbDBCompliance.Visible = True

            ' Unlike the other rows, door bottom tests "Non Comp" explicitly. A compliance value
            ' that is neither "Comp" nor "Non Comp" shows no further door bottom controls.
            If cmbDBCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then

                drbtmCompl.Visible = False

            ElseIf cmbDBCompliance.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                drbtmCompl.Visible = False
                SelectForHwCompliance.ShowDialog()
                drbtmCompl.Visible = True
                If drbtmCompl.SelectedItem.ToString.Equals("Adj", StringComparison.OrdinalIgnoreCase) Then
                    pnlDoorBottomAdjustment.Visible = False
                    SelectForHwAdjustment.ShowDialog()
                    pnlDoorBottomAdjustment.Visible = True
                ElseIf drbtmCompl.SelectedItem.ToString.Equals("Replace", StringComparison.OrdinalIgnoreCase) Then
                    pnlHWDBCost.Visible = True

                End If
                cmbDoorBottomQty.Visible = False
                ' The door bottom quantity dialog opens for every frame type, with no preset for
                ' single doors.
                SelectForDoorBottomQty.ShowDialog()

                cmbDoorBottomQty.Visible = True
            End If
        Else
            cmbDBCompliance.Visible = False
            drbtmCompl.Visible = False

        End If

        ' Pair hardware is asked only for Pair and Dual Egress frames, and this row has no
        ' quantity step.
        If frmType.Text.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or frmType.Text.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
            SelectForHwPairHardware.ShowDialog()
            If Not (hrdPair.Text = "None") Then
                AppUtility.ItemType = 7
                pairCompl.Visible = False
                pnlHWPairCost.Visible = False
                pnlPairHardwareAdjustment.Visible = False
                cmbPairHWCompliance.Visible = False

                SelectForHwCompNonComp.ShowDialog()
                cmbPairHWCompliance.Visible = True

                If cmbPairHWCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                    pairCompl.Visible = False
                Else

                    pairCompl.Visible = False
                    SelectForHwCompliance.ShowDialog()
                    pairCompl.Visible = True
                    If pairCompl.SelectedItem.ToString.Equals("Adj", StringComparison.OrdinalIgnoreCase) Then
                        pnlPairHardwareAdjustment.Visible = False
                        SelectForHwAdjustment.ShowDialog()
                        pnlPairHardwareAdjustment.Visible = True

                    Else
                        pnlHWPairCost.Visible = True
                    End If

                End If
            Else
                pairCompl.Visible = False
                cmbPairHWCompliance.Visible = False
            End If

        End If

        ' The protection dialog always opens. Both of the branches that follow end in the same
        ' integrity sequence.
        SelectForHwProtection.ShowDialog()

        ' The match is case-insensitive through UCase. "None" skips protection compliance but
        ' still runs the integrity checks below.
        If UCase(hrdProtection.Text) = "NONE" Then
            AppUtility.ItemType = 4
            protectionCompl.Visible = False
            pnlHWProtectionCost.Visible = False
            pnlProtectionAdjustment.Visible = False
            cmbProtectionCompliance.Visible = False
            cmbExitDeviceQty.Visible = False

            ' The integrity checks run only after the form has loaded and only when the frame
            ' label is not "N/R".
            If formLoaded Then
                If frmLabel.Text.Equals("N/R") Then
                Else

                    pnlIntegrityCost.Visible = False
                    lblSealIntegrity.Visible = False
                    cmbSealIntegrity.Visible = False

                    HwRow9SelectIntegrity.ShowDialog()

                    lblSealIntegrity.Visible = True
                    cmbSealIntegrity.Visible = True
                    ' The pressure selection is checked for Nothing before it is read, so an
                    ' unanswered pressure field simply skips the intumescent seal questions.
                    If Not IsNothing(drPressure.SelectedItem) Then
                        If drPressure.SelectedItem.ToString.Equals("Positive Pressure", StringComparison.OrdinalIgnoreCase) Then
                            cmbIntumescentSeal.SelectedIndex = -1
                            HwRow10SelectIntumescentSeal.ShowDialog()
                            ' Only a "Cat B" seal leads to the row 10 integrity dialog. Its cost
                            ' panel then stays hidden when cmbHss2000 reads "Comp" and is shown
                            ' for anything else.
                            If cmbIntumescentSeal.SelectedItem.ToString.Equals("Cat B", StringComparison.OrdinalIgnoreCase) Then
                                pnlHwRow10Integrity.Visible = False
                                pnlHwRow10IntegrityCost.Visible = False
                                HwRow10SelectIntegrity.ShowDialog()
                                pnlHwRow10Integrity.Visible = True

                                If cmbHss2000.Text.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                                    pnlHwRow10IntegrityCost.Visible = False
                                Else
                                    pnlHwRow10IntegrityCost.Visible = True
                                End If
                            End If
                        Else
                        End If
                    End If

                    HwRow11SelectSelfClosing.ShowDialog()
                    ' Clearing the thru-bolt selection first means the "Replace" test below
                    ' reflects only the answer given in this pass. This method shows the cost
                    ' panel but never hides it.
                    HrdThrubolts.SelectedIndex = -1

                    HwRow11SelectThruBolts.ShowDialog()

                    If HrdThrubolts.Text = "Replace" Then
                        pnlThruBoltCost.Visible = True
                    End If

                    HwRow11SelectSelfLatching.ShowDialog()
                    HwRow11SelectMissingScrews.ShowDialog()
                    ' The missing-screws detail dialog opens only when the screws answer is
                    ' exactly "Yes".
                    If HrdScrews.Text = "Yes" Then
                        MissingScrews.ShowDialog()
                    End If

                    If frmType.Text.ToLower = "pair" Or frmType.Text.ToLower = "dual egress" Then

                        ' Index 2 is preselected on the fire pin combo before its dialog opens for
                        ' Pair or Dual Egress frames. The matching step in the protection branch
                        ' has no such preset.
                        HrdPin.SelectedIndex = 2
                        HwRow12SelectFirePin.ShowDialog()

                    End If

                    HwRow12SelectAuxHwComp.ShowDialog()
                    ' This comparison is ordinal and case-sensitive, unlike the compliance checks
                    ' above, so only exactly "Non Comp" opens the removal dialog.
                    If HrdULLabel.SelectedItem.ToString().Equals("Non Comp") Then
                        HwRow11SelectAuxRemove.ShowDialog()
                    End If

                End If
            End If

            ' Focus ends on the notes box once the sequence finishes.
            HrdNotes.Focus()

        Else
            ' ItemType is 4 in both protection branches, so the shared dialogs see the protection
            ' row either way.
            AppUtility.ItemType = 4

            protectionCompl.Visible = False
            pnlHWProtectionCost.Visible = False
            pnlProtectionAdjustment.Visible = False
            cmbProtectionCompliance.Visible = False


            ' Before asking about compliance, an informational notice on protection plate labeling
            ' is shown every time a protection other than "None" is chosen.
            MsgBox("NFPA 80 2-4.5 Protection Plates states " & vbNewLine & "Factory-installed protection plates shall be installed in accordance with the listing of the door. " _
                   & vbNewLine & vbNewLine & "Field-installed protection plates shall be labeled and installed in accordance with their listing. " _
                   & vbNewLine & vbNewLine & "Exception: Labeling is not required where the top of the protection plate is not more than 16 in. (406 mm) above the bottom of the door.",
            MsgBoxStyle.Information, "Example Inspections Inc.")

            SelectForHwCompNonComp.ShowDialog()
            cmbProtectionCompliance.Visible = True

            If cmbProtectionCompliance.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                protectionCompl.Visible = False
            Else
                protectionCompl.Visible = False
                SelectForHwCompliance.ShowDialog()
                protectionCompl.Visible = True

                If protectionCompl.SelectedItem.ToString.Equals("Adj", StringComparison.OrdinalIgnoreCase) Then
                    pnlProtectionAdjustment.Visible = False
                    SelectForHwAdjustment.ShowDialog()
                    pnlProtectionAdjustment.Visible = True
                Else
                    pnlHWProtectionCost.Visible = True

                End If
                cmbExitDeviceQty.Visible = False

                ' The label quantity dialog for protection is wrapped by hiding and then showing
                ' cmbExitDeviceQty, the same control the lock and exit rows use.
                SelectProtectionLabelQty.ShowDialog()
                cmbExitDeviceQty.Visible = True
            End If
            ' This repeats the integrity sequence from the "None" branch, except that the fire pin
            ' step here has no preset index.
            If formLoaded Then
                If frmLabel.Text.Equals("N/R") Then
                Else

                    pnlIntegrityCost.Visible = False
                    lblSealIntegrity.Visible = False
                    cmbSealIntegrity.Visible = False

                    HwRow9SelectIntegrity.ShowDialog()

                    lblSealIntegrity.Visible = True
                    cmbSealIntegrity.Visible = True
                    If Not IsNothing(drPressure.SelectedItem) Then
                        If drPressure.SelectedItem.ToString.Equals("Positive Pressure", StringComparison.OrdinalIgnoreCase) Then
                            cmbIntumescentSeal.SelectedIndex = -1
                            HwRow10SelectIntumescentSeal.ShowDialog()
                            If cmbIntumescentSeal.SelectedItem.ToString.Equals("Cat B", StringComparison.OrdinalIgnoreCase) Then

                                pnlHwRow10Integrity.Visible = False
                                pnlHwRow10IntegrityCost.Visible = False
                                HwRow10SelectIntegrity.ShowDialog()
                                pnlHwRow10Integrity.Visible = True

                                If cmbHss2000.Text.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                                    pnlHwRow10IntegrityCost.Visible = False
                                Else
                                    pnlHwRow10IntegrityCost.Visible = True
                                End If
                            End If
                        Else
                        End If
                    End If

                    HwRow11SelectSelfClosing.ShowDialog()
                    HrdThrubolts.SelectedIndex = -1

                    HwRow11SelectThruBolts.ShowDialog()

                    If HrdThrubolts.Text = "Replace" Then
                        pnlThruBoltCost.Visible = True
                    End If

                    HwRow11SelectSelfLatching.ShowDialog()
                    HwRow11SelectMissingScrews.ShowDialog()
                    If HrdScrews.Text = "Yes" Then
                        MissingScrews.ShowDialog()
                    End If

                    If frmType.Text.ToLower = "pair" Or frmType.Text.ToLower = "dual egress" Then
                        HwRow12SelectFirePin.ShowDialog()

                    End If

                    HwRow12SelectAuxHwComp.ShowDialog()
                    If HrdULLabel.SelectedItem.ToString().Equals("Non Comp") Then
                        HwRow11SelectAuxRemove.ShowDialog()
                    End If

                End If
            End If

            HrdNotes.Focus()
        End If

        ' Both new-door flags are cleared at the end of every full pass through the flow,
        ' whichever branches were taken.
        AppUtility.IsNewDoor = False
        AppUtility.IsNewDoor1 = False

    End Sub
  
    ''' <summary>
    ''' Reacts to a hinge change. "None" clears the hinge's costs and shared values, and any other
    ''' hinge loads the item's material and labor costs. Either way, the guided flow starts once the
    ''' form is loaded and pop-ups are enabled.
    ''' </summary>
    Private Sub HrdHinge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrdHinge.SelectedIndexChanged
        Try

            Dim itemDA As New dalItemDA
            Dim item As New dalItem
            Dim asID As Integer = 1

            If UCase(HrdHinge.Text) = "NONE" Then
                pnlHingeFinishes.Visible = False
                pnlHingeCost.Visible = False
                pnlHingeAdjustment.Visible = False
                pnlHingeQty.Visible = False

                ' The numeric 0 becomes the text "0" through VB's implicit conversion, so the cost
                ' boxes show zero rather than blank.
                txtHingeCost.Text = 0
                hingeLabor.Text = 0

                hingeCompl.Text = String.Empty
                ' hwHingeAdj keeps the selected value even for "None", while every other hinge
                ' field in dalHardwareShared is cleared below.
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
                ' Both flags are checked, so selection changes made while the form is still
                ' loading, or with pop-ups turned off, do not start the dialog chain.
                If formLoaded Then
                    If AppUtility.PopUpFormsEnabled Then
                        HardwareSectionFlow()
                    End If
                End If
            Else
                pnlHingeFinishes.Visible = True
                If formLoaded Then
                    cmbHingeCompliance.Visible = True
                    If AppUtility.PopUpFormsEnabled Then
                        ' The flow runs before the cost lookup below. While its dialogs are open,
                        ' txtHingeCost and hingeLabor still hold the previous hinge's values.
                        HardwareSectionFlow()
                    End If
                End If
                If hingeCompl.Text = String.Empty Then
                    hingeCompl.Text = String.Empty
                End If

                If Not IsNothing(HrdHinge.SelectedValue) Then
                    ' Looks up the item by the hinge's selected value. If no item is found, the
                    ' cost boxes keep their old text, and that text is still copied into
                    ' dalHardwareShared below.
                    item = itemDA.GetByAssosiacId(HrdHinge.SelectedValue)
                    If Not IsNothing(item) Then

                        txtHingeCost.Text = item.itemMaterialCost
                        hingeLabor.Text = item.itemLaborCost
                    End If
                    dalHardwareShared.hwHingeAdj = HrdHinge.SelectedValue.ToString
                    dalHardwareShared.hwHingeCost = txtHingeCost.Text
                    dalHardwareShared.hwHingeLabor = hingeLabor.Text
                End If
            End If

        Catch ex As Exception
            ' Any exception, including ones raised inside HardwareSectionFlow, ends up here and is
            ' shown as the error number and description. The remaining steps of the handler are
            ' skipped.
            MsgBox(Err.Number & " " & Err.Description)
        End Try

    End Sub

End Class
