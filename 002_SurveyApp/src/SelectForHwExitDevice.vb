Public Class SelectForHwExitDevice

    ''' <summary>
    ''' One button per tblItem row of item type 8; its Tag is the AssosiacId that hrdDevice takes.
    ''' </summary>
    Private Sub SelectForHwExitDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = New dalItemDA().GetAllByItemType(8)
        AppUtility.AddChoiceButtons(flpChoices, dt, "itemDescription", AddressOf btnChoice_Click)
    End Sub

    Private Sub btnChoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Survey_Detail_Form.hrdDevice.SelectedValue = CType(sender, Button).Tag
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
