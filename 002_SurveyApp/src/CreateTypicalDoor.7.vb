Option Strict Off
Option Explicit On


Imports SurveyApp.dalFrameShared
Imports SurveyApp.dalDoorShared
Imports SurveyApp.dalFacilityShared
Imports SurveyApp.dalHardwareShared
Imports SurveyApp.LookupTypeDA
Partial Public Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

#Region "Procedures"
    ''' <summary>
    ''' Asks whether to save before opening the find dialog. Only an explicit No skips the save; any
    ''' other answer saves.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Try



            Dim response As Integer
            response = MsgBox("Would you like to save your data?", MsgBoxStyle.YesNo, "Confirmation")
            If response = vbNo Then
            Else
                SaveData()

            End If

        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try

        ' This sits outside the Try, so the find dialog opens even when SaveData has thrown and
        ' its error has been shown.
        frmFindDoor.ShowDialog(Me)
    End Sub

    Private Sub btnFrameMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrameMaterial.Click
        Try

            ' Only admins may add frame materials. Other users get a message and the list is left
            ' unchanged.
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


    Public Sub SelectFrameMaterial(ByVal pGuid As String)
        'set the value for frame material selected in search dropdown


        Me.frmMater.SelectedValue = pGuid


    End Sub
    ''' <summary>
    ''' Saves first. If SaveData throws, the Catch shows the error and the report form is never
    ''' opened.
    ''' </summary>
    Private Sub btnFacilityReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            SaveData()
            Facility_Report.Show()
            ' The facility is filled in after Show, so the report form's Load handler runs before
            ' this value arrives.
            Facility_Report.txtFacility.Text = txtFacility.Text
            Facility_Report.txtFloor.Focus()
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub btnBudgetSummaryReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            SaveData()
            Facility_Cost_Report.Show()
            Facility_Cost_Report.txtFacility.Text = Me.txtFacility.Text
            Facility_Cost_Report.txtBldg.Focus()
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the report buttons, this opens the preview without saving the current entries first.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            PreviewForm.Show()
            PreviewForm.txtFacility.Text = txtFacility.Text
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try

    End Sub

    Private Sub btnDoorMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoorMaterial.Click
        Try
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
    Public Sub SelectDoorMaterial(ByVal pGuid As String)
        'ser the value for door material in search dropdown
        Me.drMater.SelectedValue = pGuid

    End Sub
    ''' <summary>
    ''' Saves, hides this form and opens the preview with its list already run. Hide keeps this
    ''' instance alive, so its field values remain for when it is shown again.
    ''' </summary>
    Private Sub btnReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReports.Click
        Try
            btnReports.Cursor = Cursors.WaitCursor
            ' Set before SaveData and before the preview opens, so the flag is already 1 while
            ' both of them run.
            redirectfromwizardform = 1
            SaveData()

            lblStatus.Text = String.Empty

            Me.Hide()
            PreviewForm.Show()

            PreviewForm.txtFacility.Text = txtFacility.Text

            PreviewForm.btnList.Focus()
            ' The list handler is called directly with Nothing for sender and e, so it must not
            ' depend on either argument.
            PreviewForm.btnList_Click(Nothing, Nothing)

            ' This is skipped when anything above throws. In that case the button keeps the wait
            ' cursor.
            btnReports.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)

        End Try

    End Sub

    Private Sub StartStep1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartStep1.Click

    End Sub

    Private Sub btnChooseDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChooseDoor.Click
        ChooseDoor.Show()
    End Sub

    ''' <summary>
    ''' Moves to the next facility in the order returned by GetForTypicalNavigation. The current
    ''' entries are saved before the move.
    ''' </summary>
    Private Sub btnNextOpening_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextOpening.Click

        Try
            btnNextOpening.Cursor = Cursors.WaitCursor
            Me.lblStatus.Visible = False

            Dim dt As DataTable = New DataTable

            Dim nextid As Integer
            Dim da As dalFacilityDA = New dalFacilityDA
            Dim currentid As Integer = 0

            nextid = 0

            'save current data
            SaveData()

            ' The list is fetched after the save, so the current record's saved state is what the
            ' list is built from.
            dt = da.GetForTypicalNavigation(AppUtility.Facility)




            'traverse through the datatable and get the id of the record that is next
            For Each row As DataRow In dt.Rows

                ' currentid counts rows, so it is the index of the matching row. Example: ids 5,
                ' 9, 12 with current 9 give index 1, and the next id is 12.
                If CInt(row("FacilityId")) = AppUtility.FacilityId Then

                    'if same, make sure that the next record does exist
                    If currentid < (dt.Rows.Count - 1) Then
                        nextid = dt.Rows(currentid + 1).Item("FacilityId")
                        Exit For
                    Else
                        ' When the current record is the last row, the message is shown but the
                        ' loop does not exit. nextid stays 0, so nothing moves.
                        MessageBox.Show("You have reached the last record!")
                    End If

                End If

                currentid = currentid + 1

            Next

            'there is next record
            If nextid > 0 Then


                ' The wizard is sent back to the first step before the new record loads.
                Me.WizardControl1.CurrentStepIndex = 0

                ' The form's id and AppUtility.FacilityId are both set so that they name the same
                ' record.
                id = nextid

                AppUtility.FacilityId = nextid

                ' Both the shared values and the form controls are cleared before loading. Any
                ' field the new record lacks therefore stays blank and does not keep the previous
                ' facility's value.
                SearchLoad.ClearAll()

                ClearFormValues()

                SearchLoad.LoadData(nextid)


                ' Binding comes last so the controls show the values LoadData has just set.
                Bind_Data()

            End If

            btnNextOpening.Cursor = Cursors.Default
            Me.frmType.Focus()

        Catch ex As Exception
            ' Restores the cursor here, because the reset in the Try is skipped when an exception
            ' is thrown.
            btnNextOpening.Cursor = Cursors.Default
            MsgBox(Err.Number & " " & Err.Description & " btnNextOpening")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors btnNextOpening_Click but steps back one row. The first row shows a message and stays
    ''' put.
    ''' </summary>
    Private Sub btnPrevOpening_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevOpening.Click
        Try
            btnPrevOpening.Cursor = Cursors.WaitCursor
            Me.lblStatus.Visible = False
            Dim dt As DataTable = New DataTable

            Dim prevId As Integer
            Dim da As dalFacilityDA = New dalFacilityDA
            Dim currentid As Integer = 0

            prevId = 0


            'save current data
            SaveData()

            dt = da.GetForTypicalNavigation(AppUtility.Facility)

            'traverse through the datatable and get the id of the record that is previous
            For Each row As DataRow In dt.Rows

                If CInt(row("FacilityId")) = AppUtility.FacilityId Then

                    'if same, get previous record only if it does exist
                    If currentid > 0 Then
                        ' Example: ids 5, 9, 12 with current 9 give index 1, and the previous id
                        ' is 5.
                        prevId = dt.Rows(currentid - 1).Item("FacilityId")
                        Exit For
                    Else
                        MessageBox.Show("You have reached the first record!")
                    End If


                End If


                currentid = currentid + 1

            Next

            If prevId > 0 Then

                id = prevId

                AppUtility.FacilityId = prevId

                SearchLoad.ClearAll()

                ClearFormValues()

                SearchLoad.LoadData(prevId)

                ' Here the step is reset after LoadData, where the next-record handler resets it
                ' before.
                Me.WizardControl1.CurrentStepIndex = 0

                Bind_Data()

            End If

            btnPrevOpening.Cursor = Cursors.Default
            Me.frmType.Focus()

        Catch ex As Exception
            btnPrevOpening.Cursor = Cursors.Default
            MsgBox(Err.Number & " " & Err.Description & " btnPrevOpening")
        Finally

        End Try


    End Sub
    '******************************************
    'Purpose: Protections data entry
    '******************************************
    Private Sub btnMultipleProtections_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The edit form is used only for searched records that are not new doors. Every other case
        ' opens the entry form.
        If Search_Records.flag = 1 And newdoorflag = 0 Then
            Protection_Edit.ShowDialog(Me)
        Else
            Protection.ShowDialog(Me)
        End If
    End Sub
    '******************************************
    'Purpose: Pair hardware data entry
    '******************************************
    Private Sub btnMultiplePairHardware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Pair hardware chooses the edit form on Search_Records.flag alone; newdoorflag is not
        ' checked.
        If Search_Records.flag = 1 Then
            PairHardware_Edit.ShowDialog(Me)
        Else
            PairHardware.ShowDialog(Me)
        End If
    End Sub
    '******************************************
    'Purpose: Facility Name Defaulting
    'This textchanged event makes sure everytime a new facility name is entered
    'into the factilitytext field, it is reflected automatically in all other forms
    'with same facility name everytime you enter a new transaction with same facility tag
    '******************************************
    Private Sub txtFacility_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFacility.TextChanged
        'validate and check if value is numeric.
        If IsNumeric(txtFacility.Text) = False Then
            ' This fires on every keystroke. An empty box shows no message. A rejected value leaves
            ' dalFacilityShared.Facility at its previous value.
            If txtFacility.Text.Trim() <> String.Empty Then
                MsgBox("Please enter numeric data.")
            End If
            Exit Sub
        End If

        dalFacilityShared.Facility = txtFacility.Text.Trim()
    End Sub

    Private Sub frmNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmNotes.TextChanged
        ' Copied untrimmed on every change. Hardware notes, by contrast, are trimmed.
        dalFrameShared.frmNotes = frmNotes.Text
    End Sub

    Private Sub drSizeW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub drNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drNotes.TextChanged
        dalDoorShared.drNotes = drNotes.Text
    End Sub

    Private Sub HrdNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrdNotes.TextChanged
        dalHardwareShared.hwNotes = HrdNotes.Text.Trim()
    End Sub

    Private Sub btnMultiplePairHardware_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiplePairHardware.Click
        ' A new instance each time, so nothing typed in an earlier opening carries over. The other
        ' pair hardware handler uses the default instance.
        Dim PairHardware_Edit As New PairHardware_Edit
        PairHardware_Edit.ShowDialog(Me)
    End Sub

    Private Sub btnMultipleProtection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultipleProtection.Click
        Dim Protection_Edit As New Protection_Edit
        Protection_Edit.ShowDialog(Me)
    End Sub
    '******************************************
    'Purpose: Height dropdown variable select
    'Since the height field has selected value assigned to it, the code will just
    'go and assign the door height drop down selected value to the drH variable
    '******************************************
    Private Sub cmbDoorHeight_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorHeight.SelectedIndexChanged
        ' SelectedValue can be Nothing while the list is rebound or cleared. In that case drH
        ' keeps its last value.
        If Not IsNothing(cmbDoorHeight.SelectedValue) Then
            dalDoorShared.drH = cmbDoorHeight.SelectedValue
        End If

    End Sub
    '******************************************
    'Purpose: Label condition dropdown variable select
    'Since the field has selected value assigned to it, the code will just
    'go and assign the field drop down selected value to variable which will be stored in db
    '******************************************
    Private Sub cmbExMarginSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExMarginSize.SelectedIndexChanged
        If Not IsNothing(cmbExMarginSize.SelectedItem) Then
            ' Stores the item's text, not a bound value. Nothing selected leaves the shared field
            ' unchanged.
            dalDoorShared.drExMarginSize = cmbExMarginSize.SelectedItem.ToString()
        End If
    End Sub

    Private Sub cmbExUnderCutSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExUnderCutSize.SelectedIndexChanged
        If Not IsNothing(cmbExUnderCutSize.SelectedItem) Then
            dalDoorShared.drExUnderCutSizeUnder = cmbExUnderCutSize.SelectedItem.ToString()
        End If
    End Sub


    '******************************************
    'Purpose: Displays the door section forms one at a time
    '******************************************
    Private Sub DoorSectionFlow()
        'seelct width field
        DoorRow1SelectWidth.ShowDialog()
        pnlDoorHeight.Visible = True

        'select material field
        DoorRow1SelectMaterial.ShowDialog()
        pnlDoorMaterial.Visible = True

        'select handling field
        DoorRow1SelectHandling.ShowDialog()
        pnlDoorHandling.Visible = True

        'select label field
        DoorRow2SelectLabel.ShowDialog()  'This line open the form and allows to select 
        ' Hidden after the label choice and shown again one by one as their own dialogs close.
        pnlDoorLabelCondition.Visible = False
        pnlDoorPressure.Visible = False

        'select labelcondition field
        DoorRow2SelectLabelCondition.ShowDialog()
        pnlDoorLabelCondition.Visible = True

        'select pressurelabel
        DoorRow2SelectPressureLabel.ShowDialog()
        pnlDoorPressure.Visible = True


        drVision.Focus()


    End Sub
    '******************************************
    'Purpose: Height dropdown variable select
    'Since the height field has selected value assigned to it, the code will just
    'go and assign the door height drop down selected value to the drW variable
    '******************************************
    Private Sub cmbDoorSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorSize.SelectedIndexChanged
        If Not IsNothing(cmbDoorSize.SelectedItem) Then
            ' Stores the selected item's text as drW.
            dalDoorShared.drW = cmbDoorSize.SelectedItem.ToString()
        End If
    End Sub
    '******************************************
    'Purpose: HingeAdjustment dropdown variable select
    'Since the HingeAdjustment field has selected value assigned to it, the code will just
    'go and assign the field drop down selected value to variable which will be stored in db
    '******************************************
    Private Sub cmbHingeAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHingeAdjustment.SelectedIndexChanged
        Dim g As New dalAdjustment
        Dim gDA As New dalAdjustmentDA

        ' With a value, it is stored and its costs are looked up. If no adjustment record is
        ' found, or nothing is selected, the cost boxes are blanked. The shared field is not
        ' cleared when nothing is selected.
        If Not IsNothing(cmbHingeAdjustment.SelectedValue) Then


            dalHardwareShared.hwHingeAdjustment = cmbHingeAdjustment.SelectedValue.ToString()
            'find whether the adjustment record exists in lookup with the corresponding type
            g = gDA.GetByAssosiacId(cmbHingeAdjustment.SelectedValue.ToString())

            'if exists, load it values to costs, else blank
            If Not IsNothing(g) Then
                ' Option Strict is Off, so Cost and LaborCost are converted to text implicitly.
                txtHingeAdjustment.Text = g.Cost
                txtHingeLaborCost.Text = g.LaborCost

            Else
                txtHingeAdjustment.Text = String.Empty
                txtHingeLaborCost.Text = String.Empty
            End If
        Else
            txtHingeAdjustment.Text = String.Empty
            txtHingeLaborCost.Text = String.Empty

        End If

    End Sub
    '******************************************
    'Purpose: CloserAdjustment dropdown variable select
    'Since the CloserAdjustment field has selected value assigned to it, the code will just
    'go and assign the field drop down selected value to variable which will be stored in db
    '******************************************
    Private Sub cmbCloserAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCloserAdjustment.SelectedIndexChanged
        ' Same rule as the hinge adjustment: costs are looked up for a selected value, and both
        ' boxes are blanked when no record is found or nothing is selected.
        Dim g As New dalAdjustment
        Dim gDA As New dalAdjustmentDA

        If Not IsNothing(cmbCloserAdjustment.SelectedValue) Then

            dalHardwareShared.hwCloserAdjustment = cmbCloserAdjustment.SelectedValue.ToString()

            'find whether the adjustment record exists in lookup with the corresponding type
            g = gDA.GetByAssosiacId(cmbCloserAdjustment.SelectedValue.ToString())

            'if exists, load it values to costs, else blank
            If Not IsNothing(g) Then
                txtCloserAdjustment.Text = g.Cost
                txtCloserLaborCost.Text = g.LaborCost

            Else
                txtCloserAdjustment.Text = String.Empty
                txtCloserLaborCost.Text = String.Empty
            End If

        Else
            txtCloserLaborCost.Text = String.Empty
            txtCloserAdjustment.Text = String.Empty

        End If
    End Sub
    '******************************************
    'Purpose: LockAdjustment dropdown variable select
    'Since the LockAdjustment field has selected value assigned to it, the code will just
    'go and assign the field drop down selected value to variable which will be stored in db
    '******************************************
    Private Sub cmbLockAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLockAdjustment.SelectedIndexChanged
        ' Same rule as the hinge adjustment.
        Dim g As New dalAdjustment
        Dim gDA As New dalAdjustmentDA

        If Not IsNothing(cmbLockAdjustment.SelectedValue) Then
            dalHardwareShared.hwLocksAdjustment = cmbLockAdjustment.SelectedValue.ToString()
            'find whether the adjustment record exists in lookup with the corresponding type
            g = gDA.GetByAssosiacId(cmbLockAdjustment.SelectedValue.ToString())

            'if exists, load it values to costs, else blank
            If Not IsNothing(g) Then
                txtLockAdjustment.Text = g.Cost
                txtLockLaborCost.Text = g.LaborCost

            Else
                txtLockAdjustment.Text = String.Empty
                txtLockLaborCost.Text = String.Empty
            End If
        Else
            txtLockAdjustment.Text = String.Empty
            txtLockLaborCost.Text = String.Empty


        End If
    End Sub
    '******************************************
    'Purpose: ProtectionAdjustment dropdown variable select
    'Since the ProtectionAdjustment field has selected value assigned to it, the code will just
    'go and assign the field drop down selected value to variable which will be stored in db
    '******************************************
    Private Sub cmbProtectionAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProtectionAdjustment.SelectedIndexChanged
        ' Same rule as the hinge adjustment.
        Dim g As New dalAdjustment
        Dim gDA As New dalAdjustmentDA

        If Not IsNothing((cmbProtectionAdjustment.SelectedValue)) Then
            dalHardwareShared.hwProtectionAdjustment = cmbProtectionAdjustment.SelectedValue.ToString()
            'find whether the adjustment record exists in lookup with the corresponding type
            g = gDA.GetByAssosiacId(cmbProtectionAdjustment.SelectedValue.ToString())

            'if exists, load it values to costs, else blank
            If Not IsNothing(g) Then
                txtProtectionAdjustment.Text = g.Cost
                txtProtectionLaborCost.Text = g.LaborCost

            Else
                txtProtectionAdjustment.Text = String.Empty
                txtProtectionLaborCost.Text = String.Empty
            End If
        Else
            txtProtectionAdjustment.Text = String.Empty
            txtProtectionLaborCost.Text = String.Empty

        End If
    End Sub
    '******************************************
    'Purpose: StopAdjustment dropdown variable select
    'Since the StopAdjustment field has selected value assigned to it, the code will just
    'go and assign the field drop down selected value to variable which will be stored in db
    '******************************************
    Private Sub cmbStopAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStopAdjustment.SelectedIndexChanged
        ' Same rule as the hinge adjustment.
        Dim g As New dalAdjustment
        Dim gDA As New dalAdjustmentDA

        If Not IsNothing(cmbStopAdjustment.SelectedValue) Then
            dalHardwareShared.hwStopsAdjustment = cmbStopAdjustment.SelectedValue.ToString()

            'find whether the adjustment record exists in lookup with the corresponding type
            g = gDA.GetByAssosiacId(cmbStopAdjustment.SelectedValue.ToString())

            'if exists, load it values to costs, else blank
            If Not IsNothing(g) Then
                txtStopAdjustment.Text = g.Cost
                txtStopLaborCost.Text = g.LaborCost

            Else
                txtStopAdjustment.Text = String.Empty
                txtStopLaborCost.Text = String.Empty
            End If
        Else
            txtStopAdjustment.Text = String.Empty
            txtStopLaborCost.Text = String.Empty


        End If
    End Sub
    '******************************************
    'Purpose: DoorBottomAdjustment dropdown variable select
    'Since the DoorBottomAdjustment field has selected value assigned to it, the code will just
    'go and assign the field drop down selected value to variable which will be stored in db
    '******************************************
    Private Sub cmbDoorBottomAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoorBottomAdjustment.SelectedIndexChanged
        ' Same rule as the hinge adjustment.
        Dim g As New dalAdjustment
        Dim gDA As New dalAdjustmentDA

        If Not IsNothing((cmbDoorBottomAdjustment.SelectedValue)) Then
            dalHardwareShared.hwDoorBottomAdjustment = cmbDoorBottomAdjustment.SelectedValue.ToString()
            'find whether the adjustment record exists in lookup with the corresponding type
            g = gDA.GetByAssosiacId(cmbDoorBottomAdjustment.SelectedValue.ToString())

            'if exists, load it values to costs, else blank
            If Not IsNothing(g) Then
                txtDoorBottomAdjustment.Text = g.Cost
                txtDBLaborCost.Text = g.LaborCost

            Else
                txtDoorBottomAdjustment.Text = String.Empty
                txtDBLaborCost.Text = String.Empty
            End If
        Else
            txtDoorBottomAdjustment.Text = String.Empty
            txtDBLaborCost.Text = String.Empty
        End If
    End Sub
    '******************************************
    'Purpose: PairHardwareAdjustment dropdown variable select
    'Since the PairHardwareAdjustment field has selected value assigned to it, the code will just
    'go and assign the field drop down selected value to variable which will be stored in db
    '******************************************
    Private Sub cmbPairHardwareAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPairHardwareAdjustment.SelectedIndexChanged
        ' Same rule as the hinge adjustment.
        Dim g As New dalAdjustment
        Dim gDA As New dalAdjustmentDA

        If Not IsNothing(cmbPairHardwareAdjustment.SelectedValue) Then
            dalHardwareShared.hwPairHardwareAdjustment = cmbPairHardwareAdjustment.SelectedValue.ToString()
            'find whether the adjustment record exists in lookup with the corresponding type
            g = gDA.GetByAssosiacId(cmbPairHardwareAdjustment.SelectedValue.ToString())

            'if exists, load it values to costs, else blank
            If Not IsNothing(g) Then
                txtPairHardwareAdjustment.Text = g.Cost
                txtPairLaborCost.Text = g.LaborCost

            Else
                txtPairHardwareAdjustment.Text = String.Empty
                txtPairLaborCost.Text = String.Empty
            End If
        Else
            txtPairHardwareAdjustment.Text = String.Empty
            txtPairLaborCost.Text = String.Empty


        End If
    End Sub
    '******************************************
    'Purpose: ExitDeviceAdjustment dropdown variable select
    'Since the ExitDeviceAdjustment field has selected value assigned to it, the code will just
    'go and assign the field drop down selected value to variable which will be stored in db
    '******************************************
    Private Sub cmbExitDeviceAdjustment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExitDeviceAdjustment.SelectedIndexChanged
        ' Same rule as the hinge adjustment.
        Dim g As New dalAdjustment
        Dim gDA As New dalAdjustmentDA

        If Not IsNothing(cmbExitDeviceAdjustment.SelectedValue) Then
            dalHardwareShared.hwExitDeviceAdjustment = cmbExitDeviceAdjustment.SelectedValue.ToString()
            'find whether the adjustment record exists in lookup with the corresponding type
            g = gDA.GetByAssosiacId(cmbExitDeviceAdjustment.SelectedValue.ToString())

            'if exists, load it values to costs, else blank
            If Not IsNothing(g) Then
                txtExitDeviceAdjustment.Text = g.Cost
                txtExitDeviceLaborCost.Text = g.LaborCost

            Else
                txtExitDeviceAdjustment.Text = String.Empty
                txtExitDeviceLaborCost.Text = String.Empty
            End If
        Else
            txtExitDeviceAdjustment.Text = String.Empty
            txtExitDeviceLaborCost.Text = String.Empty


        End If
    End Sub
    '******************************************
    'Purpose: Saving data during exit of the app when x clicked next to form name
    '******************************************
    Private Sub Survey_Detail_Form_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Saves on every close. A failure is shown, but the close is not cancelled, so unsaved
            ' changes are lost.
            SaveData()
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub
    '******************************************
    'Purpose: Facility Name Defaulting
    'This textchanged event makes sure everytime a new facility name is entered
    'into the factilitytext field, it is reflected automatically in all other forms
    'with same facility name everytime you enter a new transaction with same facility tag
    '******************************************
    Private Sub txtFacilityName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFacilityName.TextChanged
        dalFacilityShared.FacilityName = txtFacilityName.Text
    End Sub
    '******************************************
    'Purpose: Company Name Defaulting
    'This textchanged event makes sure everytime a new company name is entered
    'into the companytag field, it is reflected automatically in all other forms
    'with same companytag everytime you enter a new transaction with same company tag
    '******************************************
    Private Sub txtCompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyName.TextChanged
        dalFacilityShared.CompanyName = txtCompanyName.Text
    End Sub
    '******************************************
    'Purpose: Integrity Payable dropdown variable select
    'It identifies whether the field value is none or damaged or missing
    'and then based on that it makes visible the cost fields.
    '******************************************
    Private Sub cmbSealIntegrity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSealIntegrity.SelectedIndexChanged
        ' Shows the cost panel only for Damaged or Missing. The test is case-insensitive and uses
        ' the displayed text, not the value.
        Dim fr As dalItem
        Dim frDA As dalItemDA

        If Not IsNothing(cmbSealIntegrity.SelectedValue) Then

            fr = New dalItem
            frDA = New dalItemDA

            'get the selected item with this selected value.
            'we can assign selected value to a variable only because
            'we populated it as the type of string list in Loaddropdown
            fr = frDA.GetByAssosiacId(cmbSealIntegrity.SelectedValue)

            ' Makes sure the label and dropdown are visible whenever a value is selected.
            Me.lblSealIntegrity.Visible = True
            Me.cmbSealIntegrity.Visible = True

            If cmbSealIntegrity.Text.ToUpper().Equals("DAMAGED") Or cmbSealIntegrity.Text.ToUpper().Equals("MISSING") Then
                Me.pnlIntegrityCost.Visible = True
                If Not IsNothing(fr) Then
                    Me.txtIntegrityMaterialCost.Text = fr.itemMaterialCost 'some value
                    Me.txtIntegrityLaborCost.Text = fr.itemLaborCost ' some value
                End If
                ' Copied from the text boxes. If no item record was found, whatever the boxes
                ' already held is stored.
                dalHardwareShared.hwIntegrityMaterialCost = Me.txtIntegrityMaterialCost.Text
                dalHardwareShared.hwIntegrityLaborCost = Me.txtIntegrityLaborCost.Text

            Else
                ' For any other choice the panel is hidden and both shared costs are cleared, so
                ' no cost is stored.
                Me.pnlIntegrityCost.Visible = False
                dalHardwareShared.hwIntegrityMaterialCost = String.Empty
                dalHardwareShared.hwIntegrityLaborCost = String.Empty
            End If

            dalHardwareShared.hwSealIntegrityCompl = cmbSealIntegrity.SelectedValue


        End If


    End Sub
    '******************************************
    'Purpose: HSS2000 dropdown variable select
    'It identifies whether the field value is none or damaged or missing
    'and then based on that it makes visible the cost fields.
    '******************************************
    Private Sub cmbHss2000_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHss2000.SelectedIndexChanged
        Dim fr As dalItem
        Dim frDA As dalItemDA

        If Not IsNothing(cmbHss2000.SelectedValue) Then

            fr = New dalItem
            frDA = New dalItemDA

            'get the selected item with this selected value.
            'we can assign selected value to a variable only because
            'we populated it as the type of string list in Loaddropdown
            fr = frDA.GetByAssosiacId(cmbHss2000.SelectedValue)

            ' Same Damaged or Missing test as the seal integrity dropdown. Here the costs stay in
            ' the text boxes, and only the selected value is copied to a shared field.
            If Me.cmbHss2000.Text.ToUpper().Equals("DAMAGED") Or Me.cmbHss2000.Text.ToUpper().Equals("MISSING") Then
                Me.pnlHwRow10IntegrityCost.Visible = True
                If Not IsNothing(fr) Then
                    Me.txtHss2000MaterialCost.Text = fr.itemMaterialCost 'some value
                    Me.txtHss2000LaborCost.Text = fr.itemLaborCost  ' some value
                End If

            Else
                Me.pnlHwRow10IntegrityCost.Visible = False

            End If

            dalHardwareShared.hwHss2000 = cmbHss2000.SelectedValue

        Else
            ' With nothing selected the panel is hidden, but hwHss2000 keeps its last value.
            Me.pnlHwRow10IntegrityCost.Visible = False

        End If

    End Sub


#End Region
End Class
