''' <summary>
''' Lets the user choose a door height from buttons and pushes that choice into Survey_Detail_Form.
''' Each button passes its feet-and-inch label to SelectHeight. SelectHeight turns the label into a
''' lookup key, fetches the matching record through dalDoorHeightDA, sets cmbDoorHeight to that
''' record's AssosiacId, and then closes and disposes this form.
''' </summary>
Public Class DoorRow1SelectWidth

    Private Sub btn8_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8_0.Click
        Call SelectHeight("8'0""")
    End Sub

    Private Sub btn6_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6_8.Click
        Call SelectHeight("6'8""")
    End Sub

    Private Sub btn6_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6_10.Click
        Call SelectHeight("6'10""")
    End Sub

    Private Sub btn7_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7_0.Click
        Call SelectHeight("7'0""")
    End Sub

    Private Sub btn7_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7_6.Click
        Call SelectHeight("7'6""")
    End Sub

    Private Sub btn8_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8_6.Click
        Call SelectHeight("8'6""")
    End Sub

    Private Sub btn9_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9_0.Click
        Call SelectHeight("9'0""")
    End Sub

    Public Sub SelectHeight(ByVal pMaterial As String)
        Dim dalDoorHeight As New dalDoorHeight
        Dim dalDoorHeightDA As New dalDoorHeightDA
        Dim qMaterial As String = ""
        ' Only the seven button labels are mapped; the key swaps the foot apostrophe for a
        ' backtick and drops the inch quote, so "6'10""" becomes "6`10".
        Select Case pMaterial
            Case "6'8"""
                qMaterial = "6`8"
            Case "6'10"""
                qMaterial = "6`10"
            Case "7'0"""
                qMaterial = "7`0"
            Case "7'6"""
                qMaterial = "7`6"
            Case "8'0"""
                qMaterial = "8`0"
            Case "8'6"""
                qMaterial = "8`6"
            Case "9'0"""
                qMaterial = "9`0"
        End Select
        dalDoorHeight = dalDoorHeightDA.GetByDescription(qMaterial)

        ' If no record matches, the combo keeps its current selection, yet the form still closes.
        If Not IsNothing(dalDoorHeight) Then
            Survey_Detail_Form.cmbDoorHeight.SelectedValue = dalDoorHeight.AssosiacId
        End If
        ' Close and Dispose run on every path, so each height choice ends this form.
        Close()
        Dispose()
    End Sub
End Class
