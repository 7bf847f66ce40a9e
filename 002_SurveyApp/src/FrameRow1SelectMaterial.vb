''' <summary>
''' A picker for the frame material. Each button passes its label to SelectTransomMaterial. That
''' method finds the matching dalFrameMaterial through GetByDescription and sets the detail form's
''' frmMater selection to the record's AssosiacId. It then closes and disposes itself.
''' </summary>
Public Class FrameRow1SelectMaterial
    Private Sub btnWood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWood.Click
        SelectTransomMaterial("Wood")
    End Sub

    Public Sub SelectTransomMaterial(ByVal pMaterial As String)
        Dim oDA As dalFrameMaterialDA
        Dim oObj As dalFrameMaterial
        Dim bMaterial As String

        oDA = New dalFrameMaterialDA
        oObj = New dalFrameMaterial
        bMaterial = ""

        ' Only "Alum", "Hollow Metal" and "Wood" are copied through; any other input leaves
        ' bMaterial at its initial value.
        Select Case pMaterial
            Case "Alum"
                bMaterial = "Alum"
            Case "Hollow Metal"
                bMaterial = "Hollow Metal"
            Case "Wood"
                bMaterial = "Wood"
        End Select

        oObj = oDA.GetByDescription(bMaterial)

        ' If no record matches, frmMater keeps its current selection.
        If Not IsNothing(oObj) Then
            Survey_Detail_Form.frmMater.SelectedValue = oObj.AssosiacId
        End If

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnAlum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlum.Click
        SelectTransomMaterial("Alum")
    End Sub

    Private Sub btnHollowMetal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHollowMetal.Click
        SelectTransomMaterial("Hollow Metal")
    End Sub
End Class
