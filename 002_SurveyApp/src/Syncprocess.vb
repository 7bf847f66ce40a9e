''' <summary>
''' Runs the sync in the chosen direction: SyncDesktop copies the handheld's data into this database,
''' SyncHandheld copies this database onto the handheld.
''' </summary>
Public Class Syncprocess

    Private Sub btnSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSync.Click
        ' A facility code is required only when the single-facility option is chosen.
        If rdoFacility.Checked And txtFacility.Text.Trim = "" Then
            MsgBox("Please enter a facility code.")
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            lblStatus.Text = "Synchronizing..."
            ' Refresh repaints the label right away, because the sync then runs on the UI thread
            ' and blocks painting until it ends.
            lblStatus.Refresh()
            ' rdoToDesktop picks SyncDesktop, otherwise SyncHandheld. Within each, the choice is
            ' everything, all facilities, or else the trimmed facility code.
            If rdoToDesktop.Checked Then
                If rdoEverything.Checked Then
                    SyncDesktop.Synchronize()
                ElseIf rdoAllFacilities.Checked Then
                    SyncDesktop.SynchronizeAllFacility()
                Else
                    SyncDesktop.SynchronizeSelectedFacility(txtFacility.Text.Trim)
                End If
            ElseIf rdoEverything.Checked Then
                SyncHandheld.Synchronize()
            ElseIf rdoAllFacilities.Checked Then
                SyncHandheld.SynchronizeAllFacility()
            Else
                SyncHandheld.SynchronizeSelectedFacility(txtFacility.Text.Trim)
            End If
            lblStatus.Text = "Synchronization completed."
        Catch ex As Exception
            lblStatus.Text = "Synchronization failed."
            ' Err holds the caught exception's number and description here.
            MsgBox(Err.Number & " " & Err.Description)
        Finally
            ' The cursor is restored whether the sync succeeded or failed.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
