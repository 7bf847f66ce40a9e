' Shows twelve buttons that toggle twelve Boolean positions on one record keyed by
' AppUtility.FacilityId, with red text marking a set position and black a cleared one. On load the
' record is fetched by facility id, or created with a new GUID in AssosiacId and inserted when
' none is found, and the buttons are coloured from it. Each button click flips its position in
' memory only. Nothing is written until OK, which passes the whole record to Update.
Imports DAL
Imports SurveyApp.SysUtil

''' <summary>
''' Form whose load, click and OK handlers all read and change the one record held in
''' objExMarginPosition.
''' </summary>
Public Class DoorRow4ExcessiveMarginPairDE

    ''' <summary>
    ''' The record being edited. It is replaced on load, changed by the twelve button handlers and
    ''' written back by OK.
    ''' </summary>
    Private objExMarginPosition As New dalExcessiveMarginPosition
    ''' <summary>
    ''' Data access object used here for GetByFacilityId, Insert and Update on the record.
    ''' </summary>
    Private exMarginPositionDA As New dalExcessiveMarginPositionDA

    ''' <summary>
    ''' Saves every position at once. The form closes only when Update returns a count above zero;
    ''' on zero the form stays open with the edits still in memory, so OK can be pressed again.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If exMarginPositionDA.Update(objExMarginPosition) > 0 Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loading on form load gives every button handler a record to change before the user can
    ''' click.
    ''' </summary>
    Private Sub DoorRow4ExcessiveMargin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadExMarginPositionsForFacilityOpening()
    End Sub
    ''' <summary>
    ''' Fills objExMarginPosition for the current facility and sets the twelve button colours to
    ''' match it.
    ''' </summary>
    Private Sub LoadExMarginPositionsForFacilityOpening()


        objExMarginPosition = exMarginPositionDA.GetByFacilityId(AppUtility.FacilityId)
        If Not IsNothing(objExMarginPosition) Then
            ' The facility id is written onto the fetched record as well, so the later Update
            ' carries the current AppUtility.FacilityId.
            objExMarginPosition.FacilityId = AppUtility.FacilityId
            ' Each line below maps PositionN to btnN, red for True and black otherwise. For
            ' example, a record with only Position3 True leaves btn3 red and the other eleven
            ' black.
            If objExMarginPosition.Position1 = True Then btn1.ForeColor = Color.Red Else btn1.ForeColor = Color.Black
            If objExMarginPosition.Position2 = True Then btn2.ForeColor = Color.Red Else btn2.ForeColor = Color.Black
            If objExMarginPosition.Position3 = True Then btn3.ForeColor = Color.Red Else btn3.ForeColor = Color.Black
            If objExMarginPosition.Position4 = True Then btn4.ForeColor = Color.Red Else btn4.ForeColor = Color.Black
            If objExMarginPosition.Position5 = True Then btn5.ForeColor = Color.Red Else btn5.ForeColor = Color.Black
            If objExMarginPosition.Position6 = True Then btn6.ForeColor = Color.Red Else btn6.ForeColor = Color.Black
            If objExMarginPosition.Position7 = True Then btn7.ForeColor = Color.Red Else btn7.ForeColor = Color.Black
            If objExMarginPosition.Position8 = True Then btn8.ForeColor = Color.Red Else btn8.ForeColor = Color.Black
            If objExMarginPosition.Position9 = True Then btn9.ForeColor = Color.Red Else btn9.ForeColor = Color.Black
            If objExMarginPosition.Position10 = True Then btn10.ForeColor = Color.Red Else btn10.ForeColor = Color.Black
            If objExMarginPosition.Position11 = True Then btn11.ForeColor = Color.Red Else btn11.ForeColor = Color.Black
            If objExMarginPosition.Position12 = True Then btn12.ForeColor = Color.Red Else btn12.ForeColor = Color.Black
        Else
            ' No record exists for this facility, so a new one is built with the facility id and a
            ' fresh GUID string before it is inserted.
            objExMarginPosition = New dalExcessiveMarginPosition
            objExMarginPosition.FacilityId = AppUtility.FacilityId
            objExMarginPosition.AssosiacId = Guid.NewGuid.ToString
            exMarginPositionDA.Insert(objExMarginPosition)
            ' The record is read back after inserting so the buttons are coloured from the stored
            ' copy. When the inserted row is not found, the new in-memory record is kept as is.
            Dim objStored As dalExcessiveMarginPosition = exMarginPositionDA.GetByFacilityId(AppUtility.FacilityId)
            ' The recursive call runs only when the read-back finds the row, and then takes the
            ' branch above. If the row is not found, the buttons keep their designer colours.
            If Not IsNothing(objStored) Then LoadExMarginPositionsForFacilityOpening()
        End If
    End Sub

    Private Sub SaveData()


    End Sub
    ''' <summary>
    ''' Toggles Position1 and repaints btn1 so that colour and flag stay in step. A second click
    ''' restores both.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        If objExMarginPosition.Position1 = True Then
            objExMarginPosition.Position1 = False
            btn1.ForeColor = Color.Black
        Else
            objExMarginPosition.Position1 = True
            btn1.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Toggles Position2 in memory and recolours btn2; the change is saved only by OK.
    ''' </summary>
    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click

        If objExMarginPosition.Position2 = True Then
            objExMarginPosition.Position2 = False
            btn2.ForeColor = Color.Black
        Else
            objExMarginPosition.Position2 = True
            btn2.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for Position3 and btn3.
    ''' </summary>
    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        If objExMarginPosition.Position3 = True Then
            objExMarginPosition.Position3 = False
            btn3.ForeColor = Color.Black
        Else
            objExMarginPosition.Position3 = True
            btn3.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for Position4 and btn4.
    ''' </summary>
    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        If objExMarginPosition.Position4 = True Then
            objExMarginPosition.Position4 = False
            btn4.ForeColor = Color.Black
        Else
            objExMarginPosition.Position4 = True
            btn4.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for Position5 and btn5.
    ''' </summary>
    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        If objExMarginPosition.Position5 = True Then
            objExMarginPosition.Position5 = False
            btn5.ForeColor = Color.Black
        Else
            objExMarginPosition.Position5 = True
            btn5.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for Position6 and btn6.
    ''' </summary>
    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        If objExMarginPosition.Position6 = True Then
            objExMarginPosition.Position6 = False
            btn6.ForeColor = Color.Black
        Else
            objExMarginPosition.Position6 = True
            btn6.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for Position7 and btn7.
    ''' </summary>
    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        If objExMarginPosition.Position7 = True Then
            objExMarginPosition.Position7 = False
            btn7.ForeColor = Color.Black
        Else
            objExMarginPosition.Position7 = True
            btn7.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for Position8 and btn8.
    ''' </summary>
    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        If objExMarginPosition.Position8 = True Then
            objExMarginPosition.Position8 = False
            btn8.ForeColor = Color.Black
        Else
            objExMarginPosition.Position8 = True
            btn8.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for Position9 and btn9.
    ''' </summary>
    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        If objExMarginPosition.Position9 = True Then
            objExMarginPosition.Position9 = False
            btn9.ForeColor = Color.Black
        Else
            objExMarginPosition.Position9 = True
            btn9.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for Position10 and btn10.
    ''' </summary>
    Private Sub btn10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10.Click
        If objExMarginPosition.Position10 = True Then
            objExMarginPosition.Position10 = False
            btn10.ForeColor = Color.Black
        Else
            objExMarginPosition.Position10 = True
            btn10.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for Position11 and btn11.
    ''' </summary>
    Private Sub btn11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn11.Click
        If objExMarginPosition.Position11 = True Then
            objExMarginPosition.Position11 = False
            btn11.ForeColor = Color.Black
        Else
            objExMarginPosition.Position11 = True
            btn11.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for Position12 and btn12. The colour is set inside each branch, so red always
    ''' means the flag is True.
    ''' </summary>
    Private Sub btn12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn12.Click
        If objExMarginPosition.Position12 = True Then
            objExMarginPosition.Position12 = False
            btn12.ForeColor = Color.Black
        Else
            objExMarginPosition.Position12 = True
            btn12.ForeColor = Color.Red
        End If
    End Sub
End Class
