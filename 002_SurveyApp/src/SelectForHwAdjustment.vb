''' <summary>
''' Shows a button for each adjustment of the hardware row that ItemType names and writes the choice
''' back to Survey_Detail_Form. Load parses ItemType as an integer and passes it to dalAdjustmentDA.
''' AppUtility.AddChoiceButtons then builds the buttons from the Description column and wires them
''' to btnChoice_Click. The clicked button's Tag becomes the SelectedValue of one adjustment combo
''' and the matching hw shared value: 1 hinge, 2 closer, 3 lock, 4 protection, 5 stop, 6 door
''' bottom, 7 pair hardware, 8 exit device. Any other number changes nothing, and both a choice and
''' Cancel close and dispose the form.
''' </summary>
Public Class SelectForHwAdjustment

    ''' <summary>
    ''' One button per adjustment of the row named by ItemType (tblAdjustment.Type); the choice goes
    ''' to that row's adjustment combo and its dalHardwareShared value.
    ''' </summary>
    Private Sub SelectForHwAdjustment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = New dalAdjustmentDA().GetAllByType(Integer.Parse(ItemType))
        AppUtility.AddChoiceButtons(flpChoices, dt, "Description", AddressOf btnChoice_Click)
    End Sub

    Private Sub btnChoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim id As String = CType(sender, Button).Tag
        Select Case Integer.Parse(ItemType)
            Case 1
                Survey_Detail_Form.cmbHingeAdjustment.SelectedValue = id : hwHingeAdjustment = id
            Case 2
                Survey_Detail_Form.cmbCloserAdjustment.SelectedValue = id : hwCloserAdjustment = id
            Case 3
                Survey_Detail_Form.cmbLockAdjustment.SelectedValue = id : hwLocksAdjustment = id
            Case 4
                Survey_Detail_Form.cmbProtectionAdjustment.SelectedValue = id : hwProtectionAdjustment = id
            Case 5
                Survey_Detail_Form.cmbStopAdjustment.SelectedValue = id : hwStopsAdjustment = id
            Case 6
                Survey_Detail_Form.cmbDoorBottomAdjustment.SelectedValue = id : hwDoorBottomAdjustment = id
            Case 7
                Survey_Detail_Form.cmbPairHardwareAdjustment.SelectedValue = id : hwPairHardwareAdjustment = id
            Case 8
                Survey_Detail_Form.cmbExitDeviceAdjustment.SelectedValue = id : hwExitDeviceAdjustment = id
        End Select
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
