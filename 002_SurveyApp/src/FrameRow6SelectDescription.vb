''' <summary>
''' Picks a drywall description for the survey form's penetration row, with one button per
''' tblDrywallCost row. A click looks that row up again by the button's Tag, copies its material and
''' labor costs into the form and shows the cost panel.
''' </summary>
Public Class FrameRow6SelectDescription

    ''' <summary>
    ''' One button per drywall description (tblDrywallCost). The choice also fills the drywall
    ''' costs and dalFrameShared.frmDWDescr, like the row 5 picker.
    ''' </summary>
    Private Sub FrameRow6SelectDescription_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = New dalDrywallCostDA().GetAll()
        AppUtility.AddChoiceButtons(flpChoices, dt, "Description", AddressOf btnChoice_Click)
    End Sub

    Private Sub btnChoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' If the id no longer exists, the combo still takes the Tag, but the costs and frmDWDescr
        ' keep their previous values.
        Dim rec As dalDrywallCost = New dalDrywallCostDA().GetByAssosiacId(CType(sender, Button).Tag)
        Survey_Detail_Form.frmPenetrationDescription.SelectedValue = CType(sender, Button).Tag
        If Not IsNothing(rec) Then
            Survey_Detail_Form.pnlDryWallCost.Visible = True
            Survey_Detail_Form.txtDWMaterial.Text = rec.MaterialCost.ToString()
            Survey_Detail_Form.txtDWLabor.Text = rec.LaborCost.ToString()
            dalFrameShared.frmDWDescr = rec.AssosiacId
        End If
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
