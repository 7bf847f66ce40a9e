''' <summary>
''' Lets the user mark nine positions for the current facility (AppUtility.FacilityId), each shown
''' as a button bound to one Boolean, Position1 through Position9, on a single record. On load the
''' record is read, or created, inserted and read again, and each button's text turns red when its
''' flag is True and black when False. Clicking a numbered button flips its flag in memory and
''' recolours it. Nothing is stored until OK, which writes the whole record and closes only when the
''' update reports affected rows. objExMarginPosition is the state shared by loading, the toggles
''' and OK.
''' </summary>
Public Class DoorRow4ExcessiveMarginRH

    ''' <summary>
    ''' Replaced on load by the record stored for the facility; the toggles and OK act on whichever
    ''' instance it holds at the time.
    ''' </summary>
    Private objExMarginPosition As New dalExcessiveMarginPosition
    ''' <summary>
    ''' Data-access object used here for lookup by facility, insert and update of the record.
    ''' </summary>
    Private exMarginPositionDA As New dalExcessiveMarginPositionDA

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Positions 10 to 12 are set to False on every save, whatever values were loaded with the
        ' record.
        objExMarginPosition.Position10 = False
        objExMarginPosition.Position11 = False
        objExMarginPosition.Position12 = False


        ' The return value is treated as an affected-row count. When it is 0 or less the form
        ' stays open with the edits still in memory, so OK can be pressed again.
        If (exMarginPositionDA.Update(objExMarginPosition) > 0) Then
            Me.Close()
        End If
    End Sub

    Private Sub DoorRow4ExcessiveMargin_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadExMarginPositionsForFacilityOpening()
    End Sub
    Private Sub LoadExMarginPositionsForFacilityOpening()
        ' Looks up the record by the current facility id; Nothing means no record is stored yet.
        objExMarginPosition = exMarginPositionDA.GetByFacilityId(AppUtility.FacilityId)

        If Not IsNothing(objExMarginPosition) Then
            ' Each flag drives one button's colour. For example, Position3 = True with the other
            ' eight False gives btn3 red and the rest black.
            If objExMarginPosition.Position1 = True Then
                btn1.ForeColor = System.Drawing.Color.Red
            Else
                btn1.ForeColor = System.Drawing.Color.Black
            End If

            If objExMarginPosition.Position2 = True Then
                btn2.ForeColor = System.Drawing.Color.Red
            Else
                btn2.ForeColor = System.Drawing.Color.Black
            End If

            If objExMarginPosition.Position3 = True Then
                btn3.ForeColor = System.Drawing.Color.Red
            Else
                btn3.ForeColor = System.Drawing.Color.Black
            End If

            If objExMarginPosition.Position4 = True Then
                btn4.ForeColor = System.Drawing.Color.Red
            Else
                btn4.ForeColor = System.Drawing.Color.Black
            End If

            If objExMarginPosition.Position5 = True Then
                btn5.ForeColor = System.Drawing.Color.Red
            Else
                btn5.ForeColor = System.Drawing.Color.Black
            End If

            If objExMarginPosition.Position6 = True Then
                btn6.ForeColor = System.Drawing.Color.Red
            Else
                btn6.ForeColor = System.Drawing.Color.Black
            End If

            If objExMarginPosition.Position7 = True Then
                btn7.ForeColor = System.Drawing.Color.Red
            Else
                btn7.ForeColor = System.Drawing.Color.Black
            End If

            If objExMarginPosition.Position8 = True Then
                btn8.ForeColor = System.Drawing.Color.Red
            Else
                btn8.ForeColor = System.Drawing.Color.Black
            End If

            If objExMarginPosition.Position9 = True Then
                btn9.ForeColor = System.Drawing.Color.Red
            Else
                btn9.ForeColor = System.Drawing.Color.Black
            End If

        Else
            ' No record exists yet, so build one keyed to the facility with a new GUID string in
            ' AssosiacId. The position flags keep whatever values a new object starts with.
            objExMarginPosition = New dalExcessiveMarginPosition
            objExMarginPosition.FacilityId = AppUtility.FacilityId
            objExMarginPosition.AssosiacId = Guid.NewGuid().ToString()

            exMarginPositionDA.Insert(objExMarginPosition)
            ' Calls itself to read the inserted record back, so the field holds the stored copy
            ' and the buttons get coloured from it. The return value of Insert is not checked.
            LoadExMarginPositionsForFacilityOpening()
        End If

    End Sub

    Private Sub SaveData()

    End Sub

    Private Sub btn1_Click(sender As System.Object, e As System.EventArgs) Handles btn1.Click
        ' Flips the flag and keeps the colour in step with it, changing only the in-memory record.
        ' OK writes the change to storage.
        If objExMarginPosition.Position1 = True Then
            objExMarginPosition.Position1 = False
            btn1.ForeColor = System.Drawing.Color.Black
        Else
            objExMarginPosition.Position1 = True
            btn1.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub btn2_Click(sender As System.Object, e As System.EventArgs) Handles btn2.Click
        ' btn2 through btn9 repeat btn1's toggle, each on its own flag.
        If objExMarginPosition.Position2 = True Then
            objExMarginPosition.Position2 = False
            btn2.ForeColor = System.Drawing.Color.Black
        Else
            objExMarginPosition.Position2 = True
            btn2.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub btn3_Click(sender As System.Object, e As System.EventArgs) Handles btn3.Click
        If objExMarginPosition.Position3 = True Then
            objExMarginPosition.Position3 = False
            btn3.ForeColor = System.Drawing.Color.Black
        Else
            objExMarginPosition.Position3 = True
            btn3.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub btn4_Click(sender As System.Object, e As System.EventArgs) Handles btn4.Click
        If objExMarginPosition.Position4 = True Then
            objExMarginPosition.Position4 = False
            btn4.ForeColor = System.Drawing.Color.Black
        Else
            objExMarginPosition.Position4 = True
            btn4.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub btn5_Click(sender As System.Object, e As System.EventArgs) Handles btn5.Click
        If objExMarginPosition.Position5 = True Then
            objExMarginPosition.Position5 = False
            btn5.ForeColor = System.Drawing.Color.Black
        Else
            objExMarginPosition.Position5 = True
            btn5.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub btn6_Click(sender As System.Object, e As System.EventArgs) Handles btn6.Click
        If objExMarginPosition.Position6 = True Then
            objExMarginPosition.Position6 = False
            btn6.ForeColor = System.Drawing.Color.Black
        Else
            objExMarginPosition.Position6 = True
            btn6.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub btn7_Click(sender As System.Object, e As System.EventArgs) Handles btn7.Click
        If objExMarginPosition.Position7 = True Then
            objExMarginPosition.Position7 = False
            btn7.ForeColor = System.Drawing.Color.Black
        Else
            objExMarginPosition.Position7 = True
            btn7.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub btn8_Click(sender As System.Object, e As System.EventArgs) Handles btn8.Click
        If objExMarginPosition.Position8 = True Then
            objExMarginPosition.Position8 = False
            btn8.ForeColor = System.Drawing.Color.Black
        Else
            objExMarginPosition.Position8 = True
            btn8.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub btn9_Click(sender As System.Object, e As System.EventArgs) Handles btn9.Click
        ' Last of the toggles. Position9 is the highest flag shown on a button, while OK also
        ' writes Positions 10 to 12.
        If objExMarginPosition.Position9 = True Then
            objExMarginPosition.Position9 = False
            btn9.ForeColor = System.Drawing.Color.Black
        Else
            objExMarginPosition.Position9 = True
            btn9.ForeColor = System.Drawing.Color.Red
        End If
    End Sub
End Class
