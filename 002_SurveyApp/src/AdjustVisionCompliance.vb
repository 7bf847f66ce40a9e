''' <summary>
''' Offers three door vision-light compliance choices and applies the chosen one to the survey
''' detail form. Each button looks up a door vision cost record by a fixed description and, when one
''' is found, selects its associated id in the form's compliance dropdown. Each then shows the
''' vision light cost panel and closes and disposes this dialog. Only Replace Glass also shows the
''' door glass panel.
''' </summary>
Public Class AdjustVisionCompliance


    Private Sub btnReplaceGlass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplaceGlass.Click

        Dim DoorCostReplaceGlass As New dalDoorVisionCost
        Dim DoorCostReplaceGlassDA As New dalDoorVisionCostDA
        ' The lookup matches on exact description text; with no match the dropdown keeps its
        ' current value, but the panels still change.
        DoorCostReplaceGlass = DoorCostReplaceGlassDA.GetByDesctiption("Replace Glass")
        If Not IsNothing(DoorCostReplaceGlass) Then
            Survey_Detail_Form.drCompl.SelectedValue = DoorCostReplaceGlass.AssosiacId
        End If

        Survey_Detail_Form.pnlVisionLightCost.Visible = True
        ' Only this choice shows the glass panel and moves focus to the material type combo, so
        ' glass details come next.
        Survey_Detail_Form.pnlDoorGlass.Visible = True
        Survey_Detail_Form.cmbDoorMaterialType.Focus()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnGlazingBead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGlazingBead.Click
        Dim DoorCostReplaceAssmby As New dalDoorVisionCost
        Dim DoorCostReplaceAssmbyDA As New dalDoorVisionCostDA
        ' This button selects the "Replace Assembly" record.
        DoorCostReplaceAssmby = DoorCostReplaceAssmbyDA.GetByDesctiption("Replace Assembly")
        If Not IsNothing(DoorCostReplaceAssmby) Then
            Survey_Detail_Form.drCompl.SelectedValue = DoorCostReplaceAssmby.AssosiacId
        End If
        Survey_Detail_Form.pnlVisionLightCost.Visible = True
        ' The glass panel is hidden here because it may still be visible from an earlier Replace
        ' Glass choice.
        Survey_Detail_Form.pnlDoorGlass.Visible = False
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnTapeIntegrity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTapeIntegrity.Click
        Dim DoorCostTapeIntegrity As New dalDoorVisionCost
        Dim DoorCostTapeIntegrityDA As New dalDoorVisionCostDA
        DoorCostTapeIntegrity = DoorCostTapeIntegrityDA.GetByDesctiption("Tape Integrity")

        If Not IsNothing(DoorCostTapeIntegrity) Then
            Survey_Detail_Form.drCompl.SelectedValue = DoorCostTapeIntegrity.AssosiacId
        End If
        Survey_Detail_Form.pnlVisionLightCost.Visible = True
        Survey_Detail_Form.pnlDoorGlass.Visible = False
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub AdjustVisionCompliance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting focus on Replace Glass lets the keyboard activate it at once.
        btnReplaceGlass.Focus()
    End Sub
End Class
