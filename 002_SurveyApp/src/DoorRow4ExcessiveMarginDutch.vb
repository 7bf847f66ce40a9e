' Lets the user mark ten positions for the current facility as on or off, showing marked ones as
' red button text and unmarked ones in black, and writes the choices back on OK. On load the form
' fetches the facility's position record, first inserting a blank one if none exists, and keeps it
' in one shared field. Each button click flips one flag on that in-memory record and recolours its
' button, and nothing is stored until OK calls Update. The form closes only when that update
' returns a count above zero.
Imports DALSync

Public Class DoorRow4ExcessiveMarginDutch

    ''' <summary>
    ''' Shared record edited by every handler; the instance made here is replaced in Load by the one
    ''' fetched or inserted for the facility.
    ''' </summary>
    Dim objExMarginPosition As New dalExcessiveMarginPosition
    ''' <summary>
    ''' Data access object used for the fetch, for the insert of a missing record and for the final
    ''' update.
    ''' </summary>
    Dim exMarginPositionDA As New dalExcessiveMarginPositionDA

    ''' <summary>
    ''' Saves the edited record. If Update returns zero or less, the form stays open with the
    ''' in-memory toggles kept, so the user can press OK again.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Positions 11 and 12 have no buttons on this form, and they are set to False on every
        ' save whatever the fetched record held.
        objExMarginPosition.Position11 = False
        objExMarginPosition.Position12 = False

        If exMarginPositionDA.Update(objExMarginPosition) > 0 Then
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' Load must run before any button click, because the click handlers read the record field
    ''' filled here.
    ''' </summary>
    Private Sub DoorRow4ExcessiveMargin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadExMarginPositionsForFacilityOpening()
    End Sub
    ''' <summary>
    ''' Colours buttons 1 to 10 from the stored flags, red for True and black for False. If the
    ''' facility has no record yet, one is inserted and this method runs again to read it back.
    ''' </summary>
    Private Sub LoadExMarginPositionsForFacilityOpening()

        objExMarginPosition = exMarginPositionDA.GetByFacilityId(AppUtility.FacilityId)

        ' IsNothing catches the case where the lookup found no record for the facility.
        If Not IsNothing(objExMarginPosition) Then

            If objExMarginPosition.Position1 Then
                btn1.ForeColor = Color.Red
            Else
                btn1.ForeColor = Color.Black
            End If

            If objExMarginPosition.Position2 Then
                btn2.ForeColor = Color.Red
            Else
                btn2.ForeColor = Color.Black
            End If

            If objExMarginPosition.Position3 Then
                btn3.ForeColor = Color.Red
            Else
                btn3.ForeColor = Color.Black
            End If

            If objExMarginPosition.Position4 Then
                btn4.ForeColor = Color.Red
            Else
                btn4.ForeColor = Color.Black
            End If

            If objExMarginPosition.Position5 Then
                btn5.ForeColor = Color.Red
            Else
                btn5.ForeColor = Color.Black
            End If

            If objExMarginPosition.Position6 Then
                btn6.ForeColor = Color.Red
            Else
                btn6.ForeColor = Color.Black
            End If

            If objExMarginPosition.Position7 Then
                btn7.ForeColor = Color.Red
            Else
                btn7.ForeColor = Color.Black
            End If

            If objExMarginPosition.Position8 Then
                btn8.ForeColor = Color.Red
            Else
                btn8.ForeColor = Color.Black
            End If

            If objExMarginPosition.Position9 Then
                btn9.ForeColor = Color.Red
            Else
                btn9.ForeColor = Color.Black
            End If

            If objExMarginPosition.Position10 Then
                btn10.ForeColor = Color.Red
            Else
                btn10.ForeColor = Color.Black
            End If

        Else
            ' The new record gets only the facility id and a fresh GUID string here, and its
            ' position flags keep the object's initial values until the reload reads the inserted
            ' row.
            objExMarginPosition = New dalExcessiveMarginPosition
            objExMarginPosition.FacilityId = AppUtility.FacilityId
            objExMarginPosition.AssosiacId = System.Guid.NewGuid.ToString
            exMarginPositionDA.Insert(objExMarginPosition)
            ' The repeated call replaces the field with the record returned by GetByFacilityId, so
            ' later clicks and the OK update work on that returned instance.
            LoadExMarginPositionsForFacilityOpening()
        End If


    End Sub
    Private Sub SaveData()

    End Sub

    ''' <summary>
    ''' All ten button handlers follow this toggle: flip the matching flag and set the colour to
    ''' match. For example, Position1 True with red text becomes False with black after one click,
    ''' and goes back after a second click.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        If objExMarginPosition.Position1 Then
            objExMarginPosition.Position1 = False
            btn1.ForeColor = Color.Black
        Else
            objExMarginPosition.Position1 = True
            btn1.ForeColor = Color.Red
        End If
    End Sub
    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        If objExMarginPosition.Position2 Then
            objExMarginPosition.Position2 = False
            btn2.ForeColor = Color.Black
        Else
            objExMarginPosition.Position2 = True
            btn2.ForeColor = Color.Red
        End If
    End Sub

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        If objExMarginPosition.Position3 Then
            objExMarginPosition.Position3 = False
            btn3.ForeColor = Color.Black
        Else
            objExMarginPosition.Position3 = True
            btn3.ForeColor = Color.Red
        End If
    End Sub
    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        If objExMarginPosition.Position4 Then
            objExMarginPosition.Position4 = False
            btn4.ForeColor = Color.Black
        Else
            objExMarginPosition.Position4 = True
            btn4.ForeColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Clicks change only the in-memory record, and this form writes it only from the OK handler.
    ''' </summary>
    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        If objExMarginPosition.Position5 Then
            objExMarginPosition.Position5 = False
            btn5.ForeColor = Color.Black
        Else
            objExMarginPosition.Position5 = True
            btn5.ForeColor = Color.Red
        End If
    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        If objExMarginPosition.Position6 Then
            objExMarginPosition.Position6 = False
            btn6.ForeColor = Color.Black
        Else
            objExMarginPosition.Position6 = True
            btn6.ForeColor = Color.Red
        End If
    End Sub
    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        If objExMarginPosition.Position7 Then
            objExMarginPosition.Position7 = False
            btn7.ForeColor = Color.Black
        Else
            objExMarginPosition.Position7 = True
            btn7.ForeColor = Color.Red
        End If
    End Sub
    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        If objExMarginPosition.Position8 Then
            objExMarginPosition.Position8 = False
            btn8.ForeColor = Color.Black
        Else
            objExMarginPosition.Position8 = True
            btn8.ForeColor = Color.Red
        End If
    End Sub

    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        If objExMarginPosition.Position9 Then
            objExMarginPosition.Position9 = False
            btn9.ForeColor = Color.Black
        Else
            objExMarginPosition.Position9 = True
            btn9.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Last of the ten handlers. Button 10 maps to Position10, the highest flag with a button on
    ''' this form.
    ''' </summary>
    Private Sub btn10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10.Click
        If objExMarginPosition.Position10 Then
            objExMarginPosition.Position10 = False
            btn10.ForeColor = Color.Black
        Else
            objExMarginPosition.Position10 = True
            btn10.ForeColor = Color.Red
        End If

    End Sub


End Class
