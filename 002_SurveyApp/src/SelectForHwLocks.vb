Public Class SelectForHwLocks

    ''' <summary>
    ''' One button per tblItem row of item type 3; its Tag is the AssosiacId that hrdRepairLock takes.
    ''' </summary>
    Private Sub SelectForHwLocks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = New dalItemDA().GetAllByItemType(3)
        AppUtility.AddChoiceButtons(flpChoices, dt, "itemDescription", AddressOf btnChoice_Click)
    End Sub

    Private Sub btnChoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Survey_Detail_Form.hrdRepairLock.SelectedValue = CType(sender, Button).Tag
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
