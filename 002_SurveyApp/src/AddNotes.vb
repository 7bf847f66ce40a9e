''' <summary>
''' Adds a note of the given type (1 frame/general, 2 door/drilling, 3 hardware) for the current
''' facility. Returns OK once the note is saved, so the calling list reloads.
''' </summary>
Public Class AddNotes
    Private Type As Int32

    Public Sub New(ByVal pType As Int32)
        InitializeComponent()
        Type = pType
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim note As New dalNote
        Dim notedal As New dalNoteDA
        If txtDescription.Text.Trim = String.Empty Then
            MsgBox("Enter the description!")
            Exit Sub
        End If
        note.Facility = Val(AppUtility.Facility)
        note.Description = txtDescription.Text.Trim
        note.Type = Type
        note.AssosiacId = Guid.NewGuid.ToString
        If notedal.Insert(note) > 0 Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
