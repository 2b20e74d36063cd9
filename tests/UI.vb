Imports System.Threading

''' <summary>
''' The program's windows run on one thread with its own message loop, as under the application
''' framework; each test hands its steps to that thread through Run.
''' </summary>
Public NotInheritable Class UI
    Private Shared Invoker As Control

    Private Shared Sub Start()
        Dim Ready As New ManualResetEvent(False)
        Dim WindowThread As New Thread(Sub()
                                           Invoker = New Control()
                                           Invoker.CreateControl()
                                           Ready.Set()
                                           Application.Run()
                                       End Sub)
        WindowThread.IsBackground = True
        WindowThread.SetApartmentState(ApartmentState.STA)
        WindowThread.Start()
        Ready.WaitOne()
    End Sub

    ''' <summary>
    ''' Runs Action on the window thread. While it runs, each message box that opens is answered
    ''' with the button whose text is Answer; the texts of the boxes are returned.
    ''' </summary>
    Public Shared Function Run(ByVal Action As Action, Optional ByVal Answer As String = "OK") As List(Of String)
        Dim Failure As Exception = Nothing
        Dim Seen As New List(Of String)
        If Invoker Is Nothing Then Start()
        Invoker.Invoke(New MethodInvoker(
            Sub()
                Dim Watch As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler Watch.Tick, Sub() AnswerMessageBoxes(Answer, Seen)
                Watch.Start()
                Try
                    Action()
                Catch ex As Exception
                    Failure = ex
                Finally
                    Watch.Dispose()
                End Try
            End Sub))
        If Failure IsNot Nothing Then Throw New Exception(Failure.ToString(), Failure)
        Return Seen
    End Function

    Private Shared Sub AnswerMessageBoxes(ByVal Answer As String, ByVal Seen As List(Of String))
        For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not Box.GetType().Name.Contains("MessageBox") Then Continue For
            Dim Text = Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Seen.Add(If(Text Is Nothing, Box.Text, CStr(Text.GetValue(Box))))
            For Each Button As Button In Box.Controls.OfType(Of Button)()
                If Button.Text.Replace("&", "") = Answer Then Button.PerformClick() : Exit For
            Next
        Next
    End Sub

    ''' <summary>
    ''' Form1 as the program starts it: shown once, its Load opens the database and the settings.
    ''' </summary>
    Public Shared Function Main() As DigitalExpress.Form1
        Dim Window As DigitalExpress.Form1 = Nothing
        Run(Sub()
                Window = DigitalExpress.My.MyProject.Forms.Form1
                If Not Window.Visible Then Window.Show()
            End Sub)
        Return Window
    End Function

    ''' <summary>
    ''' Runs Body with the settings kept in a new, empty Settings file, then puts the program's back.
    ''' </summary>
    Public Shared Sub WithSettingsFile(ByVal Body As Action)
        Dim Saved = iniFileName
        iniFileName = IO.Path.Combine(IO.Path.GetTempPath(), "de-settings-" & Guid.NewGuid().ToString() & ".ini")
        Try
            Body()
        Finally
            IO.File.Delete(iniFileName)
            iniFileName = Saved
        End Try
    End Sub

    ''' <summary>
    ''' Lets the window thread handle what is queued for it, e.g. layout after text was added.
    ''' </summary>
    Public Shared Sub Pump()
        Application.DoEvents()
    End Sub
End Class
