''' <summary>
''' A Windows Forms dialog for adding, editing and deleting intumescent item prices, with every read
''' and write going through dalAuxHardwareDA. LoadItemlist binds the description combo to the table
''' from GetAll, showing Description and keeping AssosiacId as the value, then clears the inputs. It
''' runs on load, after the add dialog closes and after a delete. Choosing an entry fetches its cost
''' and labor by AssosiacId, but only once blLoad is True. Saving validates and formats the values,
''' updates the record by AssosiacId, then clears the form and shows the status label.
''' </summary>
Public Class IntumescentItemDetails_Edit

    Dim blLoad As Boolean = False
    Dim flag As Integer = 0

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            lblStatus.Visible = False
            ' ShowDialog blocks until the add dialog closes, so the reload below sees any row it
            ' inserted.
            IntumescentItemDetails.ShowDialog()
            LoadItemlist()
            blLoad = True
            flag = 1
        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            lblStatus.Visible = False
            Me.Close()
        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub IntumescentDetails_Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblStatus.Visible = False
            LoadItemlist()
            blLoad = True
            flag = 1
        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub
    Private Sub cmbDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDescription.SelectedIndexChanged
        Dim objIntumescentsObj As New dalAuxHardware
        Dim objIntumescents As New dalAuxHardwareDA
        Try

            lblStatus.Visible = False
            ' During the first LoadItemlist call in Load, blLoad is still False, so selection
            ' changes raised by data binding skip the lookup; on later reloads it is already True.
            If blLoad = True Then
                ' SelectedValue is Nothing while SelectedIndex is -1, which LoadItemlist sets
                ' after each rebind.
                If Not IsNothing(cmbDescription.SelectedValue) Then
                    objIntumescentsObj = objIntumescents.GetByAssosiacId(cmbDescription.SelectedValue)
                    If Not IsNothing(objIntumescentsObj) Then
                        txtCost.Text = objIntumescentsObj.Cost
                        txtLabor.Text = objIntumescentsObj.Labor
                    End If

                End If
            End If

        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim objIntumescentsObj As New dalAuxHardware
        Dim objIntumescents As New dalAuxHardwareDA
        If cmbDescription.Text = String.Empty Or txtCost.Text = String.Empty Then
            MsgBox("Please enter all the details.")
            Exit Sub
        ElseIf Not IsNumeric(txtCost.Text) Then
            MsgBox("Please enter numeric value for Cost.")
            Exit Sub
        End If
        Try
            ' The "00.00" format pads to two integer digits and rounds to two decimals, so 5.456
            ' becomes "05.46".
            objIntumescentsObj.Cost = Double.Parse(txtCost.Text).ToString("00.00")
            ' Labor has no check above, so an empty or non-numeric value throws here and is
            ' reported by the Catch.
            objIntumescentsObj.Labor = Double.Parse(txtLabor.Text).ToString("00.00")

            objIntumescentsObj.Description = cmbDescription.Text
            objIntumescentsObj.AssosiacId = cmbDescription.SelectedValue
            ' Only a positive count clears the form and shows the status label; zero leaves
            ' everything as entered, with no message.
            If objIntumescents.UpdateByAssosiacId(objIntumescentsObj) > 0 Then
                cmbDescription.Text = ""
                txtCost.Text = ""
                txtLabor.Text = ""
                lblStatus.Visible = True

            End If
        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim objIntumescentsObj As New dalAuxHardware
        Dim objIntumescents As New dalAuxHardwareDA
        If Not IsNothing(cmbDescription.SelectedValue) AndAlso cmbDescription.SelectedValue.ToString <> String.Empty Then
            objIntumescentsObj.AssosiacId = cmbDescription.SelectedValue
            ' Only AssosiacId is set, so the record is matched by that key alone; the success
            ' message follows whenever Delete returns.
            objIntumescents.Delete(objIntumescentsObj)
            MsgBox("Item deleted successfully")
            LoadItemlist()
        Else
            MsgBox("Please select the item")
        End If
    End Sub

    Public Sub LoadItemlist()
        Dim objIntumescentsObj As New DataTable
        Dim objIntumescents As New dalAuxHardwareDA
        objIntumescentsObj = objIntumescents.GetAll
        If Not IsNothing(objIntumescentsObj) Then
            cmbDescription.DataSource = objIntumescentsObj
            cmbDescription.DisplayMember = "Description"
            cmbDescription.ValueMember = "AssosiacId"
            ' Clearing the selection and text after rebinding leaves no item shown as chosen until
            ' the user picks one.
            cmbDescription.SelectedIndex = -1
            cmbDescription.Text = ""
            txtCost.Text = ""
            txtLabor.Text = ""
        End If

    End Sub

End Class
