''' <summary>
''' Adds (phaseId 0) or edits a phase of a facility (tblPhase). Returns OK once it is saved.
''' </summary>
Public Class SavePhase
    ''' <summary>
    ''' Holds the stored phase or a new one. btnSave writes the fields into it, so an edit keeps its
    ''' PhaseId and AssosiacId.
    ''' </summary>
    Private phase As dalPhase

    Public Sub New(ByVal phaseId As Integer)
        Dim phaseDA As New dalPhaseDA
        InitializeComponent()
        ' When GetById returns Nothing, the form treats the phase as new.
        phase = phaseDA.GetById(phaseId)
        If IsNothing(phase) Then
            ' A new phase starts with the facility PhaseList is showing.
            phase = New dalPhase
            ' The facility number from PhaseList's search box is copied only when it is numeric.
            If IsNumeric(PhaseList.txtSearch.Text) Then txtFacilityNumber.Text = PhaseList.txtSearch.Text
        Else
            txtFacilityNumber.Text = phase.FacilityNumber
            txtPhaseNumber.Text = phase.PhaseNumber
            txtDescription.Text = phase.Description
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim phaseDA As New dalPhaseDA
        Dim saved As Integer
        ' Both numbers must pass IsNumeric. CInt then rounds half to even, so "2.5" becomes 2.
        If Not IsNumeric(txtFacilityNumber.Text) Or Not IsNumeric(txtPhaseNumber.Text) Then
            MsgBox("Please enter numeric Facility and Phase numbers.")
            Exit Sub
        End If
        phase.FacilityNumber = CInt(txtFacilityNumber.Text)
        phase.PhaseNumber = CInt(txtPhaseNumber.Text)
        phase.Description = txtDescription.Text.Trim
        ' The duplicate check runs before the insert or update branch, for new and edited phases
        ' alike.
        If phaseDA.CheckIfPhaseExistForFacility(phase) Then
            MsgBox("This phase already exists for the facility.")
            Exit Sub
        End If
        If phase.PhaseId > 0 Then
            saved = phaseDA.Update(phase)
        Else
            ' A fresh AssosiacId is made only on insert.
            phase.AssosiacId = Guid.NewGuid.ToString
            saved = phaseDA.Insert(phase)
        End If
        If saved > 0 Then
            ' OK tells the caller the phase was saved. A zero result leaves the form open with no
            ' message.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
