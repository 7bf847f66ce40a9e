''' <summary>
''' Carries one tblFrameSideLightSize row as its id, Description and AssosiacId.
''' </summary>
Public Class dalFrameSideLightSize
    Public Property id() As Integer

    Public Property Description() As String

    Public Property AssosiacId() As String

End Class
