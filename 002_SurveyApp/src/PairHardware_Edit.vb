''' <summary>
''' Lists, adds, edits and deletes pair-hardware entries for the facility whose id is held in
''' dalFacilityShared.FacilityId. Bind_Data rebuilds the grid on load and after each successful
''' save, update or delete, turning stored item and finish ids into their descriptions. The
''' hardware, finishes and completion combo boxes drive the cost and labor text boxes. Choosing
''' hardware or a completion value copies catalog costs for completion index 1 or 3, while index 0
''' hides the costs and sets them to zero. Double-clicking a grid row loads it into the inputs and
''' stores its id in pairhardwareid, which the update button uses. Saving instead inserts a new
''' record with a fresh GUID.
''' </summary>
Public Class PairHardware_Edit

    ''' <summary>
    ''' Id of the row last loaded by a grid double-click. It is 0 until then and is not reset after
    ''' an update, so btnUpdate writes to whichever record was loaded most recently.
    ''' </summary>
    Private pairhardwareid As Integer

    Private Sub PairHardware_Edit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bind_Data()

        ' The handler is detached while the selection is cleared, so resetting to -1 does not run
        ' the cost lookup with nothing chosen. It is reattached for the user's changes.
        RemoveHandler pairCompl.SelectedIndexChanged, AddressOf pairCompl_SelectedIndexChanged
        pairCompl.SelectedIndex = -1
        AddHandler pairCompl.SelectedIndexChanged, AddressOf pairCompl_SelectedIndexChanged

        ' Binding a DataSource selects the first entry and raises SelectedIndexChanged, so the
        ' handler stays off until the list is bound and its selection reset to none.
        RemoveHandler hrdPair.SelectedIndexChanged, AddressOf hrdPair_SelectedIndexChanged
        Dim pairdt As New DataTable
        Dim pairitem As New dalItemDA
        ' Hardware choices are items of type 7. Each entry's value is its AssosiacId, which is
        ' what the save and update buttons store.
        pairdt = pairitem.GetAllByItemType(7)
        hrdPair.DataSource = pairdt
        hrdPair.DisplayMember = "itemDescription"
        hrdPair.ValueMember = "AssosiacId"
        hrdPair.SelectedIndex = -1
        AddHandler hrdPair.SelectedIndexChanged, AddressOf hrdPair_SelectedIndexChanged

        Dim finishesdt As New DataTable
        Dim finishes As New dalFinishesDA
        ' Finish choices are of type 1 and are also valued by AssosiacId.
        finishesdt = finishes.GetByItemType(1)
        hrdpairFinishes.DataSource = finishesdt
        hrdpairFinishes.DisplayMember = "finishesDescr"
        hrdpairFinishes.ValueMember = "AssosiacId"
        hrdpairFinishes.SelectedIndex = -1
    End Sub

    Private Sub hrdPair_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hrdPair.SelectedIndexChanged
        Dim itemdl As New dalItem
        Dim item As New dalItemDA
        Try
            ' Choosing NONE, in any letter case, hides the finish, completion and cost inputs,
            ' sets both costs to zero and blanks the completion text.
            If UCase(hrdPair.Text) = "NONE" Then
                hrdpairFinishes.Visible = False
                hrdpairCost.Visible = False
                hrdpairLabor.Visible = False
                pairCompl.Visible = False
                lblPairHwCompl.Visible = False
                lblPairHwFinishes.Visible = False
                hrdpairCost.Text = CInt(0)
                hrdpairLabor.Text = CInt(0)
                pairCompl.Text = ""
            Else
                hrdpairFinishes.Visible = True
                lblPairHwFinishes.Visible = True
                pairCompl.Visible = True
                lblPairHwCompl.Visible = True
                ' A blank completion defaults to Comp when a real hardware item is chosen.
                If pairCompl.Text = "" Then
                    pairCompl.Text = "Comp"
                End If
            End If
            If Not IsNothing(hrdPair.SelectedValue) Then
                itemdl = item.GetByAssosiacId(hrdPair.SelectedValue)
                If Not IsNothing(itemdl) Then
                    ' Catalog costs are copied only for completion index 1 or 3. For any other
                    ' index the cost boxes keep whatever they already held.
                    If pairCompl.SelectedIndex = 1 Or pairCompl.SelectedIndex = 3 Then
                        hrdpairCost.Text = itemdl.itemMaterialCost
                        hrdpairLabor.Text = itemdl.itemLaborCost
                    End If
                End If
            End If

        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub pairCompl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pairCompl.SelectedIndexChanged
        ' Costs start at 0, so index 1 with no hardware selected, or with no item found, shows 0
        ' and 0.
        Dim Pairmaterialcost As Integer = CInt(0)
        Dim Pairlaborcost As Integer = CInt(0)
        Dim itemdl As New dalItem
        Dim item As New dalItemDA
        Try
            If Not IsNothing(hrdPair.SelectedValue) Then
                itemdl = item.GetByAssosiacId(hrdPair.SelectedValue)
                If Not IsNothing(itemdl) Then
                    If pairCompl.SelectedIndex = 1 Or pairCompl.SelectedIndex = 3 Then
                        Pairmaterialcost = itemdl.itemMaterialCost
                        Pairlaborcost = itemdl.itemLaborCost
                    End If
                End If
            End If

            ' Index 0 hides the cost inputs and sets them to zero, and index 1 shows them with
            ' catalog values. Any other index, including 3 and -1, leaves their visibility and
            ' text unchanged.
            If pairCompl.SelectedIndex = 0 Then
                hrdpairCost.Visible = False
                hrdpairLabor.Visible = False
                hrdpairCost.Text = CInt(0)
                hrdpairLabor.Text = CInt(0)
            ElseIf pairCompl.SelectedIndex = 1 Then
                hrdpairCost.Visible = True
                hrdpairCost.Text = Pairmaterialcost
                hrdpairLabor.Visible = True
                hrdpairLabor.Text = Pairlaborcost
            End If
            ' With no hardware chosen, the cost boxes are blanked rather than set to zero, which
            ' overrides the branch above.
            If hrdPair.Text = "" Then
                hrdpairCost.Text = ""
                hrdpairLabor.Text = ""
            End If

        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub Bind_Data()

        Dim pairdt As New DataTable
        Dim dadata As New dalPairHardwareDA
        Dim pairitem As New dalItem
        Dim item As New dalItemDA
        Dim finishesitem As New dalFinishes
        Dim finishes As New dalFinishesDA
        ' The display table keeps the stored columns in the same order, because the grid setup
        ' below hides and titles columns by position. Positions 0 and 1 are the ids and position 7
        ' is the AssosiacId.
        Dim dt As New DataTable
        dt.Columns.Add("PairHardwareId")
        dt.Columns.Add("FacilityId")
        dt.Columns.Add("phHWPairItem")
        dt.Columns.Add("phHWPairFinishes")
        dt.Columns.Add("phHWPairCompl")
        dt.Columns.Add("phMaterial")
        dt.Columns.Add("phLabor")
        dt.Columns.Add("AssosiacId")
        ' With no facility chosen (an id of 0 or less), the grid is left as it was, not cleared.
        If dalFacilityShared.FacilityId > 0 Then
            pairdt = dadata.GetAllForFacilityId(dalFacilityShared.FacilityId)
            If Not IsNothing(pairdt) Then
                For Each dr As DataRow In pairdt.Rows
                    'Row For loop add in datable "R"
                    Dim R As DataRow = dt.NewRow
                    R("PairHardwareId") = dr("PairHardwareId")
                    R("FacilityId") = dr("FacilityId")
                    ' Item and finish ids are replaced by their descriptions. When a lookup
                    ' returns Nothing, the cell stays DBNull and shows blank.
                    pairitem = item.GetByAssosiacId(dr("phHWPairItem"))
                    If Not IsNothing(pairitem) Then
                        R("phHWPairItem") = pairitem.itemDescription
                    End If
                    finishesitem = finishes.GetByAssosiacId(dr("phHWPairFinishes"))
                    If Not IsNothing(finishesitem) Then
                        R("phHWPairFinishes") = finishesitem.finishesDescr
                    End If
                    R("phHWPairCompl") = dr("phHWPairCompl")
                    R("phMaterial") = dr("phMaterial")
                    R("phLabor") = dr("phLabor")
                    R("AssosiacId") = dr("AssosiacId")
                    dt.Rows.Add(R)
                Next
            End If
            dgvPairHardwareList.DataSource = dt
            dgvPairHardwareList.Columns(0).Visible = False
            dgvPairHardwareList.Columns(1).Visible = False
            dgvPairHardwareList.Columns(2).HeaderText = "Description"
            dgvPairHardwareList.Columns(3).HeaderText = "Finishes"
            dgvPairHardwareList.Columns(4).HeaderText = "Compl"
            dgvPairHardwareList.Columns(5).HeaderText = "Material Cost"
            dgvPairHardwareList.Columns(6).HeaderText = "Labor Cost"
            dgvPairHardwareList.Columns(7).Visible = False
            dgvPairHardwareList.AutoResizeColumns()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub dgvPairHardwareList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPairHardwareList.CellDoubleClick
        Dim pairMaterial As Integer = CInt(0)
        Dim PairLabor As Integer = CInt(0)
        Dim i As Integer
        Dim Pair As String = ""
        Dim Finishes As String = ""
        Dim compl As String = ""
        Dim id As String = ""

        Try
            i = e.RowIndex
            If i < 0 Then
                Exit Sub
            End If
            ' Cells are read as their displayed text, and the id text is converted implicitly to
            ' Integer. A blank or non-numeric cell throws into the Catch below.
            pairhardwareid = dgvPairHardwareList.Rows(i).Cells("PairhardwareId").FormattedValue.ToString()
            Pair = dgvPairHardwareList.Rows(i).Cells("phHWPairItem").FormattedValue.ToString()
            Finishes = dgvPairHardwareList.Rows(i).Cells("phHWPairFinishes").FormattedValue.ToString()
            compl = dgvPairHardwareList.Rows(i).Cells("phHWPairCompl").FormattedValue.ToString()
            ' Combos are set by display text, which selects the matching list entry. Setting
            ' hrdPair.Text can raise its handler, which may copy catalog costs, but those are
            ' replaced with zeros just after.
            hrdPair.Text = Pair
            hrdpairFinishes.Text = Finishes
            ' Completion text is set with its handler detached, so catalog costs cannot replace
            ' the row's stored costs.
            RemoveHandler pairCompl.SelectedIndexChanged, AddressOf pairCompl_SelectedIndexChanged
            pairCompl.Text = compl
            AddHandler pairCompl.SelectedIndexChanged, AddressOf pairCompl_SelectedIndexChanged
            hrdpairCost.Text = CInt(pairMaterial)
            hrdpairLabor.Text = CInt(PairLabor)

            ' Stored costs are read only after the boxes were set to zero. If either conversion
            ' fails, for example on a blank cell, the boxes stay at 0.
            pairMaterial = dgvPairHardwareList.Rows(i).Cells("phMaterial").FormattedValue.ToString()
            PairLabor = dgvPairHardwareList.Rows(i).Cells("phLabor").FormattedValue.ToString()
        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try

        ' This applies the same visibility rules as the completion handler, but with the row's
        ' stored costs. Index 0 hides the costs and sets them to zero, and index 1 shows the
        ' stored values. Other indexes keep the zeros set above.
        Try
            ' Pair compl
            If pairCompl.SelectedIndex = 0 Then
                hrdpairCost.Visible = False
                hrdpairLabor.Visible = False
                hrdpairCost.Text = CInt(0)
                hrdpairLabor.Text = CInt(0)
            ElseIf pairCompl.SelectedIndex = 1 Then
                hrdpairCost.Text = pairMaterial
                hrdpairLabor.Text = PairLabor
                hrdpairCost.Visible = True
                hrdpairLabor.Visible = True
            End If
            If hrdPair.Text = "" Then
                hrdpairCost.Text = ""
                hrdpairLabor.Text = ""
            End If

        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim pair As New dalPairHardware
        Dim pairdp As New dalPairHardwareDA

        Try
            ' The id comes from the last double-clicked row. Item and finish are saved as their
            ' AssosiacId values, not their descriptions.
            pair.PairHardwareId = pairhardwareid
            pair.phHWPairCompl = pairCompl.Text
            pair.phHWPairFinishes = hrdpairFinishes.SelectedValue
            pair.phHWPairItem = hrdPair.SelectedValue
            pair.phLabor = hrdpairLabor.Text
            pair.phMaterial = hrdpairCost.Text

            ' A zero result is treated as no row having been loaded, hence the prompt. The inputs
            ' are cleared in both cases.
            If pairdp.UpdateDescriptions(pair) > 0 Then
                MsgBox("Data Updated Successfully.")
                Call Bind_Data()
            Else
                MsgBox("Please double click on the row header you want to update.")
            End If
            hrdPair.Text = ""
            hrdpairFinishes.Text = ""
            pairCompl.Text = ""
            hrdpairCost.Text = ""
            hrdpairLabor.Text = ""
        Catch
            MsgBox(Err.Number & " " & Err.Description & " btnUpdate")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim pair As New dalPairHardware
        Dim pairdp As New dalPairHardwareDA
        ' All three combo texts must be non-empty; the cost boxes are not checked.
        If hrdPair.Text.ToString = "" Or hrdpairFinishes.Text.ToString = "" Or pairCompl.Text.ToString = "" Then
            MsgBox("Please select the list items.")
        Else
            Try
                ' Comp forces both costs to zero, whatever the catalog lookup put in the boxes.
                If pairCompl.Text = "Comp" Then
                    hrdpairCost.Text = CInt(0)
                    hrdpairLabor.Text = CInt(0)
                End If
                ' Each new record gets a fresh GUID string as its AssosiacId.
                pair.AssosiacId = Guid.NewGuid.ToString()
                pair.FacilityId = dalFacilityShared.FacilityId
                pair.phHWPairCompl = pairCompl.Text
                pair.phHWPairFinishes = hrdpairFinishes.SelectedValue
                pair.phHWPairItem = hrdPair.SelectedValue
                pair.phLabor = hrdpairLabor.Text
                pair.phMaterial = hrdpairCost.Text

                ' The grid is rebuilt only when a row was inserted, but the inputs are cleared
                ' even when Insert returns 0.
                If pairdp.Insert(pair) > 0 Then
                    MsgBox("Data Saved Successfully.")
                    Call Bind_Data()
                End If
                hrdPair.Text = ""
                hrdpairFinishes.Text = ""
                pairCompl.Text = ""
                hrdpairCost.Text = ""
                hrdpairLabor.Text = ""
            Catch
                MsgBox(Err.Number & " " & Err.Description & " btnSave")
            End Try
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim pair As New dalPairHardware
        Dim pairdp As New dalPairHardwareDA
        Dim Id As Integer
        Dim i As Integer
        ' An empty grid does nothing and shows no message.
        If dgvPairHardwareList.Rows.Count > 0 Then
            ' The current row's record is deleted at once, with no confirmation. Its id comes from
            ' the hidden first grid column.
            i = dgvPairHardwareList.CurrentRow.Index
            If i >= 0 Then
                Id = dgvPairHardwareList.Rows(i).Cells("PairhardwareId").Value
                pair.PairHardwareId = Id
                If pairdp.Delete(pair) > 0 Then
                    Bind_Data()
                End If
            Else
                MessageBox.Show("Please select the record.")
            End If
        End If
    End Sub
End Class
