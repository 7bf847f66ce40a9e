''' <summary>
''' Fills the form's text boxes with the door cost constants when it opens, keeps the shared
''' objDoorConstant in step as each box changes, and saves that object on Update. Load must run
''' first, because it replaces the field with the object GetDoorConstants returns, and the
''' TextChanged handlers then edit that object in place. Filling the boxes during Load fires those
''' handlers, which write the loaded values back.
''' </summary>
Public Class DoorStandardCost
  ''' <summary>
  ''' Load replaces this instance with the fetched constants, and Update saves whichever object the
  ''' field holds at that moment.
  ''' </summary>
  Dim objDoorConstant As New dalDoorConstants
  Dim doorConstantDA As New dalDoorConstantsDA

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.Close()
  End Sub

  Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
    ' The message appears only when Update returns a count above zero; otherwise the click ends
    ' silently.
    If (doorConstantDA.Update(objDoorConstant) > 0) Then
      MsgBox("Data Successfully Updates!")
    End If
  End Sub

  Private Sub DoorStandardCost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    objDoorConstant = doorConstantDA.GetDoorConstants()
    If (Not IsNothing(objDoorConstant)) Then
      Me.txtOverSizeCostFactor.Text = objDoorConstant.OverSizeCostFactor.ToString()
      Me.txtStdCost1.Text = objDoorConstant.StdCost1
      Me.txtStdCost2.Text = objDoorConstant.StdCost2
      Me.txtStdHeight1.Text = objDoorConstant.StdHeight1
      Me.txtStdHeight2.Text = objDoorConstant.StdHeight2
      Me.txtStdWidth1.Text = objDoorConstant.StdWidth1
      Me.txtStdWidth2.Text = objDoorConstant.StdWidth2
    End If
  End Sub

  Private Sub txtStdWidth1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStdWidth1.TextChanged
    ' Width and height are copied as raw text with no numeric check, unlike the cost fields below.
    objDoorConstant.StdWidth1 = txtStdWidth1.Text
  End Sub

  Private Sub txtStdWidth2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStdWidth2.TextChanged
    objDoorConstant.StdWidth2 = txtStdWidth2.Text
  End Sub

  Private Sub txtStdHeight1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStdHeight1.TextChanged
    objDoorConstant.StdHeight1 = txtStdHeight1.Text
  End Sub

  Private Sub txtStdHeight2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStdHeight2.TextChanged
    objDoorConstant.StdHeight2 = txtStdHeight2.Text
  End Sub

  Private Sub txtStdCost1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStdCost1.TextChanged
    ' Text such as "12a" fails IsNumeric and leaves the previous cost in place, so Update saves
    ' the last valid number, while "12.5" becomes 12.5D.
    If IsNumeric(txtStdCost1.Text) Then
      objDoorConstant.StdCost1 = CDec(txtStdCost1.Text)
    End If
  End Sub

  Private Sub txtStdCost2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStdCost2.TextChanged
    If IsNumeric(txtStdCost2.Text) Then
      objDoorConstant.StdCost2 = CDec(txtStdCost2.Text)
    End If
  End Sub

  Private Sub txtOverSizeCostFactor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOverSizeCostFactor.TextChanged
    If IsNumeric(txtOverSizeCostFactor.Text) Then
      objDoorConstant.OverSizeCostFactor = CDec(txtOverSizeCostFactor.Text)
    End If
  End Sub
End Class
