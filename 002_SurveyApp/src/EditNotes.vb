''' <summary>
''' Edits the description of one note (tblNote). Returns OK once it is saved, so the calling list reloads.
''' </summary>
Public Class EditNotes
    ''' <summary>
    ''' Loaded once in the constructor. It is Nothing when the id is not found, and Save reports
    ''' that instead of updating.
    ''' </summary>
    Private note As dalNote

    Public Sub New(ByVal noteId As Int32)
        Dim notedal As New dalNoteDA
        InitializeComponent()
        note = notedal.GetById(noteId)
        If Not IsNothing(note) Then txtDescription.Text = note.Description
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim notedal As New dalNoteDA
        If IsNothing(note) Then
            MsgBox("The note no longer exists.")
        ElseIf txtDescription.Text.Trim = String.Empty Then
            MsgBox("Enter the description!")
        Else
            note.Description = txtDescription.Text.Trim
            ' DialogResult OK closes the modal dialog only when the update touched a row.
            ' Otherwise the dialog stays open with the edit.
            If notedal.Update(note) > 0 Then
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
