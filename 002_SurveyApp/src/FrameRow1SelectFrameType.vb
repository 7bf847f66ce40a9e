''' <summary>
''' Lets the user pick a frame type with one of four buttons. Each button passes a fixed text to
''' SelectFrameType, which looks that text up through dalFrameTypeDA. It writes the matching
''' record's AssosiacId into the frmType selector on the default Survey_Detail_Form instance, then
''' closes itself.
''' </summary>
Public Class FrameRow1SelectFrameType
    Public Sub SelectFrameType(ByVal pType As String)
        Dim _ObjectFrameType As New dalFrameType
        Dim _DataFrameType As New dalFrameTypeDA
        Dim _DescriptionFrameType As String = ""
        ' Each recognised button text maps to an identical description, so the lookup key is the
        ' button's own text.
        Select Case pType
            Case "Single"
                _DescriptionFrameType = "Single"
            Case "Dutch"
                _DescriptionFrameType = "Dutch"
            Case "Pair"
                _DescriptionFrameType = "Pair"
            Case "Dual Egress"
                _DescriptionFrameType = "Dual Egress"
        End Select
        _ObjectFrameType = _DataFrameType.GetByDescription(_DescriptionFrameType)
        ' When the lookup finds nothing, the detail form's current frame type stays as it was, but
        ' this dialog still closes.
        If Not IsNothing(_ObjectFrameType) Then
            My.Forms.Survey_Detail_Form.frmType.SelectedValue = _ObjectFrameType.AssosiacId
        End If

        ' Close hides the dialog and returns to the detail form; Dispose then frees it, so this
        ' instance cannot be shown again.
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub FrameRow1SelectLabelCondition_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnSingle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSingle.Click
        SelectFrameType("Single")
    End Sub

    Private Sub btnDutch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDutch.Click
        SelectFrameType("Dutch")
    End Sub

    Private Sub btnPair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPair.Click
        SelectFrameType("Pair")
    End Sub

    Private Sub btnDoubleEgress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoubleEgress.Click
        ' The button named for double egress sends "Dual Egress", because that is the description
        ' the lookup matches.
        SelectFrameType("Dual Egress")
    End Sub
End Class
