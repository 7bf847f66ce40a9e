''' <summary>
''' Offers one button for each frame label rating (20, 30, 45, 60, 90, 180 or N/R). Each button
''' passes its text to SelectFrameLabel, which looks up the matching label record through
''' dalFrameLabelDA. It then puts that record's AssosiacId into the frmLabel selector on the default
''' Survey_Detail_Form instance and closes the dialog.
''' </summary>
Public Class FrameRow1SelectLabel
    Public Sub SelectFrameLabel(ByVal pMaterial As String)
        Dim _DataFrameLabel As New dalFrameLabelDA
        Dim _FrameLabel As New dalFrameLabel
        Dim _DescriptionFrameLabel As String = ""
        ' The ratings arrive as strings, not numbers, so "N/R" fits alongside them; each case
        ' copies its text unchanged into the lookup key.
        Select Case pMaterial
            Case "20"
                _DescriptionFrameLabel = "20"
            Case "30"
                _DescriptionFrameLabel = "30"
            Case "45"
                _DescriptionFrameLabel = "45"
            Case "60"
                _DescriptionFrameLabel = "60"
            Case "90"
                _DescriptionFrameLabel = "90"
            Case "180"
                _DescriptionFrameLabel = "180"
            Case "N/R"
                _DescriptionFrameLabel = "N/R"
        End Select
        ' The lookup matches on the description text, so a button's text has to match a stored
        ' label description exactly to change the selection.
        _FrameLabel = _DataFrameLabel.GetByDescription(_DescriptionFrameLabel)
        ' A lookup that returns Nothing leaves the detail form's label untouched while the dialog
        ' still closes.
        If Not IsNothing(_FrameLabel) Then
            My.Forms.Survey_Detail_Form.frmLabel.SelectedValue = _FrameLabel.AssosiacId
        End If

        ' Close hands focus back to the detail form, and Dispose then frees the dialog; this
        ' instance cannot be shown again.
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub FrameRow1SelectLabel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btn20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn20.Click
        SelectFrameLabel("20")
    End Sub

    Private Sub btn30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30.Click
        SelectFrameLabel("30")
    End Sub

    Private Sub btn45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn45.Click
        SelectFrameLabel("45")
    End Sub

    Private Sub btn60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn60.Click
        SelectFrameLabel("60")
    End Sub

    Private Sub btn90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn90.Click
        SelectFrameLabel("90")
    End Sub

    Private Sub btn180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn180.Click
        SelectFrameLabel("180")
    End Sub

    Private Sub btnNotRated_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotRated.Click
        ' The button named for not rated sends "N/R", the same text the lookup compares against.
        SelectFrameLabel("N/R")
    End Sub
End Class
