' Collects the condition of a door's vision panel and shows material and labour cost fields only
' when the condition calls for work. On load, the condition is copied from Survey_Detail_Form's
' drCompl when that control is visible; otherwise the condition, wire and glass dropdowns get
' fixed choices.
Option Explicit On

Public Class Door_Vision_Items

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub drCompl_SelectedIndexChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles drCompl.SelectedIndexChanged
        Try
            ' "N/C" and "Replace" show the cost fields and reset both amounts to 25, overwriting
            ' any typed value.
            If ((drCompl.SelectedItem = "N/C") Or (drCompl.SelectedItem = "Replace")) Then
                lblMaterial.Visible = True
                lblLabor.Visible = True
                drTxtMaterial.Visible = True
                drTxtLabour.Visible = True
                drTxtMaterial.Text = "25"
                drTxtLabour.Text = "25"
            End If
            ' "C" and "Coating" hide the fields and zero both amounts; any other selection leaves
            ' them as they are.
            If ((drCompl.SelectedItem = "C") Or (drCompl.SelectedItem = "Coating")) Then
                lblMaterial.Visible = False
                lblLabor.Visible = False
                drTxtMaterial.Visible = False
                drTxtLabour.Visible = False
                drTxtMaterial.Text = 0
                drTxtLabour.Text = 0
            End If
        Catch exception As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub Door_Vision_Items_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Survey_Detail_Form.drCompl.Visible = True Then
                drCompl.Text = Survey_Detail_Form.drCompl.Text
                ' Only shows the fields here and keeps their current amounts, without setting 25.
                If Survey_Detail_Form.drCompl.Text = "N/C" Or Survey_Detail_Form.drCompl.Text = "Replace" Then
                    drTxtLabour.Visible = True
                    drTxtMaterial.Visible = True
                    lblMaterial.Visible = True
                    lblLabor.Visible = True
                End If
            Else
                ' Clearing before adding keeps repeated loads from duplicating entries.
                drCompl.Items.Clear()
                drCompl.Items.Add("C")
                drCompl.Items.Add("N/C")
                drCompl.Items.Add("Replace")
                drCompl.Items.Add("Coating")
                drWire.Items.Clear()
                drGlass.Items.Clear()
                drWire.Items.Add("Yes")
                drWire.Items.Add("No")
                drGlass.Items.Add("Yes")
                drGlass.Items.Add("No")
            End If
        Catch exception As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub
End Class
