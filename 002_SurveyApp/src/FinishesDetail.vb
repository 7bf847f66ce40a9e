''' <summary>
''' Adds a new finishes record from the typed description, and rejects an empty description with a
''' message. Otherwise it stores the description with the current item type, folding types 3, 5, 7
''' and 8 into type 1. It gives the record a fresh GUID as its id, inserts it and closes. On load,
''' the title is built from the item type.
''' </summary>
Public Class FinishesDetail
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim finishesobj As New dalFinishes
        Dim finishesobjDA As New dalFinishesDA
        If txtFinishes.Text <> String.Empty Then
            finishesobj.finishesDescr = txtFinishes.Text
            finishesobj.finishesType = Integer.Parse(AppUtility.ItemType)
            Select Case Integer.Parse(AppUtility.ItemType)
                Case 3, 5, 7, 8
                    finishesobj.finishesType = 1
            End Select
            finishesobj.AssosiacId = System.Guid.NewGuid().ToString
            finishesobjDA.Insert(finishesobj)
            Me.Close()
        Else
            MsgBox("Enter the description!")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub FinishesDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Add " & Item.GetItemType(AppUtility.ItemType)
    End Sub
End Class
