''' <summary>
''' Lists, edits, adds and deletes finishes records for the item type held in AppUtility.ItemType.
''' LoadList fills the combo box, using type 1 for types 1, 3, 5, 7 and 8 to match how
''' FinishesDetail saves them, then clears the selection and description; every save, delete and
''' return from the modal add dialog reloads it. Choosing an entry looks its record up by id and
''' shows its description; if the selected value is still a row view, the id comes from that row's
''' fourth column. Delete needs a selection; save also needs a non-empty description.
''' </summary>
Public Class FinishesDetail_Edit

    Private Sub FinishesDetail_Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Edit " + Item.GetItemType(AppUtility.ItemType) + " Details"
        Call LoadList()
    End Sub

    Public Sub LoadList()
        Dim dtFinish As New DataTable
        Dim finishesobj As New dalFinishesDA
        If Integer.Parse(AppUtility.ItemType) = 1 Or Integer.Parse(AppUtility.ItemType) = 3 Or Integer.Parse(AppUtility.ItemType) = 5 Or Integer.Parse(AppUtility.ItemType) = 7 Or Integer.Parse(AppUtility.ItemType) = 8 Then
            dtFinish = finishesobj.GetByItemType(1)
        Else
            dtFinish = finishesobj.GetByItemType(Integer.Parse(AppUtility.ItemType))
        End If

        If Not IsNothing(dtFinish) Then
            cboFinishes.DataSource = dtFinish
            cboFinishes.DisplayMember = "finishesDescr"
            cboFinishes.ValueMember = "AssosiacId"
            cboFinishes.SelectedIndex = -1
            txtDescr.Text = String.Empty
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim finishesobj As New dalFinishes
        Dim finishesobjDA As New dalFinishesDA
        If Not IsNothing(cboFinishes.SelectedValue) And txtDescr.Text <> String.Empty Then
            finishesobj.AssosiacId = cboFinishes.SelectedValue
            finishesobj.finishesDescr = txtDescr.Text
            finishesobj.finishesType = AppUtility.ItemType
            finishesobjDA.UpdateDescription(finishesobj)
            Call LoadList()
        Else
            MsgBox("Please selected the finishes description ")
        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Dim newFinishes As New FinishesDetail()
        newFinishes.ShowDialog()
        Call LoadList()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim finishesobj As New dalFinishes
        Dim finishesobjDA As New dalFinishesDA
        If Not IsNothing(cboFinishes.SelectedValue) Then
            finishesobj.AssosiacId = cboFinishes.SelectedValue
            finishesobjDA.Delete(finishesobj)
            Call LoadList()
        Else
            MsgBox("Please selected the finishes description ")
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub cboFinishes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFinishes.SelectedIndexChanged
        Dim finishesobj As New dalFinishes
        Dim finishesobjDA As New dalFinishesDA
        If Not IsNothing(cboFinishes.SelectedValue) Then
            If cboFinishes.SelectedValue.ToString.Equals("System.Data.DataRowView") Then
                finishesobj = finishesobjDA.GetById(CType(cboFinishes.SelectedValue, DataRowView).Row(3).ToString)
            Else
                finishesobj = finishesobjDA.GetById(cboFinishes.SelectedValue)
            End If
            If Not IsNothing(finishesobj) Then
                txtDescr.Text = finishesobj.finishesDescr
            End If
        End If

    End Sub
End Class
