''' <summary>
''' Puts a "Comp" or "Non Comp" answer into one of eight compliance combos on Survey_Detail_Form.
''' Each button passes its fixed text to SelectCompliance. SelectCompliance parses ItemType as an
''' integer to pick the combo: 1 hinge, 2 closer, 3 lock, 4 protection, 5 stop, 6 door bottom, 7
''' pair hardware, 8 exit device. The text is matched against that combo's items. A number outside 1
''' to 8 changes nothing, but the dialog still closes and is disposed.
''' </summary>
Public Class SelectForHwCompNonComp

    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        SelectCompliance("Comp")
    End Sub

    Private Sub btnNonComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonComp.Click
        SelectCompliance("Non Comp")
    End Sub

    ''' <summary>
    ''' Selects the answer in the compliance combo of the row named by ItemType; the combo's own
    ''' handler stores it in dalHardwareShared.
    ''' </summary>
    Private Sub SelectCompliance(ByVal pValue As String)
        Select Case Integer.Parse(ItemType)
            Case 1
                Survey_Detail_Form.cmbHingeCompliance.SelectedItem = pValue
            Case 2
                Survey_Detail_Form.cmbCloserCompliance.SelectedItem = pValue
            Case 3
                Survey_Detail_Form.cmbLockCompliance.SelectedItem = pValue
            Case 4
                Survey_Detail_Form.cmbProtectionCompliance.SelectedItem = pValue
            Case 5
                Survey_Detail_Form.cmbStopCompliance.SelectedItem = pValue
            Case 6
                Survey_Detail_Form.cmbDBCompliance.SelectedItem = pValue
            Case 7
                Survey_Detail_Form.cmbPairHWCompliance.SelectedItem = pValue
            Case 8
                Survey_Detail_Form.cmbExitDeviceCompliance.SelectedItem = pValue
        End Select

        Me.Close()
        Me.Dispose()
    End Sub
End Class
