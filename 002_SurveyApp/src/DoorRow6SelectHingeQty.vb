''' <summary>
''' Records a hinge quantity chosen from ten buttons, each of which carries its quantity in its Tag.
''' </summary>
Public Class DoorRow6SelectHingeQty

    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click, _
    btn2.Click, _
    btn3.Click, _
    btn4.Click, _
    btn5.Click, _
    btn6.Click, _
    btn7.Click, _
    btn8.Click, _
    btn9.Click, _
    btn10.Click

        ' The Tag value goes both to the survey form's combo and to the shared hwHingeQty, keeping
        ' the two in step.
        Survey_Detail_Form.cmbHingeQty.SelectedItem = CType(sender, System.Windows.Forms.Button).Tag
        hwHingeQty = CType(sender, System.Windows.Forms.Button).Tag

        ' OK tells a ShowDialog caller that a quantity was picked, unlike closing the window some
        ' other way.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
