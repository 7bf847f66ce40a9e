''' <summary>
''' Lets the user edit eight yes/no flags held in dalHardwareShared, one combo box per flag. On
''' load, SetValues shows each flag by selecting index 0 for True and index 1 for False. The close
''' button reads each combo's item text and writes the result back to the same flag, then closes the
''' form. Only that button writes anything back, so closing the form any other way leaves the shared
''' flags as they were.
''' </summary>
Public Class MissingScrews

    ''' <summary>
    ''' Each of the eight blocks follows the same pattern, so adding a flag means adding a block
    ''' here and a matching one in SetValues.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' With no selection the flag is left unchanged rather than reset, so its earlier value
        ' survives.
        If Not IsNothing(Me.cmbMissingScrewCloser.SelectedItem) Then
            ' The value comes from the item's text, not its index: "Yes", "YES" or "yes" give
            ' True, and any other text gives False. For example, "No" gives False.
            If Me.cmbMissingScrewCloser.SelectedItem.ToString.Equals("Yes", StringComparison.OrdinalIgnoreCase) Then
                dalHardwareShared.hwMissingScrewCloser = True
            Else
                dalHardwareShared.hwMissingScrewCloser = False
            End If
        End If
        If Not IsNothing(Me.cmbMissingScrewDoorBottom.SelectedItem) Then
            If Me.cmbMissingScrewDoorBottom.SelectedItem.ToString.Equals("Yes", StringComparison.OrdinalIgnoreCase) Then
                dalHardwareShared.hwMissingScrewDoorBottom = True
            Else
                dalHardwareShared.hwMissingScrewDoorBottom = False
            End If
        End If
        If Not IsNothing(Me.cmbMissingScrewHinge.SelectedItem) Then
            If Me.cmbMissingScrewHinge.SelectedItem.ToString.Equals("Yes", StringComparison.OrdinalIgnoreCase) Then
                dalHardwareShared.hwMissingScrewHinge = True
            Else
                dalHardwareShared.hwMissingScrewHinge = False
            End If
        End If
        If Not IsNothing(Me.cmbMissingScrewLock.SelectedItem) Then
            If Me.cmbMissingScrewLock.SelectedItem.ToString.Equals("Yes", StringComparison.OrdinalIgnoreCase) Then
                dalHardwareShared.hwMissingScrewLock = True
            Else
                dalHardwareShared.hwMissingScrewLock = False
            End If
        End If
        If Not IsNothing(Me.cmbMissingScrewProtection.SelectedItem) Then
            If Me.cmbMissingScrewProtection.SelectedItem.ToString.Equals("Yes", StringComparison.OrdinalIgnoreCase) Then
                dalHardwareShared.hwMissingScrewProtection = True
            Else
                dalHardwareShared.hwMissingScrewProtection = False
            End If
        End If
        If Not IsNothing(Me.cmbMissingScrewSmokeSeal.SelectedItem) Then
            If Me.cmbMissingScrewSmokeSeal.SelectedItem.ToString.Equals("Yes", StringComparison.OrdinalIgnoreCase) Then
                dalHardwareShared.hwMissingScrewSmokeSeal = True
            Else
                dalHardwareShared.hwMissingScrewSmokeSeal = False
            End If
        End If
        If Not IsNothing(Me.cmbMissingScrewThreshold.SelectedItem) Then
            If Me.cmbMissingScrewThreshold.SelectedItem.ToString.Equals("Yes", StringComparison.OrdinalIgnoreCase) Then
                dalHardwareShared.hwMissingScrewThreshold = True
            Else
                dalHardwareShared.hwMissingScrewThreshold = False
            End If
        End If
        If Not IsNothing(Me.cmbMissingScrewAstragal.SelectedItem) Then
            If Me.cmbMissingScrewAstragal.SelectedItem.ToString.Equals("Yes", StringComparison.OrdinalIgnoreCase) Then
                dalHardwareShared.hwMissingScrewAstragal = True
            Else
                dalHardwareShared.hwMissingScrewAstragal = False
            End If
        End If
        ' Closing happens only after all eight flags are written, so code that reads them once the
        ' form has closed sees the new values.
        Me.Close()
    End Sub

    Private Sub MissingScrews_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filling the combos here, before the form is shown, means the user first sees the current
        ' shared values rather than blank selections.
        SetValues()
    End Sub
    ''' <summary>
    ''' Each combo needs at least two items, because index 1 is selected for False and is out of
    ''' range otherwise. A value survives a load-then-close round trip only if item 0's text is
    ''' "Yes" and item 1's text is not.
    ''' </summary>
    Private Sub SetValues()
        If dalHardwareShared.hwMissingScrewCloser = True Then
            Me.cmbMissingScrewCloser.SelectedIndex = 0
        Else
            Me.cmbMissingScrewCloser.SelectedIndex = 1
        End If
        If dalHardwareShared.hwMissingScrewDoorBottom = True Then
            Me.cmbMissingScrewDoorBottom.SelectedIndex = 0
        Else
            Me.cmbMissingScrewDoorBottom.SelectedIndex = 1
        End If
        If dalHardwareShared.hwMissingScrewHinge = True Then
            Me.cmbMissingScrewHinge.SelectedIndex = 0
        Else
            Me.cmbMissingScrewHinge.SelectedIndex = 1
        End If
        If dalHardwareShared.hwMissingScrewLock = True Then
            Me.cmbMissingScrewLock.SelectedIndex = 0
        Else
            Me.cmbMissingScrewLock.SelectedIndex = 1
        End If
        If dalHardwareShared.hwMissingScrewProtection = True Then
            Me.cmbMissingScrewProtection.SelectedIndex = 0
        Else
            Me.cmbMissingScrewProtection.SelectedIndex = 1
        End If
        If dalHardwareShared.hwMissingScrewSmokeSeal = True Then
            Me.cmbMissingScrewSmokeSeal.SelectedIndex = 0
        Else
            Me.cmbMissingScrewSmokeSeal.SelectedIndex = 1
        End If
        If dalHardwareShared.hwMissingScrewThreshold = True Then
            Me.cmbMissingScrewThreshold.SelectedIndex = 0
        Else
            Me.cmbMissingScrewThreshold.SelectedIndex = 1
        End If
        ' The last flag uses the same index mapping as the others: True selects index 0 and False
        ' selects index 1.
        If dalHardwareShared.hwMissingScrewAstragal = True Then
            Me.cmbMissingScrewAstragal.SelectedIndex = 0
        Else
            Me.cmbMissingScrewAstragal.SelectedIndex = 1
        End If
    End Sub
End Class
