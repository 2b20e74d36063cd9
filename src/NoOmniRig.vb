Imports System.ComponentModel
Imports System.IO
Imports System.Net
''' <summary>
''' Downloads the Omni-Rig archive from its website into an OmniRig folder beside the application,
''' then unpacks it and starts the setup program. The download button clears or creates that folder
''' and starts an asynchronous download. Progress events drive the progress bar, and the completion
''' handler extracts and launches setup only when the download was neither cancelled nor failed.
''' ExtractZip reads the archive's central directory and writes each entry only if its resolved path
''' stays inside the base folder.
''' </summary>
Public Class NoOmniRig

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        Dim DF As String

        ' This path must match Zipfile in UnzipandInstall, which reopens the archive there.
        DF = Application.StartupPath & "\OmniRig\OmniRig.zip"
        ProgressBar1.Visible = True

        ' The folder has to exist and be emptied of old files before the download writes into it.
        SetupDirectory()

        StatusStrip.Text = "Downloading Omni-Rig"
        Using WC As New WebClient

            AddHandler WC.DownloadProgressChanged, AddressOf ShowDownloadProgress
            AddHandler WC.DownloadFileCompleted, AddressOf OnDownloadComplete

            WC.DownloadFileAsync(New Uri("https://www.dxatlas.com/OmniRig/Files/OmniRig.zip"), DF)
        End Using
    End Sub


    Private Sub OnDownloadComplete(ByVal sender As Object,
                                   ByVal e As AsyncCompletedEventArgs)
        ' Extraction and setup run only when the download was neither cancelled nor failed.
        If (Not e.Cancelled) AndAlso (e.Error Is Nothing) Then
            StatusStrip.Text = "Omni-Rig Download Success"
            ProgressBar1.Visible = False

            UnzipandInstall()
        Else
            MessageBox.Show("Omni-Rig Download failed" & vbNewLine & vbNewLine & e.Error.ToString)
            DebugLog("Omni-Rig Download Failed -->", e.Error.ToString)
        End If

    End Sub
    Private Sub ShowDownloadProgress(ByVal sender As Object, ByVal e As Net.DownloadProgressChangedEventArgs)
        ProgressBar1.Value = e.ProgressPercentage
        ' Lets the form repaint the bar while events keep arriving.
        Application.DoEvents()
    End Sub

    Private Sub SetupDirectory()
        Dim Path, FileName As String

        Path = Application.StartupPath & "\OmniRig"

        ' Any failing delete, create or attribute change is skipped silently, so a locked file
        ' simply stays.
        On Error Resume Next
        If IO.Directory.Exists(Path) Then
            ' Only top-level files are removed; subfolders are kept.
            For Each FileName In IO.Directory.GetFiles(Path)
                If IO.File.Exists(FileName) Then
                    IO.File.Delete(FileName)
                End If
            Next FileName
        Else
            MkDir(Path)
            ChDir(Path)
        End If
        ' Make sure everything has a normal attribute
        SetAttr(Path, FileAttribute.Normal)

    End Sub

    Private Sub UnzipandInstall()
        Dim loc, Zipfile As String
        Dim success As Boolean

        success = False
        loc = Application.StartupPath & "\OmniRig"
        Zipfile = Application.StartupPath & "\OmniRig\OmniRig.zip"

        ' True means no exception occurred, even if some entries were skipped.
        success = ExtractZip(Zipfile, loc)

        If success Then
            StatusStrip.Text = "Omnirig.zip unziped successfully"
            Process.Start(Application.StartupPath & "\OmniRig\OmniRigSetup.exe")
        Else
            StatusStrip.Text = "OmniRig.zip fialed to unzip properly"
        End If
    End Sub


    Public Shared Function ExtractZip(ByVal FileName As String, ByVal BaseFolder As String) As Boolean

        Try
            Using zip As ZipStorer = ZipStorer.Open(FileName, FileAccess.Read)
                Dim root As String = If(String.IsNullOrEmpty(BaseFolder), Directory.GetCurrentDirectory(), IO.Path.GetFullPath(BaseFolder))
                ' Both "C:\App\OmniRig" and "C:\App\OmniRig\" become "C:\App\OmniRig\", so the
                ' prefix check below cannot match a sibling such as "C:\App\OmniRigX".
                root = root.TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
                ' Read the central directory collection
                Dim dir As List(Of ZipStorer.ZipFileEntry) = zip.ReadCentralDir
                ' Extract every file that belongs inside the base folder
                For Each entry As ZipStorer.ZipFileEntry In dir
                    Dim target As String = IO.Path.GetFullPath(IO.Path.Combine(root, entry.FilenameInZip))
                    ' An entry like "..\x.exe" resolves outside root and is skipped without error.
                    If Not target.StartsWith(root, StringComparison.OrdinalIgnoreCase) Then
                        Continue For
                    End If
                    zip.ExtractFile(entry, target)
                Next
            End Using

            Return True
        Catch
            Return False
        End Try
    End Function

    Private Sub NoOmniRig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ProgressBar1.Visible = False

        ' The label is shown only when OmniNotfound is set.
        If OmniNotfound Then
            Label1.Visible = True
        Else
            Label1.Visible = False
        End If
    End Sub
End Class
