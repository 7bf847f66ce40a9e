Imports System.Threading

''' <summary>
''' Animates a progress bar until LoadingCondition is 1, closes, then runs Survey_Detail_Form on a
''' background STA thread.
''' </summary>
Public Class Loading

    Public LoadingCondition As Integer = 0

    Private Sub Loading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.callProcess()
        Dim childthread As New System.Threading.Thread(AddressOf openThread)
        childthread.IsBackground = True
        childthread.SetApartmentState(ApartmentState.STA)
        childthread.Start()
    End Sub

    Public Sub callProcess()
        ' Lets callProcess update ProgressBar1 from CallMainLoop's thread.
        Control.CheckForIllegalCrossThreadCalls = False
        For i As Integer = 1 To 20
            ProgressBar1.Value = (i * 5)
            ' Resetting to 1 lets Next resume at 2, so the bar cycles 10 to 100 until
            ' LoadingCondition is 1.
            If i = 20 Then i = 1
            If (LoadingCondition = 1) Then
                Exit For
            End If
            System.Threading.Thread.Sleep(200)
        Next
        Me.Process()
        Me.Close()
    End Sub

    Public Sub Process()

    End Sub

    Private Sub CallMainLoop()

        Dim childthread As New System.Threading.Thread(AddressOf Me.callProcess)
        childthread.Start()

    End Sub

    Public Sub openThread()
        Survey_Detail_Form.Show()
        Survey_Detail_Form.Focus()
        ' Gives the form its own message loop on this thread.
        Application.Run(Survey_Detail_Form)

    End Sub

End Class
