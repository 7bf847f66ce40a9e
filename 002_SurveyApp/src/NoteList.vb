' Shows the notes of one type for the current facility in a grid and lets the user add, edit,
' delete or pick them. The type passed to the constructor drives both the query in LoadNotesList
' and which notes box of Survey_Detail_Form receives picked text. A cell click stores the row's id
' in noteId, and Edit, Delete and Select need it to be positive before they act. Add and Edit open
' a dialog and reload the grid only when it returns OK, while Delete reloads after removing the
' record.
Imports System
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb


Public Class NoteList
    Private Type As Int32 = 0
    ''' <summary>
    ''' Id of the last clicked row; zero means nothing is chosen yet.
    ''' </summary>
    Private noteId As Int32 = 0
    '    identify Notes type. 1:general; 2:drilling; 3:HRD
    Private Sub NoteList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadNotesList()
    End Sub
    Private Sub LoadNotesList()
        Dim dt As New DataTable
        Dim notedal As New dalNoteDA()
        ' Columns are cleared so the grid regenerates them from the new table when it is rebound.
        ' The result must contain NoteId, Facility and Description, or the column lookups below
        ' fail.
        dgvNotesList.Columns.Clear()

        dt = notedal.GetAllByType(Type, AppUtility.Facility)
        dgvNotesList.DataSource = dt
        dgvNotesList.Columns("NoteId").Visible = False
        dgvNotesList.Columns("Facility").Width = 100
        dgvNotesList.Columns("Description").Width = 620

    End Sub
    ''' <summary>
    ''' Type is set here, before Load runs when the form is shown, so the first query already uses
    ''' the requested type.
    ''' </summary>
    Public Sub New(ByVal pType As Int32)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        '        identify Notes type. 1:general; 2:drilling; 3:HRD
        Type = pType
    End Sub
    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        Dim dr As New DialogResult
        dr = New DialogResult
        Dim noteForm = New AddNotes(Type)
        dr = noteForm.ShowDialog()
        If (dr = Windows.Forms.DialogResult.OK) Then
            LoadNotesList()
        End If

    End Sub

    Private Sub dgvNotesList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvNotesList.CellClick
        ' Header clicks report row index -1 and leave the chosen id unchanged.
        If (e.RowIndex >= 0) Then
            noteId = dgvNotesList.Rows(e.RowIndex).Cells("NoteId").Value
        End If

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim note As New dalNote()
        Dim notedal As New dalNoteDA()
        ' noteId only gates this step. The descriptions come from the first cell of every selected
        ' row, and rows whose value does not parse to a positive id are skipped.
        If (noteId > 0) Then
            Dim sNoteId As Int32
            For Each r As DataGridViewRow In dgvNotesList.SelectedRows
                Int32.TryParse(r.Cells(0).Value, sNoteId)
                If (sNoteId > 0) Then
                    note = notedal.GetById(sNoteId)
                    If (Not IsNothing(note)) Then
                        ' Text longer than two characters is kept and joined with " - ", so "Rig
                        ' ok" plus "Wet" gives "Rig ok - Wet". Shorter text is replaced. A type
                        ' other than 1, 2 or 3 copies nothing.
                        If (Type = 1) Then
                            If (Survey_Detail_Form.frmNotes.Text.Length > 2) Then
                                Survey_Detail_Form.frmNotes.Text &= " - " & note.Description
                            Else
                                Survey_Detail_Form.frmNotes.Text = note.Description
                            End If
                        ElseIf (Type = 2) Then
                            If (Survey_Detail_Form.drNotes.Text.Length > 2) Then
                                Survey_Detail_Form.drNotes.Text &= " - " & note.Description
                            Else
                                Survey_Detail_Form.drNotes.Text = note.Description
                            End If
                        ElseIf (Type = 3) Then
                            If (Survey_Detail_Form.HrdNotes.Text.Length > 2) Then
                                Survey_Detail_Form.HrdNotes.Text &= " - " & note.Description
                            Else
                                Survey_Detail_Form.HrdNotes.Text = note.Description
                            End If
                        End If
                    End If
                End If
            Next
            ' The form closes after the loop even if no row yielded a note.
            Me.Close()

        Else
            MessageBox.Show("Please select note from the list!")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim note As New dalNote()
        Dim notedal As New dalNoteDA()
        If (noteId > 0) Then
            Dim dr As DialogResult
            dr = MessageBox.Show("Are you sure to delete the Selected record?", "Delete Notes", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If (dr = Windows.Forms.DialogResult.Yes) Then
                note.NoteId = noteId
                notedal.DeleteById(note)
                ' Reset so that a later Edit or Delete cannot reuse the removed id before another
                ' click.
                noteId = 0
                LoadNotesList()
            End If
        Else
            MessageBox.Show("Please select note from the list!")
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If (noteId > 0) Then
            Dim editNoteForm As New EditNotes(noteId)
            If (editNoteForm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                LoadNotesList()
            End If

        Else
            MessageBox.Show("Please select note from the list!")
        End If

    End Sub
End Class
