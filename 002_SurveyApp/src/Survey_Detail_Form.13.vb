Imports AFDSLM
Imports System.Data.SqlClient
Imports WizardBase

Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' Picks the margin dialog from frame type and handing. Single RH/LHR and Single LH/RHR each
    ''' have their own dialog, and both Dutch handing groups open the same one. Comparisons are
    ''' case-sensitive, and any other combination opens nothing.
    ''' </summary>
    Private Sub SelectExcessiveMarginPositions()
        Dim frameType As String = frmType.Text
        Dim handing As String = drHand.Text
        If frameType.Equals("Single") And (handing.Equals("RH") Or handing.Equals("LHR")) Then
            DoorRow4ExcessiveMarginRH.ShowDialog()
        ElseIf frameType.Equals("Single") And (handing.Equals("LH") Or handing.Equals("RHR")) Then
            DoorRow4ExcessiveMarginLH.ShowDialog()
        ElseIf frameType.Equals("Pair") Or frameType.Equals("Dual Egress") Then
            DoorRow4ExcessiveMarginPairDE.ShowDialog()
        ElseIf (frameType.Equals("Dutch") And (handing.Equals("RH") Or handing.Equals("LHR"))) Then
            DoorRow4ExcessiveMarginDutch.ShowDialog()
        ElseIf (frameType.Equals("Dutch") And (handing.Equals("LH") Or handing.Equals("RHR"))) Then
            DoorRow4ExcessiveMarginDutch.ShowDialog()
        End If
    End Sub

    Private Sub btn2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DoorRow4ExcessiveMarginRH.ShowDialog()
    End Sub

#End Region

    Private Sub cmbCustomFrameExtension_SelectedIndexChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles cmbCustomFrameExtension.SelectedIndexChanged

        ' A cleared selection (-1) skips the assignment, so frmCustomFrameExtension keeps its
        ' previous value.
        If (cmbCustomFrameExtension.SelectedIndex <> -1) Then
            frmCustomFrameExtension = CType(cmbCustomFrameExtension.SelectedItem, String)
            ' The prompt shows only once formLoaded is True, so selections made while it is False
            ' update the value without a message.
            If formLoaded Then
                If cmbCustomFrameExtension.SelectedItem.ToString.Equals("Custom", StringComparison.OrdinalIgnoreCase) Then
                    MessageBox.Show("Please describe further using the notes field.", "Drawing Required - Custom")
                End If
            End If

        End If

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub hrddeviceLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrddeviceLabor.TextChanged
    End Sub

    Private Sub txtExitDeviceThruBoltLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExitDeviceThruBoltLabor.TextChanged

    End Sub

    Private Sub hrdstopLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdstopLabor.TextChanged

    End Sub

    Private Sub hrdDrBtmLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdDrBtmLabor.TextChanged

    End Sub

    Private Sub hrdpairLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdpairLabor.TextChanged
    End Sub

    Private Sub protectionLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles protectionLabor.TextChanged
    End Sub

    Private Sub txtPhase_TextChanged(sender As Object, e As EventArgs) Handles txtPhase.TextChanged
        ' Non-numeric text, including an empty box, stores 0. Otherwise the trimmed text is
        ' assigned, so " 5 " becomes "5".
        If (Not IsNumeric(txtPhase.Text)) Then
            PhaseId = 0
        Else
            PhaseId = txtPhase.Text.Trim
        End If
    End Sub

    ''' <summary>
    ''' Fills the cost fields from the signage record looked up by the selected value.
    ''' </summary>
    Private Sub cmbSignageDescription_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSignageDescription.SelectedIndexChanged

        Dim signageInfo As New dalDoorSignage
        Dim signageInfoDA As New dalDoorSignageDA
        Try

            ' SelectedValue is Nothing when the selection is cleared, as the Comp branch below
            ' does. In that case nothing here changes.
            If Not IsNothing(cmbSignageDescription.SelectedValue) Then
                pnlSignageCost.Visible = True
                signageInfo = signageInfoDA.GetByAssosiacId(cmbSignageDescription.SelectedValue.ToString)

                ' When no record is found, the cost boxes keep their old text and drSignageDescr
                ' is left unchanged.
                If Not IsNothing(signageInfo) Then
                    txtSignageMaterialCost.Text = signageInfo.MaterialCost.ToString
                    txtSignageLaborCost.Text = signageInfo.LaborCost.ToString
                    ' Example: material 40 and labor 15 give "Total :  55".
                    drSignageTotalCost.Text = "Total :  " & (signageInfo.MaterialCost + signageInfo.LaborCost).ToString

                    'set it as shared variable to pass to the data layer
                    drSignageDescr = cmbSignageDescription.SelectedValue.ToString
                End If
            Else
            End If


        Catch ex As Exception
            ' Any lookup or display error is only reported in a message box.
            MsgBox(Err.Number & Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Non Comp shows the description panel. The cost panel shows only if a description is already
    ''' chosen. Comp hides both panels.
    ''' </summary>
    Private Sub cmbSignageComp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSignageComp.SelectedIndexChanged
        ' Exceptions in this handler are swallowed without notice.
        Try

            If Not IsNothing(cmbSignageComp.SelectedItem) Then
                drSignageComp = CType(cmbSignageComp.SelectedItem, String)
                If cmbSignageComp.SelectedItem.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                    pnlSignageDescription.Visible = True
                    'set the appropriate cost
                    If Not IsNothing(cmbSignageDescription.SelectedItem) Then
                        pnlSignageCost.Visible = True

                    Else
                        pnlSignageCost.Visible = False
                    End If
                ElseIf cmbSignageComp.SelectedItem.ToString.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then

                    ' Values other than Comp and Non Comp match neither branch and leave the
                    ' panels as they are.
                    pnlSignageDescription.Visible = False
                    pnlSignageCost.Visible = False

                    'blank out signage description selection and cost parameters
                    cmbSignageDescription.SelectedIndex = -1
                    drSignageDescr = Nothing
                End If
            Else
                pnlSignageCost.Visible = False
                cmbSignageComp.SelectedIndex = -1
            End If
        Catch ex As Exception

        End Try


    End Sub

End Class
