''' <summary>
''' Picker form whose twenty buttons share one handler that copies the clicked button's Tag into the
''' protection label quantity on the default Survey_Detail_Form instance, then closes.
''' </summary>
Public Class SelectProtectionLabelQty

    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click, btn10.Click, btn11.Click, btn12.Click, btn13.Click, btn14.Click, btn15.Click, btn16.Click, btn17.Click, btn18.Click, btn19.Click, btn2.Click, btn20.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click
        ' The Tag must equal an item in the combo box list, or the current selection stays
        ' unchanged.
        Survey_Detail_Form.cmbProtectionLabelQty.SelectedItem = CType(sender, Button).Tag
        ' The quantity panel is shown only after a value is picked.
        Survey_Detail_Form.pnlProtectionLabelQty.Visible = True
        Me.Close()
    End Sub

    Private Sub SelectProtectionLabelQty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
