' Handles the clicks and field changes of the survey detail form. Most navigation and report
' buttons call SaveData first, so the current record is stored before the form shows something
' else. Text boxes and combo boxes copy their values into the shared holders dalFacilityShared,
' dalDoorShared, dalFrameShared and dalHardwareShared as the user edits. Next and previous move
' through the facility list returned by GetForNavigation and reload the form in a fixed order.
' Adjustment combos look up a cost record and fill the cost and labor boxes, multiplied by the
' matching hardware quantity when it is above zero.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves only while closeStatus is set. If SaveData throws, the Catch shows the error before
    ''' Close and Show run, so the user stays on this form with their edits.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Try
            If closeStatus Then
                SaveData()
            End If

            Me.Close()
            Search_Records.Show()
        Catch ex As System.Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Any answer other than No saves. The find dialog opens outside the Try, so it still appears
    ''' after a failed save.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click

        Dim msgResult As Integer
        Try
            msgResult = MsgBox("Would you like to save your data?", MsgBoxStyle.YesNo, "Confirmation")

            If msgResult = vbNo Then
            Else
                SaveData()
            End If
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
        frmFindDoor.ShowDialog(Me)
    End Sub

    Private Sub btnFrameMaterial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFrameMaterial.Click
        Try

            ' Only admin users may open the add dialog. frmMatDes is set to 1 before ShowDialog,
            ' so the value is in place while the modal form runs.
            If LoginForm.admin Then
                frmMatDes = 1
                Add_Material.ShowDialog(Me)
            Else
                MsgBox("You are not authorized to add items to this list.")
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the frame material by its bound value rather than by display text. It relies on
    ''' frmMater having a ValueMember that holds the guid.
    ''' </summary>
    Sub SelectFrameMaterial(ByVal pGuid As String)
        frmMater.SelectedValue = pGuid

    End Sub
    ''' <summary>
    ''' Saves before opening the report. The report form is shown before its boxes are filled, so
    ''' facility, building and floor are copied into an instance that already exists.
    ''' </summary>
    Private Sub btnFacilityReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


            SaveData()
            Facility_Report.Show()
            Facility_Report.txtFacility.Text = txtFacility.Text
            Facility_Report.txtBldg.Text = txtBldg.Text
            Facility_Report.txtFloor.Text = txtFloor.Text
            Facility_Report.txtFloor.Focus()
        Catch ex As System.Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Saves before opening, like the facility report, but copies only facility and building, and
    ''' puts focus on the building box.
    ''' </summary>
    Private Sub btnBudgetSummaryReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try


            SaveData()

            Facility_Cost_Report.Show()
            Facility_Cost_Report.txtFacility.Text = txtFacility.Text
            Facility_Cost_Report.txtBldg.Text = txtBldg.Text
            Facility_Cost_Report.txtBldg.Focus()
        Catch ex As System.Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the report buttons, this one does not call SaveData, so the preview gets the
    ''' facility, building and floor text as typed, whether or not it has been stored.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            PreviewForm.Show()
            PreviewForm.txtFacility.Text = txtFacility.Text
            PreviewForm.txtBldg.Text = txtBldg.Text
            PreviewForm.txtFloor.Text = txtFloor.Text
        Catch ex As System.Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub btnDoorMaterial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDoorMaterial.Click
        Try

            ' Only admin users pass this check, the same as for frame materials. drMatDes is set
            ' to 1 before the dialog opens.
            If LoginForm.admin Then
                drMatDes = 1
                AddDoorMaterial.ShowDialog(Me)
            Else
                MsgBox("You are not authorized to add items to this list.")
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Public so another form can select a door material by guid. It only works when drMater is
    ''' bound with a matching ValueMember.
    ''' </summary>
    Public Sub SelectDoorMaterial(ByVal pGuid As String)
        drMater.SelectedValue = pGuid

    End Sub
    Private Sub StartStep1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartStep1.Click


    End Sub

    Private Sub btnChooseDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChooseDoor.Click
        ' Opened modeless, so this form stays usable while ChooseDoor is open.
        ChooseDoor.Show()
    End Sub

    ''' <summary>
    ''' Finds the current FacilityId in the navigation table and loads the row after it. Example:
    ''' with rows 5, 8, 12 and current id 8, i is 1 when it matches, so row 2 (id 12) is loaded. If
    ''' the current id is 12, the last-record message shows and facilityId stays 0. If the current
    ''' id is not in the table at all, nothing changes and no message appears.
    ''' </summary>
    Private Sub btnNextOpening_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextOpening.Click
        Try
            btnNextOpening.Cursor = Cursors.WaitCursor
            lblStatus.Visible = False
            Dim dtr As DataTable = New DataTable
            Dim facilityId As Integer
            Dim dao As New dalFacilityDA
            Dim i As Integer = 0
            facilityId = 0
            ' Saves the current record before it is replaced, so edits are not lost when the next
            ' one is loaded.
            SaveData()
            dtr = dao.GetForNavigation(AppUtility.Facility)

            For Each dr As DataRow In dtr.Rows
                If CInt(dr("FacilityId")) = AppUtility.FacilityId Then
                    If i < dtr.Rows.Count - 1 Then
                        facilityId = dtr.Rows(i + 1)("FacilityId")
                        Exit For
                    Else
                        MessageBox.Show("You have reached the last record!")
                    End If
                End If
                i = i + 1
            Next
            ' Zero means no move: either the last record was reached or the id was not found. In
            ' that case the form is not cleared or reloaded.
            If facilityId > 0 Then
                ' The reload runs in this order: go back to the first wizard step, set id and the
                ' shared FacilityId, clear the search state and the form, load the new facility,
                ' then bind it. LoadData receives the new id directly.
                WizardControl1.CurrentStepIndex = 0
                id = facilityId
                AppUtility.FacilityId = facilityId
                Call SearchLoad.ClearAll()
                Call ClearFormValues()
                Call SearchLoad.LoadData(facilityId)
                Call Bind_Data()
            End If

            btnNextOpening.Cursor = Cursors.Default
            frmType.Focus()

        Catch ex As Exception
            ' The cursor is reset here too, so a failure does not leave the wait cursor on the
            ' button.
            btnNextOpening.Cursor = Cursors.Default
            MsgBox(Err.Number & " " & Err.Description & " btnNextOpening")
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors next-record navigation with row i - 1. Example: with rows 5, 8, 12 and current id 8,
    ''' id 5 is loaded. With current id 5, the first-record message shows and nothing reloads.
    ''' </summary>
    Private Sub btnPrevOpening_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevOpening.Click

        Try
            btnPrevOpening.Cursor = Cursors.WaitCursor
            lblStatus.Visible = False
            Dim dtr As DataTable = New DataTable
            Dim facilityId As Integer
            Dim dao As New dalFacilityDA
            Dim i As Integer = 0
            facilityId = 0
            SaveData()
            dtr = dao.GetForNavigation(AppUtility.Facility)

            For Each dr As DataRow In dtr.Rows
                If CInt(dr("FacilityId")) = AppUtility.FacilityId Then
                    If i > 0 Then
                        facilityId = dtr.Rows(i - 1)("FacilityId")
                        Exit For
                    Else
                        MessageBox.Show("You have reached the first record!")
                    End If

                End If
                i = i + 1
            Next
            If facilityId > 0 Then

                id = facilityId
                AppUtility.FacilityId = facilityId
                Call SearchLoad.ClearAll()
                Call ClearFormValues()
                Call SearchLoad.LoadData(facilityId)
                ' Here the wizard goes back to its first step after LoadData, while next-record
                ' navigation does this before clearing.
                WizardControl1.CurrentStepIndex = 0
                Call Bind_Data()

            End If

            btnPrevOpening.Cursor = Cursors.Default
            frmType.Focus()


        Catch ex As Exception
            btnPrevOpening.Cursor = Cursors.Default
            MsgBox(Err.Number & " " & Err.Description & " btnPrevOpening")
        Finally

        End Try
    End Sub

    Private Sub btnMultipleProtections_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The edit dialog is used only when Search_Records.flag is 1 and newdoorflag is 0. Any
        ' other mix opens the entry dialog. And evaluates both sides.
        If Search_Records.flag = 1 And newdoorflag = 0 Then
            Protection_Edit.ShowDialog(Me)
        Else
            Protection.ShowDialog(Me)
        End If


    End Sub

    Private Sub btnMultiplePairHardware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Unlike protections, this choice checks only Search_Records.flag and ignores newdoorflag.
        If Search_Records.flag = 1 Then
            PairHardware_Edit.ShowDialog(Me)
        Else
            PairHardware.ShowDialog(Me)
        End If
    End Sub

    Private Sub txtFacility_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFacility.TextChanged


        ' Runs on every keystroke. An empty box shows no message. A rejected value leaves the
        ' shared Facility value unchanged.
        If Not IsNumeric(txtFacility.Text) Then
            If txtFacility.Text.Trim <> String.Empty Then
                MsgBox("Please enter numeric data.")
            End If
        Else
            ' IsNumeric accepts forms such as decimals or text with spaces. The trimmed text is
            ' stored as typed.
            dalFacilityShared.Facility = txtFacility.Text.Trim
        End If

    End Sub
    Private Sub txtBldg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBldg.TextChanged

        ' Runs on every keystroke and stores the trimmed text. Clearing the box stores an empty
        ' building, with no numeric check as there is for facility.
        dalFacilityShared.Building = txtBldg.Text.Trim
    End Sub

    Private Sub txtFloor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFloor.TextChanged

        ' Stores the trimmed floor text on each change. An empty box clears the shared floor
        ' value.
        dalFacilityShared.Floor = txtFloor.Text.Trim
    End Sub

    Private Sub txtDoor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDoor.TextChanged

    End Sub


    Private Sub frmNotes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles frmNotes.TextChanged
        ' Frame notes are stored untrimmed, so leading and trailing spaces are kept.
        dalFrameShared.frmNotes = frmNotes.Text
    End Sub


    Private Sub drSizeW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub drNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drNotes.TextChanged


        ' Door notes are also stored untrimmed, unlike hardware notes.
        dalDoorShared.drNotes = drNotes.Text
    End Sub

    Private Sub HrdNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrdNotes.TextChanged

        ' Hardware notes are trimmed before they are stored.
        dalHardwareShared.hwNotes = HrdNotes.Text.Trim
    End Sub
    Private Sub cmbDoorHeight_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorHeight.SelectedIndexChanged
        ' Stores the bound SelectedValue, not the display text. When nothing is selected, the
        ' previous drH stays in the shared holder.
        If Not IsNothing(Me.cmbDoorHeight.SelectedValue) Then

            dalDoorShared.drH = Me.cmbDoorHeight.SelectedValue
        End If
    End Sub

    Private Sub cmbExMarginSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExMarginSize.SelectedIndexChanged
        If Not IsNothing(Me.cmbExMarginSize.SelectedItem) Then
            ' Stores the item text. The positions pop-up opens only after the form has loaded and
            ' pop-ups are enabled, so filling the combo while loading a record opens no dialog.
            dalDoorShared.drExMarginSize = Me.cmbExMarginSize.SelectedItem.ToString

            If (Me.formLoaded = True) Then
                If (AppUtility.PopUpFormsEnabled) Then
                    Call SelectExcessiveMarginPositions()
                End If
            End If

        End If
    End Sub

    Private Sub cmbExUnderCutSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExUnderCutSize.SelectedIndexChanged
        If Not IsNothing(Me.cmbExUnderCutSize.SelectedItem) Then
            ' Stores the undercut size text. There is no pop-up, unlike the margin size combo.
            dalDoorShared.drExUnderCutSizeUnder = Me.cmbExUnderCutSize.SelectedItem.ToString

        End If
    End Sub

    ''' <summary>
    ''' Walks the user through a chain of modal dialogs for the door section. Each panel is hidden
    ''' first and shown only after its dialog closes. Which label, margin and undercut dialogs
    ''' appear depends on whether frmLabel or drLabel read "N/R". Signage and damage are always
    ''' asked for, and focus ends on the door notes box.
    ''' </summary>
    Private Sub DoorSectionFlow()

        AppUtility.IsNewDoor2 = False
        Me.pnlDoorHeight.Visible = False
        Me.pnlDoorHandling.Visible = False
        Me.pnlDoorMaterial.Visible = False

        ' ShowDialog blocks until each dialog closes, which keeps the height, material and
        ' handling steps in order.
        DoorRow1SelectWidth.ShowDialog()

        Me.pnlDoorHeight.Visible = True

        DoorRow1SelectMaterial.ShowDialog()

        Me.pnlDoorMaterial.Visible = True

        DoorRow1SelectHandling.ShowDialog()

        Me.pnlDoorHandling.Visible = True

        ' A frame label of "N/R" skips every door label dialog and shows the pressure panel
        ' directly.
        If (Me.frmLabel.Text.Equals("N/R")) Then

            Me.pnlDoorPressure.Visible = True

        Else

            DoorRow2SelectLabel.ShowDialog()

            Me.pnlDoorLabelCondition.Visible = False
            Me.pnlDoorPressure.Visible = False

            If (Me.drLabel.Text.Equals("N/R")) Then

                ' With a door label of "N/R", the undercut is set to the third entry in the list
                ' and the condition and pressure dialogs are skipped.
                Me.drUndercut.SelectedIndex = 2

            Else

                ' The undercut is cleared before the label condition dialog, so the previous
                ' door's choice does not carry over.
                Me.drUndercut.SelectedIndex = -1
                DoorRow2SelectLabelCondition.ShowDialog()

                Me.pnlDoorLabelCondition.Visible = True

                DoorRow2SelectPressureLabel.ShowDialog()

                Me.pnlDoorPressure.Visible = True

            End If


        End If

        Me.pnlDoorMaterialLaborLabel.Visible = True

        Me.pnlDoorRow4GAP.Visible = False
        Me.pnlDoorRow4Description.Visible = False
        Me.pnlDoorRow4Cost.Visible = False

        If (Me.frmLabel.Text.Equals("N/R")) Then

        Else

            ' The excessive margin dialog runs only when the frame label is not "N/R". The
            ' selection is cleared first.
            Me.drExcessive.SelectedIndex = -1

            DoorRow4SelectExcessiveMargin.ShowDialog()

        End If


        ' The excessive undercut dialog needs both labels to be something other than "N/R".
        If (Me.frmLabel.Text.Equals("N/R") Or Me.drLabel.Text.Equals("N/R")) Then

        Else

            DoorRow5SelectExcessiveUnderCut.ShowDialog()

        End If



        ' The signage selection and its panels are reset before the dialog, so each run starts
        ' empty.
        Me.cmbSignage.SelectedIndex = -1

        Me.pnlSignageComp.Visible = False
        Me.pnlSignageDescription.Visible = False
        Me.pnlSignageCost.Visible = False


        DoorRow6SelectSignage.ShowDialog()

        ' The damage selection and its panels are reset the same way before the last dialog.
        Me.drDamage.SelectedIndex = -1

        Me.pnlDoorDamage.Visible = False
        Me.pnlDoorDamageCost.Visible = False

        DoorRow6SelectDoorDamage.ShowDialog()


        Me.drNotes.Focus()

    End Sub

    Private Sub cmbDoorSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorSize.SelectedIndexChanged

        If Not IsNothing(Me.cmbDoorSize.SelectedItem) Then

            ' Stores the width text whenever an item is selected, including while the form loads.
            dalDoorShared.drW = Me.cmbDoorSize.SelectedItem.ToString


            If (Me.formLoaded = True) Then

                If (AppUtility.PopUpFormsEnabled) Then

                    ' The full pop-up chain runs only after load and only with pop-ups enabled.
                    Call DoorSectionFlow()

                End If

                ' These panels are shown after load even when pop-ups are off, so the user can
                ' still fill them in by hand.
                Me.pnlDoorHeight.Visible = True
                Me.pnlDoorHandling.Visible = True
                Me.pnlDoorMaterial.Visible = True

            End If

        End If
    End Sub


    Private Sub cmbHingeAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHingeAdjustment.SelectedIndexChanged

        ' The New instance is replaced by the lookup result. It is used only when SelectedValue is
        ' set.
        Dim dalAdj As New dalAdjustment
        Dim dao As New dalAdjustmentDA
        If Not IsNothing(Me.cmbHingeAdjustment.SelectedValue) Then

            dalHardwareShared.hwHingeAdjustment = Me.cmbHingeAdjustment.SelectedValue.ToString
            ' Looks up the adjustment record by the selected value's string form and stores that
            ' value in the shared hardware holder.
            dalAdj = dao.GetByAssosiacId(Me.cmbHingeAdjustment.SelectedValue.ToString)
            ' When no record is found, the cost boxes are blanked.
            If Not IsNothing(dalAdj) Then
                ' Cost and labor are multiplied by the hinge quantity. Example: Cost 12.5 with
                ' hwHingeQty 3 gives 37.5. A quantity of 0 or less shows the unit values. The
                ' quantity in effect at selection time is used, so a later quantity change does
                ' not update these boxes here.
                If dalHardwareShared.hwHingeQty > 0 Then
                    Me.txtHingeAdjustment.Text = Convert.ToDouble(dalAdj.Cost) * dalHardwareShared.hwHingeQty
                    Me.txtHingeLaborCost.Text = Convert.ToDouble(dalAdj.LaborCost) * dalHardwareShared.hwHingeQty
                Else
                    Me.txtHingeAdjustment.Text = dalAdj.Cost
                    Me.txtHingeLaborCost.Text = dalAdj.LaborCost
                End If

            Else
                Me.txtHingeAdjustment.Text = String.Empty
                Me.txtHingeLaborCost.Text = String.Empty
            End If
        Else
            Me.txtHingeAdjustment.Text = String.Empty
            Me.txtHingeLaborCost.Text = String.Empty
        End If
    End Sub

    Private Sub cmbCloserAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCloserAdjustment.SelectedIndexChanged
        Dim dalAdj As New dalAdjustment
        Dim dao As New dalAdjustmentDA
        ' Same lookup as hinges, scaled by hwCloserQty. Example: LaborCost 20 with quantity 2
        ' gives 40. No record or no selection clears both boxes.
        If Not IsNothing(Me.cmbCloserAdjustment.SelectedValue) Then
            dalHardwareShared.hwCloserAdjustment = Me.cmbCloserAdjustment.SelectedValue.ToString
            dalAdj = dao.GetByAssosiacId(Me.cmbCloserAdjustment.SelectedValue.ToString)
            If Not IsNothing(dalAdj) Then
                If (dalHardwareShared.hwCloserQty > 0) Then
                    Me.txtCloserAdjustment.Text = dalAdj.Cost * dalHardwareShared.hwCloserQty
                    Me.txtCloserLaborCost.Text = dalAdj.LaborCost * dalHardwareShared.hwCloserQty
                Else
                    Me.txtCloserAdjustment.Text = dalAdj.Cost
                    Me.txtCloserLaborCost.Text = dalAdj.LaborCost
                End If

            Else
                Me.txtCloserLaborCost.Text = String.Empty
                Me.txtCloserAdjustment.Text = String.Empty
            End If
        Else
            Me.txtCloserLaborCost.Text = String.Empty
            Me.txtCloserAdjustment.Text = String.Empty
        End If
    End Sub

    Private Sub cmbLockAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLockAdjustment.SelectedIndexChanged
        Dim dalAdj As New dalAdjustment
        Dim dao As New dalAdjustmentDA
        ' Same lookup, scaled by hwLockQty when it is above zero. Otherwise the unit cost and
        ' labor are shown.
        If Not IsNothing(Me.cmbLockAdjustment.SelectedValue) Then

            dalHardwareShared.hwLocksAdjustment = Me.cmbLockAdjustment.SelectedValue.ToString
            dalAdj = dao.GetByAssosiacId(Me.cmbLockAdjustment.SelectedValue.ToString)
            If Not IsNothing(dalAdj) Then
                If (dalHardwareShared.hwLockQty > 0) Then
                    Me.txtLockAdjustment.Text = dalAdj.Cost * dalHardwareShared.hwLockQty
                    Me.txtLockLaborCost.Text = dalAdj.LaborCost * dalHardwareShared.hwLockQty
                Else
                    Me.txtLockAdjustment.Text = dalAdj.Cost
                    Me.txtLockLaborCost.Text = dalAdj.LaborCost
                End If

            Else
                Me.txtLockAdjustment.Text = String.Empty
                Me.txtLockLaborCost.Text = String.Empty
            End If
        Else
            Me.txtLockAdjustment.Text = String.Empty
            Me.txtLockLaborCost.Text = String.Empty
        End If

    End Sub

    Private Sub cmbProtectionAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProtectionAdjustment.SelectedIndexChanged

        Dim dalAdj As New dalAdjustment
        Dim dao As New dalAdjustmentDA
        If Not IsNothing(Me.cmbProtectionAdjustment.SelectedValue) Then
            ' Scaled by Protection_label_qty rather than a field named after the protection
            ' adjustment itself.
            dalHardwareShared.hwProtectionAdjustment = Me.cmbProtectionAdjustment.SelectedValue.ToString
            dalAdj = dao.GetByAssosiacId(Me.cmbProtectionAdjustment.SelectedValue.ToString)
            If Not IsNothing(dalAdj) Then
                ' A quantity of 0 or less falls back to the unit cost.
                If dalHardwareShared.Protection_label_qty > 0 Then
                    Me.txtProtectionAdjustment.Text = dalAdj.Cost * dalHardwareShared.Protection_label_qty
                    Me.txtProtectionLaborCost.Text = dalAdj.LaborCost * dalHardwareShared.Protection_label_qty
                Else
                    Me.txtProtectionAdjustment.Text = dalAdj.Cost
                    Me.txtProtectionLaborCost.Text = dalAdj.LaborCost
                End If

            Else
                Me.txtProtectionAdjustment.Text = String.Empty
                Me.txtProtectionLaborCost.Text = String.Empty
            End If
        Else
            Me.txtProtectionAdjustment.Text = String.Empty
            Me.txtProtectionLaborCost.Text = String.Empty
        End If

    End Sub
    Private Sub cmbStopAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStopAdjustment.SelectedIndexChanged
        Dim dalAdj As New dalAdjustment
        Dim dao As New dalAdjustmentDA
        ' Stop adjustments use hwStopQty. Example: Cost 4 with quantity 5 shows 20, and quantity 0
        ' shows 4.
        If Not IsNothing(Me.cmbStopAdjustment.SelectedValue) Then

            dalHardwareShared.hwStopsAdjustment = Me.cmbStopAdjustment.SelectedValue.ToString
            dalAdj = dao.GetByAssosiacId(Me.cmbStopAdjustment.SelectedValue.ToString)
            If Not IsNothing(dalAdj) Then
                If dalHardwareShared.hwStopQty > 0 Then
                    Me.txtStopAdjustment.Text = dalAdj.Cost * dalHardwareShared.hwStopQty
                    Me.txtStopLaborCost.Text = dalAdj.LaborCost * dalHardwareShared.hwStopQty
                Else
                    Me.txtStopAdjustment.Text = dalAdj.Cost
                    Me.txtStopLaborCost.Text = dalAdj.LaborCost
                End If

            Else
                Me.txtStopAdjustment.Text = String.Empty
                Me.txtStopLaborCost.Text = String.Empty
            End If
        Else
            Me.txtStopAdjustment.Text = String.Empty
            Me.txtStopLaborCost.Text = String.Empty

        End If

    End Sub

    Private Sub cmbDoorBottomAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorBottomAdjustment.SelectedIndexChanged
        Dim dalAdj As New dalAdjustment
        Dim dao As New dalAdjustmentDA
        ' Door bottom adjustments use hwDoorBottomQty. Labor goes to txtDBLaborCost.
        If Not IsNothing(Me.cmbDoorBottomAdjustment.SelectedValue) Then

            dalHardwareShared.hwDoorBottomAdjustment = Me.cmbDoorBottomAdjustment.SelectedValue.ToString
            dalAdj = dao.GetByAssosiacId(Me.cmbDoorBottomAdjustment.SelectedValue.ToString)
            If Not IsNothing(dalAdj) Then
                If (dalHardwareShared.hwDoorBottomQty > 0) Then
                    Me.txtDoorBottomAdjustment.Text = dalAdj.Cost * dalHardwareShared.hwDoorBottomQty
                    Me.txtDBLaborCost.Text = dalAdj.LaborCost * dalHardwareShared.hwDoorBottomQty
                Else
                    Me.txtDoorBottomAdjustment.Text = dalAdj.Cost
                    Me.txtDBLaborCost.Text = dalAdj.LaborCost
                End If

            Else
                Me.txtDoorBottomAdjustment.Text = String.Empty
                Me.txtDBLaborCost.Text = String.Empty
            End If
        Else
            Me.txtDoorBottomAdjustment.Text = String.Empty
            Me.txtDBLaborCost.Text = String.Empty
        End If
    End Sub

    Private Sub cmbPairHardwareAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPairHardwareAdjustment.SelectedIndexChanged
        Dim dalAdj As New dalAdjustment
        Dim dao As New dalAdjustmentDA
        ' Pair hardware costs are never multiplied by a quantity; the record's Cost and LaborCost
        ' are shown as they are.
        If Not IsNothing(Me.cmbPairHardwareAdjustment.SelectedValue) Then

            dalHardwareShared.hwPairHardwareAdjustment = Me.cmbPairHardwareAdjustment.SelectedValue.ToString
            dalAdj = dao.GetByAssosiacId(Me.cmbPairHardwareAdjustment.SelectedValue.ToString)
            If Not IsNothing(dalAdj) Then
                Me.txtPairHardwareAdjustment.Text = dalAdj.Cost
                Me.txtPairLaborCost.Text = dalAdj.LaborCost

            Else
                Me.txtPairHardwareAdjustment.Text = String.Empty
                Me.txtPairLaborCost.Text = String.Empty
            End If
        Else
            Me.txtPairHardwareAdjustment.Text = String.Empty
            Me.txtPairLaborCost.Text = String.Empty
        End If

    End Sub

End Class
