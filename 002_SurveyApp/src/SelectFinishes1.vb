''' <summary>
''' Dialog form whose window title names a door hardware finishes row, chosen from the schedule type
''' passed to the constructor; the constructor stores that type and then sets the caption.
''' </summary>
Public Class SelectFinishes1
    Dim type As Integer
    Public Sub New(ByVal pType As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The type must be stored before SetCaption runs, because SetCaption reads this field.
        type = pType
        SetCaption()
    End Sub
    Private Sub SetCaption()
        ' A type matching none of these cases leaves the title the designer set.
        Select Case type
            Case frmDoorHardware.ScheduleType.Hinge
                Me.Text = "Row#1 - Hinge Finishes"
            Case frmDoorHardware.ScheduleType.Kick_Plate
                Me.Text = "Row#6 - Door Bottom Finishes"
            Case frmDoorHardware.ScheduleType.Latch
                Me.Text = "Row#4 - Exit Device Finishes"
            Case frmDoorHardware.ScheduleType.Lock
                Me.Text = "Row#3 - Locks Finishes"
            Case frmDoorHardware.ScheduleType.Pair_Hardware
                Me.Text = "Row#7 - Pair Hardware Finishes"
            Case frmDoorHardware.ScheduleType.Protection
                Me.Text = "Row#8 - Protection Finishes"
            Case frmDoorHardware.ScheduleType.Stop
                Me.Text = "Row#5 - Stops Finishes"
        End Select
    End Sub

    ''' <summary>
    ''' Load does no extra work.
    ''' </summary>
    Private Sub SelectFinishes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
