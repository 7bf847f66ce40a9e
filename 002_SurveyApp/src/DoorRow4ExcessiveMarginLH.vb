''' <summary>
''' Lets the user mark which of nine positions, shown as buttons btn1 to btn9, have an excessive
''' margin for the current facility. On load the form reads that facility's record, first creating
''' and inserting one if none exists, then colors each button red when its flag is set and black
''' when it is not. Each button click flips its own flag in the in-memory record and recolors the
''' button, so color and flag stay in step. Nothing is written until OK, which clears flags 10 to 12
''' and saves the record, closing the form only when the update reports a changed row.
''' </summary>
Public Class DoorRow4ExcessiveMarginLH
    ''' <summary>
    ''' The record shared by load, the nine click handlers and OK; this initial empty instance is
    ''' replaced by whatever the load step reads or inserts, and the click handlers assume that load
    ''' has already run.
    ''' </summary>
    Private objExMarginPosition As New dalExcessiveMarginPosition()
    Private exMarginPositionDA As New dalExcessiveMarginPositionDA()

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Positions 10 to 12 have no button on this form, so they are set to False here before the
        ' record is saved.
        objExMarginPosition.Position10 = False
        objExMarginPosition.Position11 = False
        objExMarginPosition.Position12 = False
        ' Update returns a count; the form closes only when it is greater than zero, and otherwise
        ' stays open with the user's toggles still held in memory.
        If exMarginPositionDA.Update(objExMarginPosition) > 0 Then
            Me.close()
        End If
    End Sub

    Private Sub DoorRow4ExcessiveMargin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before any click can happen, so the record the handlers toggle comes from the store
        ' for the current facility.
        LoadExMarginPositionsForFacilityOpening()
    End Sub
    Private Sub LoadExMarginPositionsForFacilityOpening()
        ' The facility id is converted to a string for the lookup; the lookup yields Nothing when
        ' the facility has no stored record yet.
        objExMarginPosition = exMarginPositionDA.GetByFacilityId(CStr(AppUtility.FacilityId))
        If Not (IsNothing(objExMarginPosition)) Then
            ' Red marks a set flag and black a clear one; the nine blocks below apply the same
            ' rule to their own button.
            If (objExMarginPosition.Position1 = True) Then
                btn1.ForeColor = Color.Red
            Else
                btn1.ForeColor = Color.Black
            End If
            If (objExMarginPosition.Position2 = True) Then
                btn2.ForeColor = Color.Red
            Else
                btn2.ForeColor = Color.Black
            End If
            If (objExMarginPosition.Position3 = True) Then
                btn3.ForeColor = Color.Red
            Else
                btn3.ForeColor = Color.Black
            End If
            If (objExMarginPosition.Position4 = True) Then
                btn4.ForeColor = Color.Red
            Else
                btn4.ForeColor = Color.Black
            End If
            If (objExMarginPosition.Position5 = True) Then
                btn5.ForeColor = Color.Red
            Else
                btn5.ForeColor = Color.Black
            End If
            If (objExMarginPosition.Position6 = True) Then
                btn6.ForeColor = Color.Red
            Else
                btn6.ForeColor = Color.Black
            End If
            If (objExMarginPosition.Position7 = True) Then
                btn7.ForeColor = Color.Red
            Else
                btn7.ForeColor = Color.Black
            End If
            If (objExMarginPosition.Position8 = True) Then
                btn8.ForeColor = Color.Red
            Else
                btn8.ForeColor = Color.Black
            End If
            If (objExMarginPosition.Position9 = True) Then
                btn9.ForeColor = Color.Red
            Else
                btn9.ForeColor = Color.Black
            End If
        Else
            ' No record exists for this facility, so a blank one is built with the facility id and
            ' a fresh GUID string as its AssosiacId.
            objExMarginPosition = New dalExcessiveMarginPosition()
            objExMarginPosition.FacilityId = AppUtility.FacilityId
            objExMarginPosition.AssosiacId = Guid.NewGuid().ToString()
            exMarginPositionDA.Insert(objExMarginPosition)
            ' The method calls itself so the row just inserted is read back through the normal
            ' path and the buttons are colored from it.
            LoadExMarginPositionsForFacilityOpening()
        End If
    End Sub
    Private Sub SaveData()


    End Sub

    ''' <summary>
    ''' Toggles position 1, e.g. a red button with the flag True becomes black with the flag False;
    ''' only the in-memory record changes until OK is pressed.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        If (objExMarginPosition.Position1 = True) Then
            objExMarginPosition.Position1 = False
            btn1.ForeColor = Color.Black
        Else
            objExMarginPosition.Position1 = True
            btn1.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as btn1, applied to position 2 and btn2.
    ''' </summary>
    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        If (objExMarginPosition.Position2 = True) Then
            objExMarginPosition.Position2 = False
            btn2.ForeColor = Color.Black
        Else
            objExMarginPosition.Position2 = True
            btn2.ForeColor = Color.Red
        End If
    End Sub

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        If (objExMarginPosition.Position3 = True) Then
            objExMarginPosition.Position3 = False
            btn3.ForeColor = Color.Black
        Else
            objExMarginPosition.Position3 = True
            btn3.ForeColor = Color.Red
        End If
    End Sub

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        If (objExMarginPosition.Position4 = True) Then
            objExMarginPosition.Position4 = False
            btn4.ForeColor = Color.Black
        Else
            objExMarginPosition.Position4 = True
            btn4.ForeColor = Color.Red
        End If
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        If (objExMarginPosition.Position5 = True) Then
            objExMarginPosition.Position5 = False
            btn5.ForeColor = Color.Black
        Else
            objExMarginPosition.Position5 = True
            btn5.ForeColor = Color.Red
        End If
    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        If (objExMarginPosition.Position6 = True) Then
            objExMarginPosition.Position6 = False
            btn6.ForeColor = Color.Black
        Else
            objExMarginPosition.Position6 = True
            btn6.ForeColor = Color.Red
        End If
    End Sub

    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        If (objExMarginPosition.Position7 = True) Then
            objExMarginPosition.Position7 = False
            btn7.ForeColor = Color.Black
        Else
            objExMarginPosition.Position7 = True
            btn7.ForeColor = Color.Red
        End If
    End Sub

    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        If (objExMarginPosition.Position8 = True) Then
            objExMarginPosition.Position8 = False
            btn8.ForeColor = Color.Black
        Else
            objExMarginPosition.Position8 = True
            btn8.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Last of the nine toggles; positions 10 to 12 have no handler here and are only written by
    ''' OK.
    ''' </summary>
    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        If (objExMarginPosition.Position9 = True) Then
            objExMarginPosition.Position9 = False
            btn9.ForeColor = Color.Black
        Else
            objExMarginPosition.Position9 = True
            btn9.ForeColor = Color.Red
        End If
    End Sub
End Class
