''' <summary>
''' A licence registration, activation or check that failed; the message is shown to the user.
''' </summary>
Public Class SoftwareActivationException
    Inherits Exception

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub

End Class
