''' <summary>
''' Offers a fixed set of stop choices as buttons. Each button hands its description to
''' SelectStopsItem, which looks up the matching item and sets that item's AssosiacId as the
''' selected value of hrdStop on Survey_Detail_Form, then closes this picker.
''' </summary>
Public Class SelectForHwStops

    Private Sub SelectStopsItem(ByVal pItem As String)
        Dim aItem As New dalItem
        Dim aItemDA As New dalItemDA
        ' The lookup uses the description plus type 5, so each handler's string must match a
        ' stored description to find an item.
        aItem = aItemDA.GetItemByDescriptionAndType(pItem, 5)
        ' When nothing matches, hrdStop keeps its current selection.
        If Not IsNothing(aItem) Then
            Survey_Detail_Form.hrdStop.SelectedValue = aItem.AssosiacId
        End If
        ' The picker closes whether or not a match was found.
        Me.Close()
    End Sub
    Private Sub btnWallBumper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWallBumper.Click
        SelectStopsItem("Wall Bumper")
    End Sub

    Private Sub btnFloorStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFloorStop.Click
        SelectStopsItem("Floor Stop")
    End Sub

    Private Sub btnNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNone.Click
        SelectStopsItem("None")
    End Sub

    Private Sub btnOverHeadStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOverHeadStop.Click
        SelectStopsItem("Overhead Stop")
    End Sub

    Private Sub btnMagHoldOpens_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMagHoldOpens.Click
        SelectStopsItem("Mag Hold Opens")
    End Sub
End Class
