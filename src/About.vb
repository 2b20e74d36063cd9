''' <summary>
''' Shows an about box: on load it sets tooltips and a caption built from the running application's
''' version, and three labels act as links. Each link label turns red while the pointer is over it
''' and goes back to MediumBlue when the pointer moves over the form itself. Clicking them opens a
''' mail message, shows an update notice or opens a web page. Handlers that have Try blocks pass
''' failures to DebugLog with the handler name, message and stack trace instead of raising them.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ToolTip.SetToolTip(Label3, "Send Email to Sample Author")
            ToolTip.SetToolTip(Label5, "Check for latest Update Here")
        
            Me.Text = "Digital Express"
            ' Application.ProductVersion comes from the assembly's version attributes, and vbCr
            ' puts the author line under the title line.
            Label1.Text = "Digital Express v. " & Application.ProductVersion & vbCr & "By: Sample Author"
        Catch ex As Exception
            DebugLog("Error-  About.Form_Load", ex.Message & " - " & ex.StackTrace)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Only Label6 has its own MouseLeave, so this form-level handler is what resets Label3 and
    ''' Label5; they stay red until the pointer reaches the form surface outside them.
    ''' </summary>
    Private Sub About_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Try
            Label5.ForeColor = Color.MediumBlue
            Label3.ForeColor = Color.MediumBlue
            Label6.ForeColor = Color.MediumBlue
        Catch ex As Exception
            DebugLog("Error-  About.MouseMove", ex.Message & " - " & ex.StackTrace)
            Exit Sub
        End Try
    End Sub

    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click
        Try
            ' Process.Start hands the mailto URI to the system's default mail handler; if that
            ' fails, for example because no handler is registered, the error is logged and the
            ' click does nothing more.
            Process.Start("mailto:support@author.example?subject=DigitalExpress")
        Catch ex As Exception
            DebugLog("Error-  About.Label3.Click", ex.Message & " - " & ex.StackTrace)

        End Try
    End Sub

    Private Sub Label3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove
        Try
            Label3.ForeColor = Color.Red
        Catch ex As Exception
            DebugLog("Error-  About.Label3.Mousemove", ex.Message & " - " & ex.StackTrace)

        End Try
    End Sub

    Private Sub Label5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' This is a fixed message, and no update check is made.
        MsgBox("No Updates at this time.", MsgBoxStyle.OkOnly, "Updates.")
    End Sub

    Private Sub Label5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseMove
        Label5.ForeColor = Color.Red
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Label6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseMove
        Label6.ForeColor = Color.Red
    End Sub

    Private Sub Label6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.Click
        Try
            ' The URL goes to the shell, which opens it in the default browser; failures are only
            ' logged.
            Process.Start("http://www.author.example/software/DigitalExpress/")
        Catch ex As Exception
            DebugLog("Error-  About.Label6.Click", ex.Message & " - " & ex.StackTrace)
            Exit Sub
        End Try

    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.MediumBlue
    End Sub
End Class
