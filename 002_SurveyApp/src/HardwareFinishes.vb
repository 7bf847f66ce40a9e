''' <summary>
''' A form for entering a hardware finish. On load it clears the finish text box and gives it focus.
''' Save classifies the current item type, which it reads from AppUtility. Cancel tears the form
''' down. Errors in Save and Cancel are caught and shown in a message box as the error number
''' followed by its description.
''' </summary>
Public Class HardwareFinishes

#Region "Events"

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim rFinish As New dalFinishes
        Dim TblFinishes As New DataTable
        Dim dFinishes As New dalFinishesDA
        Dim vChangeDataSet As Boolean = False
        Try
            ' AppUtility.ItemType is held as text and parsed to an integer so it can be compared
            ' with ItemTypes. A non-numeric value throws and is reported by the Catch below.
            Select Case System.Int32.Parse(AppUtility.ItemType)
                Case ItemTypes.Door
                    vChangeDataSet = True
                    Exit Select
                Case ItemTypes.FireShutter
                    ' Fire shutter is the only listed type that sets the flag to False. Any type
                    ' not listed also leaves it at its initial False.
                    vChangeDataSet = False
                    Exit Select
                Case ItemTypes.OverheadDr
                    vChangeDataSet = True
                    Exit Select
                Case ItemTypes.PassDoor
                    vChangeDataSet = True
                    Exit Select
                Case ItemTypes.DoorFrame
                    vChangeDataSet = True
                    Exit Select
                Case ItemTypes.SlingDr
                    vChangeDataSet = True
                    Exit Select
                Case ItemTypes.Window
                    vChangeDataSet = True
                    Exit Select
                Case ItemTypes.WindowFrame
                    vChangeDataSet = True
                    Exit Select
            End Select
        Catch ex As Exception
            MsgBox(CStr(Err.Number) & Err.Description())
        End Try
    End Sub

    Public Sub LoadHingeFinishes()

    End Sub

    Public Sub LoadCloserFinishes()

    End Sub

    Private Sub HardwareFinishes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtFinishes.Text = ""
        Me.txtFinishes.Focus()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Dispose()
            Me.Close()
        Catch ex As Exception
            MsgBox(CStr(Err.Number) & Err.Description())
        End Try

    End Sub
#End Region

End Class
