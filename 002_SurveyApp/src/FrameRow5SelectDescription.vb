''' <summary>
''' Works like the damage-description picker, but reads excessive-cost records and sets the detail
''' form's holes description list. After closing, it shows the excessive holes cost panel. It also
''' fills the material, labor and total cost boxes from the record for the selected id. Finally it
''' copies the id and both costs into shared dalFrameShared fields so they can be saved later.
''' </summary>
Public Class FrameRow5SelectDescription

    Private Sub btn15Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn15Min.Click

        SelectDescription("0-15 min")

    End Sub

    Private Sub btn30Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30Min.Click

        SelectDescription("15-30 min")

    End Sub

    Private Sub btn45Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn45Min.Click

        SelectDescription("30-45 min")

    End Sub

    Private Sub btn60Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn60Min.Click

        SelectDescription("45-60 min")

    End Sub

    Private Sub SelectDescription(ByVal pDescr As String)

        Dim objExtraHole As New dalExcessiveCost()
        Dim objExtraHoleDA As New dalExcessiveCostDA

        Select Case pDescr

            Case "0-15 min"
                pDescr = "0-15 min"
            Case "15-30 min"
                pDescr = "15-30 min"
            Case "30-45 min"
                pDescr = "30-45 min"
            Case "45-60 min"
                pDescr = "45-60 min"
        End Select

        objExtraHole = objExtraHoleDA.GetByDescription(pDescr)

        If (Not IsNothing(objExtraHole)) Then
            Survey_Detail_Form.frmHolesDescription.SelectedValue = objExtraHole.AssosiacId

        End If

        Close()
        Dispose()
        Survey_Detail_Form.Focus()

        ' The panel is shown even when the description lookup found nothing.
        Survey_Detail_Form.pnlExcessiveHolesCost.Visible = True

        'Populate the labor and material cost
        If Not IsNothing(Survey_Detail_Form.frmHolesDescription.SelectedValue) Then
            ' This re-reads the record by the selected id instead of reusing the first lookup. If
            ' the description matched nothing, the costs then come from whatever was already
            ' selected.
            objExtraHole = objExtraHoleDA.GetByAssosiacId(Survey_Detail_Form.frmHolesDescription.SelectedValue.ToString())
            If Not IsNothing(objExtraHole) Then
                Survey_Detail_Form.frmExcMaterialCost.Text = objExtraHole.MaterialCost.ToString()
                Survey_Detail_Form.frmExcLaborCost.Text = objExtraHole.LaborCost.ToString()
                ' The total is computed from the record's decimals, not from the text boxes. For
                ' example, material 12.50 plus labor 7.50 displays "Total Cost :20.00".
                Survey_Detail_Form.frmExcTotalCost.Text = "Total Cost :" + Decimal.Add(objExtraHole.MaterialCost, objExtraHole.LaborCost).ToString()

                'Update the values in the shared class which are used to save data in the database
                'When button "OK" is clicked

                dalFrameShared.frmExHolesDescr = CStr(Survey_Detail_Form.frmHolesDescription.SelectedValue)
                ' Labor and material are stored as the displayed text strings, not as decimals.
                dalFrameShared.frmExHolesLabor = Survey_Detail_Form.frmExcLaborCost.Text
                dalFrameShared.frmExHolesMaterial = Survey_Detail_Form.frmExcMaterialCost.Text

            End If
        End If


    End Sub
End Class
