''' <summary>
''' Writes a shortened message into an object's text property and, when voice is set, plays an error
''' sound while ignoring playback errors.
''' </summary>
Module ModPrint
    Private sizeArr() As String = {"0", "17", "33", "16", "32", "49", "48"}

    Public Sub statusMessage(ByVal ob As Object, ByVal len As Integer, _
            ByVal st As String, ByVal voice As Boolean, ByVal LmR As String) 'L,M,R -2, -1, 0,1,2
        ob.text = shortenString(len, st, LmR)
        On Error Resume Next
        If voice Then My.Computer.Audio.Play(selfData & "\sound\error.wav")
    End Sub
End Module
