''' <summary>
''' Lets the user pick a glass material: each of the four buttons passes its name to
''' SelectTransomMaterial, which looks up the record with that description and selects its
''' AssosiacId in cmbDoorMaterialType on Survey_Detail_Form before closing and disposing the dialog.
''' </summary>
Public Class DoorRow3SelectGlassType


    Private Sub btnCeramic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCeramic.Click
        SelectTransomMaterial("Ceramic")
    End Sub

    Private Sub btnWire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWire.Click
        SelectTransomMaterial("Wire")
    End Sub

    Private Sub btnLaminate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaminate.Click
        SelectTransomMaterial("Laminate")
    End Sub

    Private Sub btnFilm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilm.Click
        SelectTransomMaterial("Film")
    End Sub

    Sub SelectTransomMaterial(ByVal pMaterial As String)
        Dim material As New dalDoorMaterialType
        Dim materialDA As New dalDoorMaterialTypeDA



        Dim matllDesc As String = ""
        ' Each known name maps to identical text; any other name leaves matllDesc as an empty
        ' string.
        Select Case pMaterial
            Case "Ceramic"
                matllDesc = "Ceramic"
            Case "Wire"
                matllDesc = "Wire"
            Case "Laminate"
                matllDesc = "Laminate"
            Case "Film"
                matllDesc = "Film"
        End Select

        material = materialDA.GetByDescription(matllDesc)

        ' If the lookup returns Nothing, the combo keeps its current value, but the dialog still
        ' closes.
        If Not IsNothing(material) Then
            Survey_Detail_Form.cmbDoorMaterialType.SelectedValue = material.AssosiacId
        End If

        Me.Close()
        Me.Dispose()
    End Sub

End Class
