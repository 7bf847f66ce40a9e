''' <summary>
''' Picker form whose five buttons each pass a fixed material name to SelectTransomMaterial. That
''' method looks up the glass-type record with that description and, when one is found, sets
''' Survey_Detail_Form's transom material combo to the record's AssosiacId. It then closes and
''' disposes the picker.
''' </summary>
Public Class FrameRow2SelectMaterial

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

    Private Sub btnWood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWood.Click
        SelectTransomMaterial("Wood")
    End Sub


    Public Sub SelectTransomMaterial(ByVal pMaterial As String)

        Dim mdalFrameGlassType As New dalFrameGlassType
        Dim mdalFrameGlassTypeDA As New dalFrameGlassTypeDA
        Dim mStrType As String = ""

        ' Only the five button names are mapped, and each maps to itself; adding a button means
        ' adding a case here.
        Select Case pMaterial
            Case "Ceramic"
                mStrType = "Ceramic"
            Case "Wire"
                mStrType = "Wire"
            Case "Laminate"
                mStrType = "Laminate"
            Case "Film"
                mStrType = "Film"
            Case "Wood"
                mStrType = "Wood"
        End Select

        mdalFrameGlassType = mdalFrameGlassTypeDA.GetByDescription(mStrType)

        ' When no record matches, the combo keeps whatever it had selected before.
        If Not IsNothing(mdalFrameGlassType) Then
            Survey_Detail_Form.cmbTransomMaterialType.SelectedValue = mdalFrameGlassType.AssosiacId
        End If

        ' The picker closes whether or not a match was found.
        Me.Close()
        Me.Dispose()

    End Sub

End Class
