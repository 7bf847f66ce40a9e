' Builds and shows a report of non-budgeted items, and handles row numbering, checkbox counting
' and door text-box input filtering for the details grid. The report routine first clears the
' stored report rows. It then copies door materials and each hardware item type into them through
' one reused report-data object, setting Section, Item and Description before each insert. The
' report button runs that routine before showing the report form, under a wait cursor. The grid
' handlers commit checkbox edits at once, so the selected-row count refreshes as each box is
' ticked.
Option Strict Off
Option Explicit On 
Partial Public Class PreviewForm
  Inherits System.Windows.Forms.Form

#Region "Non Budgeted Report"
  ''' <summary>
  ''' Rebuilds the report rows from scratch, and DeleteAll runs first so that repeated runs do not
  ''' pile up rows. Door materials go under Section "Door" with Item "Material". Hardware types
  ''' follow in the order 1, 2, 3, 8, 5, 6, 7, 4, each labelled by Item.GetItemType for that code
  ''' and skipped when its query returns Nothing.
  ''' </summary>
  Private Sub RunNonBudgetedReport()
    Dim objReportData As New dalNonBudgetReport
    Dim objDalRpt As New dalNonBudgetReportDA
    Dim dtRpt As New DataTable
    Dim objDM As New dalDoorMaterialDA
    Dim objI As New dalItem
    Dim objIDA As New dalItemDA
    Dim objDT As DataTable
    Dim objDFDA As New dalFinishesDA




    '.....Remove Existing
    objDalRpt.DeleteAll()

    '....Door Material
    dtRpt = objDM.GetAllNonBudgeted
    For Each dr As DataRow In dtRpt.Rows
      ' The same object is filled and inserted for every row, so each field must be set before
      ' each Insert, or it would carry the previous row's value.
      With objReportData
        .Section = "Door"
        .Item = "Material"
        .Description = dr("Description")
      End With

      '.....Save
      objDalRpt.Insert(objReportData)
    Next

    '......Louvers
    objDT = New DataTable
    ' The fresh DataTable above is replaced by the query result, which is why the Nothing check
    ' follows.
    objDT = objIDA.GetAllNonBudgetedByItemType(1)
    If Not IsNothing(objDT) Then
      For Each dr As DataRow In objDT.Rows
        With objReportData
          .Section = "Hardware"
          .Item = Item.GetItemType(1)
          .Description = dr("itemDescription")
        End With

        '.....Save
        objDalRpt.Insert(objReportData)
      Next

    End If

    '......Locksets
    objDT = New DataTable
    objDT = objIDA.GetAllNonBudgetedByItemType(2)
    If Not IsNothing(objDT) Then
      For Each dr As DataRow In objDT.Rows
        With objReportData
          .Section = "Hardware"
          .Item = Item.GetItemType(2)
          .Description = dr("itemDescription")
        End With

        '.....Save
        objDalRpt.Insert(objReportData)
      Next

    End If

    '......Butt Hinges
    objDT = New DataTable
    objDT = objIDA.GetAllNonBudgetedByItemType(3)
    If Not IsNothing(objDT) Then
      For Each dr As DataRow In objDT.Rows
        With objReportData
          .Section = "Hardware"
          .Item = Item.GetItemType(3)
          .Description = dr("itemDescription")
        End With

        '.....Save
        objDalRpt.Insert(objReportData)
      Next

    End If


    '......Power Accessory 120v
    objDT = New DataTable
    objDT = objIDA.GetAllNonBudgetedByItemType(8)
    If Not IsNothing(objDT) Then
      For Each dr As DataRow In objDT.Rows
        With objReportData
          .Section = "Hardware"
          .Item = Item.GetItemType(8)
          .Description = dr("itemDescription")
        End With

        '.....Save
        objDalRpt.Insert(objReportData)
      Next

    End If

    '......Cylinder Type
    objDT = New DataTable
    objDT = objIDA.GetAllNonBudgetedByItemType(5)
    If Not IsNothing(objDT) Then
      For Each dr As DataRow In objDT.Rows
        With objReportData
          .Section = "Hardware"
          .Item = Item.GetItemType(5)
          .Description = dr("itemDescription")
        End With

        '.....Save
        objDalRpt.Insert(objReportData)
      Next

    End If

    '......Cylinder Loks
    objDT = New DataTable
    objDT = objIDA.GetAllNonBudgetedByItemType(6)
    If Not IsNothing(objDT) Then
      For Each dr As DataRow In objDT.Rows
        With objReportData
          .Section = "Hardware"
          .Item = Item.GetItemType(6)
          .Description = dr("itemDescription")
        End With

        '.....Save
        objDalRpt.Insert(objReportData)
      Next

    End If

    '......Cylinders
    objDT = New DataTable
    objDT = objIDA.GetAllNonBudgetedByItemType(7)
    If Not IsNothing(objDT) Then
      For Each dr As DataRow In objDT.Rows
        With objReportData
          .Section = "Hardware"
          .Item = Item.GetItemType(7)
          .Description = dr("itemDescription")
        End With

        '.....Save
        objDalRpt.Insert(objReportData)
      Next

    End If

    '......Frame Material
    objDT = New DataTable
    objDT = objIDA.GetAllNonBudgetedByItemType(4)
    If Not IsNothing(objDT) Then
      For Each dr As DataRow In objDT.Rows
        With objReportData
          .Section = "Hardware"
          .Item = Item.GetItemType(4)
          .Description = dr("itemDescription")
        End With

        '.....Save
        objDalRpt.Insert(objReportData)
      Next

    End If

    Dim dtResult As New DataTable
  End Sub
