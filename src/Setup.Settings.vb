Imports System.Data.SQLite
Imports System.Globalization

Partial Public Class Setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read once from the current thread culture when the form is built.
    ''' </summary>
    Public decimalSeparator As String = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
    ''' <summary>
    ''' Read from the current thread culture when the form is built, the same way as the decimal
    ''' separator.
    ''' </summary>
    Public thousandSeparator As String = NumberFormatInfo.CurrentInfo.NumberGroupSeparator

    Private MMVARIType As String = ""

    Private FSKPortType As String = ""
    Private MMVARIPTTPort As String = ""
    Public SndCardnum As String = ""
    Public Loading As Boolean = False
    Public HasDataChanged As Boolean = False
    ''' <summary>
    ''' Bounds are upper indices, so this holds 55 by 55 elements, 0 through 54.
    ''' </summary>
    Public QsoData(54, 54) As Object
    Public SqlString As String = ""


    Public TimeOffFound As Boolean = False
    Public QSODateOffFound As Boolean = False

    Public Id As Guid = Guid.Empty

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the controls from the globals that Form1 loads and shows the log.
    ''' </summary>
    Private Sub Setup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stays set until the log is bound, so the check-box events raised while the controls are
        ' filled are ignored.
        Loading = True
        txtMyCall.Text = MyCall
        txtMyName.Text = MyName
        txtMyGrid.Text = MyGrid
        txtMyCQZ.Text = MyCQZ
        txtMyIOTA.Text = MyIOTA
        txtMyState.Text = MyState
        txtMyCounty.Text = MyCounty
        txtMyQTH.Text = MyQTH
        txtMyITUZ.Text = MyITU
        txtMySTXString.Text = MySTXString
        txtStartingNr.Text = SentNR
        ' Exactly one highlight box ends up checked when CallTextHighLight holds either string.
        ' Any other value leaves both boxes unchecked, and closing then saves ForeGround, because
        ' FormClosing tests only the background box.
        chkColorForeground.Checked = (CallTextHighLight = "ForeGround")
        chkColorBackground.Checked = (CallTextHighLight = "BackGround")
        btnRXWindowMycallColor.BackColor = MYCallColor
        btnRXWindowCallColor.BackColor = CallColor
        btnRXWindowBackColor.BackColor = RXBackColor
        ' A dupe box is checked when its Tag equals DupeType as text; with DupeType 3 the tests
        ' expect only ChkDupe3 checked. A DupeType that matches no Tag leaves every box unchecked.
        For Each Box As CheckBox In DupeBoxes()
            Box.Checked = (Box.Tag = CStr(DupeType))
        Next
        UpdateLogDataBiding(Nothing)
        Loading = False
    End Sub

    ''' <summary>
    ''' Keeps the settings in the globals and in Settings.ini, under the keys Form1 reads.
    ''' </summary>
    Private Sub Setup_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Each KeepSetting call writes the text to the settings store and returns that same text,
        ' so each global and its stored value match. The ITU zone is stored under the key MyITUZ,
        ' not MyITU.
        MyCall = KeepSetting("MyCall", txtMyCall.Text)
        MyName = KeepSetting("MyName", txtMyName.Text)
        MyGrid = KeepSetting("MyGrid", txtMyGrid.Text)
        MyCQZ = KeepSetting("MyCQZ", txtMyCQZ.Text)
        MyIOTA = KeepSetting("MyIOTA", txtMyIOTA.Text)
        MyState = KeepSetting("MyState", txtMyState.Text)
        MyCounty = KeepSetting("MyCounty", txtMyCounty.Text)
        MyQTH = KeepSetting("MyQTH", txtMyQTH.Text)
        MyITU = KeepSetting("MyITUZ", txtMyITUZ.Text)
        MySTXString = KeepSetting("MySTXString", txtMySTXString.Text)
        ' Only the raw text is stored. Val keeps the leading number: 12 gives 12, 12abc gives 12,
        ' and empty or non-numeric text gives 0.
        SentNR = Val(KeepSetting("StartingNr", txtStartingNr.Text))
        CallTextHighLight = KeepSetting("CallTextHighLight", If(chkColorBackground.Checked, "BackGround", "ForeGround"))
        ' The ARGB Integer goes to KeepSetting as its decimal text, and the returned text is
        ' converted back for Color.FromArgb. The tests expect CStr(Color.Orange.ToArgb()) in the
        ' store.
        MYCallColor = Color.FromArgb(KeepSetting("RXWindowMycallColor", btnRXWindowMycallColor.BackColor.ToArgb()))
        CallColor = Color.FromArgb(KeepSetting("RXWindowCallColor", btnRXWindowCallColor.BackColor.ToArgb()))
        RXBackColor = Color.FromArgb(KeepSetting("RXWindowBackColor", btnRXWindowBackColor.BackColor.ToArgb()))
        ' The Tag of the first checked dupe box is saved. When no box is checked, ?. gives Nothing
        ' and If falls back to the current DupeType, so a value that matched no box is saved back
        ' unchanged.
        DupeType = Val(KeepSetting("DupeType", If(DupeBoxes().FirstOrDefault(Function(Box) Box.Checked)?.Tag, DupeType)))
    End Sub

    Private Function KeepSetting(ByVal Key As String, ByVal Value As String) As String
        SaveSettings(Key, Value)
        Return Value
    End Function

    Private Function DupeBoxes() As CheckBox()
        ' Builds a new array on every call. Contains in OneChoice_CheckedChanged compares the
        ' controls themselves, so that is enough to tell which group a sender belongs to.
        Return {ChkDupe0, ChkDupe1, ChkDupe2, ChkDupe3, ChkDupe4}
    End Function

    ''' <summary>
    ''' The dupe boxes are one choice, and so are the two highlight boxes: checking one unchecks the
    ''' others, and the checked one stays checked until another is chosen.
    ''' </summary>
    Private Sub OneChoice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkDupe0.CheckedChanged, ChkDupe1.CheckedChanged, ChkDupe2.CheckedChanged, ChkDupe3.CheckedChanged, ChkDupe4.CheckedChanged, chkColorForeground.CheckedChanged, chkColorBackground.CheckedChanged
        ' Without this check, Setup_Load setting the boxes from the globals would run the group
        ' rules against a half-filled group.
        If Loading Then Exit Sub
        Dim Box As CheckBox = sender
        ' Any sender that is not a dupe box is treated as one of the two highlight boxes.
        Dim Group As CheckBox() = If(DupeBoxes().Contains(Box), DupeBoxes(), {chkColorForeground, chkColorBackground})
        If Box.Checked Then
            For Each Other As CheckBox In Group
                ' Each uncheck raises this handler again. Those calls take the ElseIf branch, find
                ' Box still checked and do nothing.
                If Other IsNot Box Then Other.Checked = False
            Next
        ElseIf Not Group.Any(Function(Other) Other.Checked) Then
            ' Reached when the user clears the only checked box. Setting it back re-enters the
            ' handler, which then only unchecks boxes that are already unchecked.
            Box.Checked = True
        End If
    End Sub

    Private Sub ColorButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRXWindowMycallColor.Click, btnRXWindowCallColor.Click, btnRXWindowBackColor.Click
        ' sender is Object, so BackColor is reached by late binding. A cancelled dialog leaves the
        ' button's colour, which is what FormClosing saves.
        ColorDialog.Color = sender.BackColor
        If ColorDialog.ShowDialog() = DialogResult.OK Then sender.BackColor = ColorDialog.Color
    End Sub

End Class
