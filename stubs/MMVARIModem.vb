' Stand-in for the MMVARI sound-card modem (a device). It keeps the signal-to-noise reading per
' channel that StringSubs reads as wSN(0), and hands received text on one character at a time
' through RxChar. Receive stands for the sound card: it raises RxChar for each character it is given.
Public Class MMVARIModem
    Public wSN(3) As Single

    Public Event RxChar(ByVal Channel As Integer, ByVal Character As String)

    Public Sub Receive(ByVal Text As String, Optional ByVal Channel As Integer = 0)
        For Each c As Char In Text
            RaiseEvent RxChar(Channel, c)
        Next
    End Sub
End Class
