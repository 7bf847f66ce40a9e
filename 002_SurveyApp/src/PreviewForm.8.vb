' Handles the preview form's opening list and cost lookups. GetGridDetails builds a filtered query
' over tblFacility and binds the result, with a leading tick column, to dgvDetails. The form-level
' selectedFacility feeds that query, so btnList_Click or a click on dgvdetails1 sets it before
' each reload. GetDoorStandardCost prices a door from one constants record. UpdateFacilityCostBak
' sums one opening's repair costs into a message box. Closing the form shows frmWelcome again.
Imports SurveyApp.PreviewForm
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class PreviewForm
    Inherits System.Windows.Forms.Form

#Region "VARIABLES"

#End Region

    ''' <summary>
    ''' Uses the numbers pulled from each size string. If the height exceeds StdHeight1 or the width
    ''' exceeds StdWidth1, the door gets StdCost2. Otherwise it gets StdCost1, so a size equal to
    ''' the limit still counts as standard. If no constants record comes back, it returns 0.
    ''' </summary>
    Public Function GetDoorStandardCost(ByVal doorHeight As String, ByVal doorWidth As String, ByVal doorLabel As Integer) As Decimal
        Dim dalDoor As New dalDoorConstants
        Dim dalDoorDA As New dalDoorConstantsDA
        Dim le As Boolean = False
        Dim stdCost As Decimal = Nothing

        dalDoor = dalDoorDA.GetDoorConstants()

        If Not IsNothing(dalDoor) Then
            If dalUtility.ExtractNumbers(doorHeight) > dalUtility.ExtractNumbers(dalDoor.StdHeight1) Or dalUtility.ExtractNumbers(doorWidth) > dalUtility.ExtractNumbers(dalDoor.StdWidth1) Then
                le = False
                stdCost = dalDoor.StdCost2
            Else
                le = True
                stdCost = dalDoor.StdCost1

            End If

            ' Only labels above 20 add the oversize factor. A label of 20 adds nothing, and a
            ' label of 21 adds OverSizeCostFactor once.
            If doorLabel > 20 Then
                stdCost += dalDoor.OverSizeCostFactor
            End If
        End If

        Return stdCost

    End Function

    ''' <summary>
    ''' The total is displayed and not stored or returned. The floor and building arguments take no
    ''' part in it.
    ''' </summary>
    Public Sub UpdateFacilityCostBak(ByVal floor As String, ByVal door As String, ByVal building As String, ByVal facility As String)

        Dim dalFacilityDA As New dalFacilityDA
        Dim dtHolder As New DataTable
        Dim GrandTotal As Double = 0
        Dim dalDoorVisionCostDA As New dalDoorVisionCostDA
        Dim dalExcessiveMarginCostDA As New dalExcessiveMarginCostDA
        Dim dalExcessiveMarginCost As New dalExcessiveMarginCost
        Dim dalDoorBottomCostDA As New dalDoorBottomCostDA
        Dim dalDoorBottomCost As New dalDoorBottomCost
        Dim dalDamageCostDA As New dalDamageCostDA
        Dim dalDamageCost As New dalDamageCost
        Dim dalDrywallCostDA As New dalDrywallCostDA
        Dim dalDrywallCost As New dalDrywallCost
        Dim dalExcessiveCostDA As New dalExcessiveCostDA
        Dim dalExcessiveCost As New dalExcessiveCost
        Dim dalCoordinatorCostDA As New dalCoordinatorCostDA
        Dim dalCoordinatorCost As New dalCoordinatorCost

        'Get the all of door properties from facility
        dtHolder = dalFacilityDA.GetForPreviewFormReport(facility, door)

        Dim searchStr As String
        Dim dalDoorVisionCost As dalDoorVisionCost
        ' Only the first returned row is read, so the query must return at least one row. Each
        ' description text from that row keys its own cost lookup.
        searchStr = dtHolder.Rows(0).Item("drVisionCompl")
        dalDoorVisionCost = dalDoorVisionCostDA.GetByAssosiacId(searchStr.ToString)

        searchStr = dtHolder.Rows(0).Item("drExMarginDescr")
        dalExcessiveMarginCost = dalExcessiveMarginCostDA.GetByAssosiacId(searchStr.ToString)

        searchStr = dtHolder.Rows(0).Item("drExUnderCutDescr")
        dalDoorBottomCost = dalDoorBottomCostDA.GetByAssosiacId(searchStr.ToString)

        searchStr = dtHolder.Rows(0).Item("drDamageItem")
        dalDamageCost = dalDamageCostDA.GetByAssosiacId(searchStr.ToString)

        searchStr = dtHolder.Rows(0).Item("frmDWDescr")
        dalDrywallCost = dalDrywallCostDA.GetByAssosiacId(searchStr.ToString)

        searchStr = dtHolder.Rows(0).Item("frmExtHolesDescr")
        dalExcessiveCost = dalExcessiveCostDA.GetByAssosiacId(searchStr.ToString)

        searchStr = dtHolder.Rows(0).Item("frmCoordinatorCompl")
        dalCoordinatorCost = dalCoordinatorCostDA.GetByAssosiacId(searchStr.ToString)

        ' The row's own damage material and labor values start the total. Seven looked-up cost
        ' records then each add their material plus labor.
        GrandTotal += dtHolder.Rows(0).Item("frmDamageMaterial") + dtHolder.Rows(0).Item("frmDamageLabor")

        GrandTotal += Convert.ToDouble(dalDrywallCost.MaterialCost + dalDrywallCost.LaborCost)
        GrandTotal += Convert.ToDouble(dalExcessiveCost.MaterialCost + dalExcessiveCost.LaborCost)
        GrandTotal += Convert.ToDouble(dalCoordinatorCost.MaterialCost + dalCoordinatorCost.LaborCost)

        GrandTotal += Convert.ToDouble(dalDamageCost.MaterialCost + dalDamageCost.LaborCost)
        GrandTotal += Convert.ToDouble(dalExcessiveMarginCost.MaterialCost + dalExcessiveMarginCost.LaborCost)
        GrandTotal += Convert.ToDouble(dalDoorBottomCost.MaterialCost + dalDoorBottomCost.LaborCost)

        GrandTotal += Convert.ToDouble(dalDoorVisionCost.MaterialCost + dalDoorVisionCost.LaborCost)


        MsgBox(GrandTotal)

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub PreviewForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblRows.Text = String.Empty
        Me.lblSelectedRows.Text = String.Empty
    End Sub


    Private Sub dgvdetails1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvdetails1.CellClick
        Dim senderGrid As New DataGridView
        senderGrid = DirectCast(sender, DataGridView)
        ' Reads the third entry of SelectedCells, not a fixed column, so at least three cells must
        ' be selected. The value then becomes the facility that GetGridDetails filters on.
        selectedFacility = Me.dgvdetails1.SelectedCells(2).Value
        GetGridDetails()
    End Sub

    Private Sub dgvdetails1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvdetails1.CellContentClick

    End Sub

    Private Sub dgvdetails1_RowLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvdetails1.RowLeave

    End Sub


    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub door_number_start_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub door_number_end_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        GetGridDetails()

    End Sub

    ''' <summary>
    ''' Lists the openings matching the search fields; a blank facility lists every facility. Public
    ''' because the survey forms run it after opening the hub on their facility.
    ''' </summary>
    Public Sub btnList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnList.Click
        ' A blank box leaves selectedFacility empty. That drops the facility condition, so
        ' openings from every facility are listed.
        selectedFacility = txtFacility.Text.Trim
        GetGridDetails()
    End Sub

    ''' <summary>
    ''' Fills dgvDetails with the openings (not the typical ones) of selectedFacility, narrowed by the
    ''' phase, door and door-letter fields, plus the unticked Checkbox column the report buttons read.
    ''' </summary>
    Private Sub GetGridDetails()
        ' The base condition keeps only rows with no DoorName, which leaves out the typical
        ' openings.
        Dim sql As String = "SELECT Line AS Survey_Order, Facility, (Cstr(Door) & DoorAlpha) AS Door, CompanyName, FacilityName, Building, Floor, FacilityId" & _
            " FROM tblFacility WHERE (DoorName IS NULL OR DoorName='')"
        Dim columns() As String = {"Facility", "Cstr(PhaseId)", "Cstr(tblFacility.Door)", "DoorAlpha"}
        Dim texts() As String = {selectedFacility, txtPhase.Text.Trim, txtDoor.Text.Trim, txtDoorAplha.Text.Trim}
        Dim values As New List(Of Object)
        ' Every non-blank field appends one "=?" condition and adds its text in the same order,
        ' because the parameters are positional. For example, facility "A1" with phase "2" gives "
        ' AND Facility=? AND Cstr(PhaseId)=?" with the values {"A1","2"}. Numeric columns are
        ' wrapped in Cstr so the text values compare as strings.
        For i As Integer = 0 To columns.Length - 1
            If texts(i) <> String.Empty Then
                sql &= " AND " & columns(i) & "=?"
                values.Add(texts(i))
            End If
        Next
        Dim dt As DataTable = GetOpeningRows(sql & " ORDER BY Facility, Line", values.ToArray())
        ' When no table comes back, the grid and labels keep their previous contents.
        If IsNothing(dt) Then Exit Sub
        ' The new column would otherwise hold DBNull. Each row is set to False explicitly so the
        ' report buttons see a real unticked value, and ordinal 0 makes it the grid's first
        ' column.
        dt.Columns.Add("Checkbox", GetType(Boolean)).SetOrdinal(0)
        For Each row As DataRow In dt.Rows
            row("Checkbox") = False
        Next
        dgvDetails.DataSource = dt
        dgvDetails.BringToFront()
        lblRows.Text = "Total rows : " & dt.Rows.Count
        lblSelectedRows.Text = "0 row(s) selected"
        btnSelectAll.Visible = True : btnSelectAll.Enabled = True
        btnClearAll.Visible = True : btnClearAll.Enabled = True
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelectAll.Click
        TickAll(True)
    End Sub

    Private Sub btnClearAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearAll.Click
        TickAll(False)
    End Sub

    ''' <summary>
    ''' Writes through the grid cells, so the bound Checkbox column of the DataTable changes as
    ''' well.
    ''' </summary>
    Private Sub TickAll(ByVal value As Boolean)
        For Each row As DataGridViewRow In dgvDetails.Rows
            row.Cells("Checkbox").Value = value
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub PreviewForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Reopens the welcome form on every close, whether it comes from btnClose or from the
        ' window itself.
        frmWelcome.Show()
    End Sub

End Class
