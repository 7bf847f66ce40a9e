' Each button passes a fixed description to SelectCloserItem, which looks it up with type argument
' 2 and, when an item comes back, puts its AssosiacId into the hrdCloser selection on
' Survey_Detail_Form. The dialog then closes whether or not a match was found.
Imports System.Windows.Forms.Form


Public Class SelectForHwCloser

    Private Sub btnPivot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPivot.Click
        SelectCloserItem("Pivot")
    End Sub

    Private Sub btnClosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClosure.Click
        SelectCloserItem("Closure")
    End Sub

    Private Sub btnNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNone.Click
        SelectCloserItem("None")
    End Sub

    Private Sub btnOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOther.Click
        SelectCloserItem("Other")
    End Sub


    Private Sub btnAlarmHoldOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlarmHoldOpen.Click
        SelectCloserItem("Alarm Hold Open")
    End Sub


    ''' <summary>
    ''' If the lookup returns Nothing, hrdCloser keeps its previous selection and the dialog still
    ''' closes.
    ''' </summary>
    Private Sub SelectCloserItem(ByVal pItem As String)
        Dim itm As New dalItem
        Dim itmDA As New dalItemDA
        itm = itmDA.GetItemByDescriptionAndType(pItem, 2)
        If Not IsNothing(itm) Then
            Survey_Detail_Form.hrdCloser.SelectedValue = itm.AssosiacId
        End If

        Me.Close()
    End Sub


End Class
