''' <summary>
''' Dialog that sets the label condition on the survey detail form. Each button sends its caption
''' text to SelectDescription. SelectDescription fetches the dalRecert record with that description
''' and, if one exists, puts its AssosiacId into Survey_Detail_Form.drRecert. It then closes the
''' dialog and returns focus to that form. On load, the Recert 2 option is hidden for single-type
''' surveys.
''' </summary>
Public Class DoorRow2SelectLabelCondition

    Private Sub btnMissing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMissing.Click
        SelectDescription("Missing")

    End Sub

    Private Sub btnPainted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPainted.Click
        SelectDescription("Painted")

    End Sub

    Private Sub btnCompliant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompliant.Click
        SelectDescription("Compliant")

    End Sub

    Private Sub btnRecert1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecert1.Click
        SelectDescription("Recert 1")

    End Sub
    Private Sub SelectDescription(ByVal pDescr As String)

        Dim hRecert As New dalRecert
        Dim hDArecert As New dalRecertDA

        ' Every case reassigns the value it already holds, so pDescr reaches the lookup unchanged,
        ' including values not listed here.
        Select Case pDescr
            Case "Missing"
                pDescr = "Missing"

            Case "Painted"
                pDescr = "Painted"

            Case "Compliant"
                pDescr = "Compliant"

            Case "Recert 1"
                pDescr = "Recert 1"

            Case "Recert 2"
                pDescr = "Recert 2"

            Case "Damaged"
                pDescr = "Damaged"
        End Select
        hRecert = hDArecert.GetByDescription(pDescr)

        ' If no record matches, drRecert keeps its previous selection and the dialog still closes.
        If Not IsNothing(hRecert) Then
            Survey_Detail_Form.drRecert.SelectedValue = hRecert.AssosiacId
        End If

        Me.Close()
        ' Focus goes back to the detail form so entry continues there after the dialog closes.
        Survey_Detail_Form.Focus()

    End Sub

    Private Sub btnDamaged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDamaged.Click
        SelectDescription("Damaged")

    End Sub

    Private Sub btnRecert2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecert2.Click
        SelectDescription("Recert 2")

    End Sub

    Private Sub DoorRow2SelectLabelCondition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The comparison is on exact text, so only "Single" hides Recert 2, and any other frmType
        ' text, blank included, shows it.
        If Survey_Detail_Form.frmType.Text = "Single" Then
            btnRecert2.Visible = False
        Else
            btnRecert2.Visible = True
        End If
    End Sub
End Class
