''' <summary>
''' The main window: the receive window, the call and report fields, the country line and the
''' menu.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Feeds receive window 0 with the characters that the modem hands on.
    ''' </summary>
    Public RxProcessing As DigitalProcessing

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeDb()
        MyCall = GetSettings("MyCall", "")
        MyName = GetSettings("MyName", "")
        MyGrid = GetSettings("MyGrid", "")
        MyCQZ = GetSettings("MyCQZ", "")
        MyIOTA = GetSettings("MyIOTA", "")
        MyState = GetSettings("MyState", "")
        MyCounty = GetSettings("MyCounty", "")
        MyQTH = GetSettings("MyQTH", "")
        MyITU = GetSettings("MyITUZ", "")
        MySTXString = GetSettings("MySTXString", "")
        ' Val yields 0 for a stored value that is not a number, so SentNr then starts at 0 instead
        ' of the default of 1.
        SentNR = Val(GetSettings("StartingNr", "1"))
        ' HighlightWords compares with "ForeGround" and "BackGround".
        CallTextHighLight = GetSettings("CallTextHighLight", "ForeGround")
        ' Colours are kept as ARGB integers.
        MYCallColor = Color.FromArgb(Val(GetSettings("RXWindowMycallColor", Color.Red.ToArgb())))
        CallColor = Color.FromArgb(Val(GetSettings("RXWindowCallColor", Color.Blue.ToArgb())))
        RXBackColor = Color.FromArgb(Val(GetSettings("RXWindowBackColor", Color.Silver.ToArgb())))
        DupeType = Val(GetSettings("DupeType", "1"))
        ' Only receive window 0 gets the stored back colour, matching the single window that
        ' RxProcessing feeds.
        rtfRX(0).BackColor = RXBackColor

        RestoreWindowPosition(Me)
        ' Both MMVARI_RxChar and rtfRX_MouseClick call into RxProcessing, so it is created and
        ' bound to this form before the click handler is attached.
        RxProcessing = New DigitalProcessing
        RxProcessing.InitHostForm(Me, 0)
        AddHandler rtfRX(0).MouseClick, AddressOf rtfRX_MouseClick
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        SaveWindowPosition(Me)
        CloseDb()
    End Sub

    ''' <summary>
    ''' Channel is ignored: every received character goes to receive window 0.
    ''' </summary>
    Private Sub MMVARI_RxChar(ByVal Channel As Integer, ByVal Character As String) Handles MMVARI.RxChar
        RxProcessing.RxComData(Character, 0)
    End Sub

    Private Sub rtfRX_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' A clicked word reaches txtCall only when IsValidCall accepts it, and setting the text
        ' raises txtCall_TextChanged, which runs the country lookup.
        Dim Word As String = RxProcessing.GetWordUnderMouse(rtfRX(0), e.X, e.Y)
        If IsValidCall(Word) Then txtCall.Text = Word
    End Sub

    Private Sub txtCall_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCall.TextChanged
        ' Runs on every keystroke as well as on each accepted click in the receive window.
        FindCountry(txtCall.Text)
    End Sub

    Private Sub mnuSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSetup.Click
        ' Setup opens modeless while About opens modal, so the log and import tools stay usable
        ' beside the main window.
        Setup.Show()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        About.ShowDialog()
    End Sub

    Private Sub mnuOmniRig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOmniRig.Click
        NoOmniRig.Show()
    End Sub
End Class
