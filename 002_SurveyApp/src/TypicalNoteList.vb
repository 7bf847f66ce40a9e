''' <summary>
''' The notes list of the typical-door editor, as NoteList is for Survey_Detail_Form: lists the
''' facility's notes of one type (1 frame, 2 door, 3 hardware), adds, edits or deletes them, and
''' Select appends the selected notes to CreateTypicalDoor's notes box of that type.
''' </summary>
Public Class TypicalNoteList
    ''' <summary>
    ''' Note type given to the constructor (1 frame, 2 door, 3 hardware). It picks which notes are
    ''' listed, which type AddNotes creates, and which CreateTypicalDoor box Select writes to.
    ''' </summary>
    Private Type As Int32 = 0
    ''' <summary>
    ''' Id of the row last clicked. Edit, Delete and Select treat 0 as "nothing picked" and refuse.
    ''' </summary>
    Private noteId As Int32 = 0

    Public Sub New(ByVal p As Integer)
        InitializeComponent()
        Type = p
    End Sub

    Private Sub TypicalNoteList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadNotesList()
    End Sub

    ''' <summary>
    ''' Rebinds the grid from the database for this Type and the current AppUtility.Facility. The
    ''' rebound table must have the columns NoteId, Facility and Description, because the lines
    ''' below look them up by name.
    ''' </summary>
    Private Sub LoadNotesList()
        Dim notedal As New dalNoteDA()
        ' Clearing first removes the old bound columns, so the widths and the hidden NoteId below
        ' apply to the freshly bound ones.
        dgvNotesList.Columns.Clear()
        dgvNotesList.DataSource = notedal.GetAllByType(Type, AppUtility.Facility)
        dgvNotesList.Columns("NoteId").Visible = False
        dgvNotesList.Columns("Facility").Width = 100
        dgvNotesList.Columns("Description").Width = 620
    End Sub

    Private Sub dgvNotesList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvNotesList.CellClick
        ' RowIndex is -1 for a click on the column header, which has no NoteId cell.
        If (e.RowIndex >= 0) Then
            noteId = dgvNotesList.Rows(e.RowIndex).Cells("NoteId").Value
        End If
    End Sub

    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        Dim noteForm As New AddNotes(Type)
        ' The list is reloaded only when the dialog reports OK, so a cancelled add leaves the grid
        ' as it was.
        If noteForm.ShowDialog() = DialogResult.OK Then
            LoadNotesList()
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If (noteId > 0) Then
            Dim editNoteForm As New EditNotes(noteId)
            If (editNoteForm.ShowDialog() = DialogResult.OK) Then
                LoadNotesList()
            End If
        Else
            MessageBox.Show("Please select note from the list!")
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim note As New dalNote()
        Dim notedal As New dalNoteDA()
        If (noteId > 0) Then
            If MessageBox.Show("Are you sure to delete the Selected record?", "Delete Notes", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                note.NoteId = noteId
                notedal.DeleteById(note)
                ' Reset so that a later Edit, Delete or Select cannot use the id of the row just
                ' removed.
                noteId = 0
                LoadNotesList()
            End If
        Else
            MessageBox.Show("Please select note from the list!")
        End If
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim notedal As New dalNoteDA()
        Dim notesBox As TextBox = Nothing
        If (noteId = 0) Then
            MessageBox.Show("Please select note from the list!")
            Exit Sub
        End If
        ' A Type other than 1, 2 or 3 leaves notesBox as Nothing. The loop then appends nothing
        ' and the form still closes.
        Select Case Type
            Case 1
                notesBox = CreateTypicalDoor.frmNotes
            Case 2
                notesBox = CreateTypicalDoor.drNotes
            Case 3
                notesBox = CreateTypicalDoor.HrdNotes
        End Select
        ' Each selected row is read again by its id, so the text used is the stored description.
        ' Several selected rows are joined in SelectedRows order.
        For Each r As DataGridViewRow In dgvNotesList.SelectedRows
            Dim note As dalNote = notedal.GetById(r.Cells("NoteId").Value)
            If Not IsNothing(note) And Not IsNothing(notesBox) Then
                ' As in NoteList: text of two characters or fewer is replaced, longer text is appended to.
                If notesBox.Text.Length > 2 Then
                    ' Example: a box holding "frame 5" and the note "Sill rusted" gives "frame 5 -
                    ' Sill rusted".
                    notesBox.Text &= " - " & note.Description
                Else
                    notesBox.Text = note.Description
                End If
            End If
        Next
        ' Closes even when no row was appended.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
