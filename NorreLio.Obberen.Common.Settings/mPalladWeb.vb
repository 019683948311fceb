''' <summary>
''' Exposes two functions that each pass one of two private constant strings to clHash.Compute with
''' the SHA-384 option and return the resulting string; no state is kept between calls.
''' </summary>
Module mPalladWeb

    Private Const Vala As String = "<SERVER_ACCESS_SECRET>"
    Private Const Val2a As String = "<HOSTED_APPS_ACCESS_SECRET>"


    Friend Function PalladVal() As String
        Dim vHash As clHash
        vHash = New clHash()
        Return vHash.Compute(Vala, clHash.GenOp.ghdoSHA384)
    End Function
    Friend Function PalladVal2() As String
        Dim vHash As clHash
        vHash = New clHash()
        Return vHash.Compute(Val2a, clHash.GenOp.ghdoSHA384)
    End Function
End Module
