Public Class MainWindowTests
    <Fact>
    Public Sub ReceivedCallsAreColouredByKind()
        Dim Main = UI.Main()
        UI.Run(Sub()
                   MyCall = "W1AW"
                   CallTextHighLight = "ForeGround"
                   DupeType = 1
                   Main.rtfRX(0).Clear()
                   Main.MMVARI.Receive("CQ DE W1AW K1ABC TEST ")
                   Dim Rx = Main.rtfRX(0)
                   Assert.Equal("CQ DE W1AW K1ABC TEST ", Rx.Text)
                   Rx.Select(Rx.Text.IndexOf("W1AW"), 1)
                   Assert.Equal(MYCallColor.ToArgb(), Rx.SelectionColor.ToArgb())
                   Rx.Select(Rx.Text.IndexOf("K1ABC"), 1)
                   Assert.Equal(CallColor.ToArgb(), Rx.SelectionColor.ToArgb())
               End Sub)
    End Sub
End Class
