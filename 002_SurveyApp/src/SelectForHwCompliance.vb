' These handlers record whether one hardware row needs adjustment or replacement, based on the
' shared ItemType value that the caller sets before showing the form. Both buttons map ItemType 1
' to 8 to one compliance combo on Survey_Detail_Form. They set index 0 with "Adj" or index 1 with
' "Replace" in the matching hw...Compl variable, then close and dispose the dialog. Load uses the
' same ItemType to title the window. Integer.Parse throws if ItemType is not numeric.
Imports System.Windows.Forms.Form

Public Class SelectForHwCompliance

    Private Sub btnAdjustment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustment.Click
        ' Case order does not matter because each value matches only one branch, so 7 listed
        ' before 5 is harmless.
        Select Case Integer.Parse(ItemType)
            Case 1
                Survey_Detail_Form.hingeCompl.SelectedIndex = 0
                hwHingeCompl = "Adj"
            Case 2
                Survey_Detail_Form.closerCompl.SelectedIndex = 0
                hwCloserCompl = "Adj"
            Case 3
                Survey_Detail_Form.lockCompl.SelectedIndex = 0
                hwLocksCompl = "Adj"
            Case 4
                Survey_Detail_Form.protectionCompl.SelectedIndex = 0
                hwProtectionCompl = "Adj"
            Case 7
                Survey_Detail_Form.pairCompl.SelectedIndex = 0
                hwPairHWCompl = "Adj"
            Case 5
                Survey_Detail_Form.stopCompl.SelectedIndex = 0
                hwStopsCompl = "Adj"
            Case 6
                Survey_Detail_Form.drbtmCompl.SelectedIndex = 0
                hwDrBottomCompl = "Adj"
            Case 8
                Survey_Detail_Form.exitCompl.SelectedIndex = 0
                hwExitDeviceCompl = "Adj"
            ' Case 9, or any value outside 1 to 8, changes nothing and only closes the form.
            Case 9
        End Select

        ' The dialog is disposed after closing, so each use needs a new instance.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click
        ' This uses the same ItemType-to-combo mapping as the adjustment handler, with index 1 and
        ' "Replace" in place of index 0 and "Adj".
        Select Case Integer.Parse(ItemType)
            Case 1
                Survey_Detail_Form.hingeCompl.SelectedIndex = 1
                hwHingeCompl = "Replace"
            Case 2
                Survey_Detail_Form.closerCompl.SelectedIndex = 1
                hwCloserCompl = "Replace"
            Case 3
                Survey_Detail_Form.lockCompl.SelectedIndex = 1
                hwLocksCompl = "Replace"
            Case 4
                Survey_Detail_Form.protectionCompl.SelectedIndex = 1
                hwProtectionCompl = "Replace"
            Case 7
                Survey_Detail_Form.pairCompl.SelectedIndex = 1
                hwPairHWCompl = "Replace"
            Case 5
                Survey_Detail_Form.stopCompl.SelectedIndex = 1
                hwStopsCompl = "Replace"
            Case 6
                Survey_Detail_Form.drbtmCompl.SelectedIndex = 1
                hwDrBottomCompl = "Replace"
            Case 8
                Survey_Detail_Form.exitCompl.SelectedIndex = 1
                hwExitDeviceCompl = "Replace"
            Case 9

        End Select

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub SelectForHwCompliance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The row number in the caption does not always equal ItemType: 4 shows "Row#8" and 8
        ' shows "Row#4". Unlisted values keep the default caption.
        Select Case Integer.Parse(ItemType)
            Case 1
                Me.Text = "Row#1 - Adjustment Or Replace"
            Case 2
                Me.Text = "Row#2 - Adjustment Or Replace"
            Case 3
                Me.Text = "Row#3 - Adjustment Or Replace"
            Case 4
                Me.Text = "Row#8 - Adjustment Or Replace"
            Case 7
                Me.Text = "Row#7 - Adjustment Or Replace"
            Case 5
                Me.Text = "Row#5 - Adjustment Or Replace"
            Case 6
                Me.Text = "Row#6 - Adjustment Or Replace"
            Case 8
                Me.Text = "Row#4 - Adjustment Or Replace"
        End Select

    End Sub
End Class
