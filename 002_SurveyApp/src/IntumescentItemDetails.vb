''' <summary>
''' Adds an aux hardware item (tblAuxHardware). Opened from IntumescentItemDetails_Edit, which
''' reloads its list when this closes.
''' </summary>
Public Class IntumescentItemDetails

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim auxDA As New dalAuxHardwareDA
        Dim aux As New dalAuxHardware
        If txtDescription.Text.Trim = String.Empty Or txtCost.Text = String.Empty Or txtLabor.Text = String.Empty Then
            MsgBox("Please enter all the details.")
        ElseIf Not IsNumeric(txtCost.Text) Or Not IsNumeric(txtLabor.Text) Then
            MsgBox("Please enter numeric value for Cost.")
        ElseIf auxDA.GetByDescription(txtDescription.Text.Trim).ID > 0 Then
            MsgBox("This item already exists.")
        Else
            aux.Description = txtDescription.Text.Trim
            aux.Cost = CDec(txtCost.Text)
            aux.Labor = CDec(txtLabor.Text)
            aux.AssosiacId = Guid.NewGuid.ToString
            If auxDA.Insert(aux) > 0 Then
                ClearAndClose()
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ClearAndClose()
    End Sub

    ''' <summary>The caller reuses the default instance, so the boxes are emptied for the next time.</summary>
    Private Sub ClearAndClose()
        txtDescription.Text = String.Empty
        txtCost.Text = String.Empty
        txtLabor.Text = String.Empty
        Me.Close()
    End Sub
End Class