#End Region

  ''' <summary>
  ''' The report rows are rebuilt before the report form is shown, and the cursor is restored only
  ''' after both steps.
  ''' </summary>
  Private Sub btnNonBudgetedReport_Click(sender As System.Object, e As System.EventArgs) Handles btnNonBudgetedReport.Click
    Me.Cursor = Cursors.WaitCursor
    RunNonBudgetedReport()
    NonBudgetedItemsReport.Show()
    Me.Cursor = Cursors.Default
  End Sub

  ''' <summary>
  ''' Paints a 1-based row number into each row header, so RowIndex 0 draws "1". It uses the header
  ''' fore colour and the grid font, 20 pixels right and 4 down from the row's top-left corner.
  ''' </summary>
  Private Sub dgvDetails_RowPostPaint(sender As System.Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvDetails.RowPostPaint
    Using b As SolidBrush = New SolidBrush(Me.dgvDetails.RowHeadersDefaultCellStyle.ForeColor)
      e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), dgvDetails.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
    End Using
  End Sub

  Private Sub dgvDetails_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellContentClick

  End Sub

  Private Sub btnRowCount_Click(sender As System.Object, e As System.EventArgs) Handles btnRowCount.Click
    Dim i As Integer = 0
    For Each r As DataGridViewRow In dgvDetails.Rows
      ' With Option Strict Off, the Object cell value is compared with True late-bound, and only
      ' cells holding True are counted.
      If r.Cells("CheckBox").Value = True Then
        i += 1
      End If
    Next r

    lblSelectedRows.Text = i.ToString + " Row(s) selected."
  End Sub

  ''' <summary>
  ''' A checkbox click only marks the cell dirty. Committing here raises CellValueChanged at once
  ''' rather than when the cell loses focus, which keeps the count label current.
  ''' </summary>
  Private Sub dgvDetails_CurrentCellDirtyStateChanged(sender As Object, e As System.EventArgs) Handles dgvDetails.CurrentCellDirtyStateChanged
    If dgvDetails.IsCurrentCellDirty = True Then
      dgvDetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End If
  End Sub

  ''' <summary>
  ''' Recounts every ticked row after any cell value change, not only checkbox changes, and writes a
  ''' different label text than the count button does.
  ''' </summary>
  Private Sub dgvDetails_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellValueChanged

    'CheckBoxColumn changed
    If dgvDetails.Columns(e.ColumnIndex).Name = "CheckBox" Then

      dgvDetails.Invalidate()
    End If

    Dim i As Integer = 0
    For Each r As DataGridViewRow In dgvDetails.Rows
      If r.Cells("CheckBox").Value = True Then
        i += 1
      End If
    Next r

    lblSelectedRows.Text = "Selected Rows : " + i.ToString
  End Sub

  Private Sub txtDoorAplha_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDoorAplha.KeyPress
    ' Suppresses digits, so this box accepts only non-digit characters. Backspace is not a digit,
    ' so it always passes.
    If Char.IsDigit(e.KeyChar) = True And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
      e.Handled = True
    End If
  End Sub

  Private Sub txtDoor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDoor.KeyPress
    ' Suppresses every key except digits and backspace.
    If Char.IsDigit(e.KeyChar) = False And Not e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
      e.Handled = True
    End If
  End Sub

End Class
