' Loads the fire pin cost record into two text boxes when the form opens and saves the edited
' costs back by its id.
Imports DALSync
Public Class FirePinMaterial
    ''' <summary>
    ''' Record id read at load; stays 0 if no record came back.
    ''' </summary>
    Private id As Integer

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim firepin As New dalFirepinMaterial
        Dim dalfirepin As New dalFirepinMaterialDA
        ' If either box is empty, only a message shows and the form stays open.
        If Me.txtFirepinMaterialCost.Text <> String.Empty AndAlso Me.txtFirePinLaborCost.Text <> String.Empty Then
            firepin.Id = Me.id
            ' CDec throws on non-numeric text, so no update runs.
            firepin.MaterialCost = CDec(Me.txtFirepinMaterialCost.Text)
            firepin.LaborCost = CDec(txtFirePinLaborCost.Text)
            dalfirepin.Update(firepin)
            Me.Close()
        Else
            MsgBox("Enter the description!")
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub FirePinMaterial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim firepin As New dalFirepinMaterial
        Dim dalfirepin As New dalFirepinMaterialDA
        ' If Nothing comes back, the boxes and id keep their defaults.
        firepin = dalfirepin.GetMatetialCost()
        If Not IsNothing(firepin) Then
            Me.id = firepin.Id
            Me.txtFirepinMaterialCost.Text = CStr(firepin.MaterialCost)
            Me.txtFirePinLaborCost.Text = CStr(firepin.LaborCost)
        End If
    End Sub
End Class
