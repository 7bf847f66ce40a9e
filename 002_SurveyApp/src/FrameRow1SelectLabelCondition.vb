''' <summary>
''' A button picker that sets the recertification condition on the detail form. Each button click
''' passes a fixed condition label to SelectFrameLabelCondition. That method looks up the matching
''' record through dalRecertDA.GetByDescription and writes its AssosiacId into
''' Survey_Detail_Form.frmRecert.SelectedValue. It then closes and disposes the picker. On load, the
''' Recert 2 button is hidden when the detail form's frmType text is "Single".
''' </summary>
Public Class FrameRow1SelectLabelCondition
    Public Sub SelectFrameLabelCondition(ByVal pMaterial As String)
        Dim oDA As dalRecertDA
        Dim oObj As dalRecert
        Dim bMaterial As String

        oDA = New dalRecertDA
        oObj = New dalRecert
        bMaterial = ""

        ' Only the six listed labels are copied through; any other value leaves bMaterial at its
        ' initial value and the lookup still runs on it.
        Select Case pMaterial
            Case "Missing"
                bMaterial = "Missing"
            Case "Damaged"
                bMaterial = "Damaged"
            Case "Painted"
                bMaterial = "Painted"
            Case "Compliant"
                bMaterial = "Compliant"
            Case "Recert 1"
                bMaterial = "Recert 1"
            Case "Recert 2"
                bMaterial = "Recert 2"
        End Select

        oObj = oDA.GetByDescription(bMaterial)

        ' When no record matches, the detail form's selection is left as it was, but the picker
        ' still closes.
        If Not IsNothing(oObj) Then
            Survey_Detail_Form.frmRecert.SelectedValue = oObj.AssosiacId
        End If

        ' Disposing after Close means this instance cannot be shown again; a new one is needed for
        ' the next pick.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FrameRow1SelectLabelCondition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The comparison is exact and case-sensitive, so any other frmType text, including empty,
        ' shows Recert 2.
        If Survey_Detail_Form.frmType.Text = "Single" Then
            btnRecert2.Visible = False
        Else
            btnRecert2.Visible = True
        End If
    End Sub

    Private Sub btnRecert2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecert2.Click
        SelectFrameLabelCondition("Recert 2")
    End Sub

    Private Sub btnMissing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMissing.Click
        SelectFrameLabelCondition("Missing")
    End Sub

    Private Sub btnPainted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPainted.Click
        SelectFrameLabelCondition("Painted")
    End Sub

    Private Sub btnCompliant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompliant.Click
        SelectFrameLabelCondition("Compliant")
    End Sub

    Private Sub btnRecert1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecert1.Click
        SelectFrameLabelCondition("Recert 1")
    End Sub

    Private Sub btnDamaged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDamaged.Click
        SelectFrameLabelCondition("Damaged")
    End Sub
End Class
