''' <summary>
''' Dialog that sets the door label on the survey detail form. Each rating button passes its fixed
''' code to SelectDoorLabel. SelectDoorLabel looks that code up as a door-label description and
''' writes the matching record's AssosiacId into Survey_Detail_Form.drLabel. The dialog closes after
''' any button press, whether or not a record was found.
''' </summary>
Public Class DoorRow2SelectLabel

    Public Sub SelectDoorLabel(ByVal pMaterial As String)

        Dim hDADoorlabel As New dalDoorLabelDA
        Dim sDescr As String
        Dim dalDoorlabel As New dalDoorLabel

        sDescr = ""

        ' Each listed code maps to an identical description, and any other input leaves sDescr
        ' empty.
        Select Case pMaterial
            Case "20" : sDescr = "20"
            Case "30" : sDescr = "30"
            Case "45" : sDescr = "45"
            Case "60" : sDescr = "60"
            Case "90" : sDescr = "90"
            Case "180" : sDescr = "180"
            Case "N/R" : sDescr = "N/R"

        End Select

        ' The lookup is by description text, so the button codes must match the stored
        ' descriptions exactly.
        dalDoorlabel = hDADoorlabel.GetByDescription(sDescr)

        If Not IsNothing(dalDoorlabel) Then
            ' The combo is selected by the record's AssosiacId, not by the description text.
            Survey_Detail_Form.drLabel.SelectedValue = dalDoorlabel.AssosiacId
        End If

        ' Both calls run after every selection, even when no matching label was found.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FrameRow1SelectLabel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub btn20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn20.Click
        SelectDoorLabel("20")
    End Sub

    Private Sub btn30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30.Click
        SelectDoorLabel("30")
    End Sub

    Private Sub btn45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn45.Click
        SelectDoorLabel("45")
    End Sub

    Private Sub btn60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn60.Click
        SelectDoorLabel("60")

    End Sub

    Private Sub btn90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn90.Click
        SelectDoorLabel("90")
    End Sub

    Private Sub btn180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn180.Click
        SelectDoorLabel("180")
    End Sub

    Private Sub btnNotRated_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotRated.Click
        SelectDoorLabel("N/R")
    End Sub
End Class
