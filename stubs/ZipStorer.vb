' Stand-in for the ZipStorer zip class that NoOmniRig.ExtractZip uses. It holds only the
' members that the program calls and hands the work on to System.IO.Compression.
Imports System.IO
Imports System.IO.Compression

Public Class ZipStorer
    Implements IDisposable

    Public Structure ZipFileEntry
        Public FilenameInZip As String
    End Structure

    Private archive As ZipArchive

    Public Shared Function Open(ByVal FileName As String, ByVal Access As FileAccess) As ZipStorer
        Dim zip As New ZipStorer
        ' Access sets only the FileStream mode; the archive always opens read-only, so unlike
        ' ZipStorer this cannot add files.
        zip.archive = New ZipArchive(New FileStream(FileName, FileMode.Open, Access), ZipArchiveMode.Read)
        Return zip
    End Function

    Public Function ReadCentralDir() As List(Of ZipFileEntry)
        Dim entries As New List(Of ZipFileEntry)
        For Each item As ZipArchiveEntry In archive.Entries
            entries.Add(New ZipFileEntry With {.FilenameInZip = item.FullName})
        Next
        Return entries
    End Function

    Public Function ExtractFile(ByVal Entry As ZipFileEntry, ByVal FileName As String) As Boolean
        If Entry.FilenameInZip.EndsWith("/") Then
            Directory.CreateDirectory(FileName)
            Return True
        End If
        Directory.CreateDirectory(Path.GetDirectoryName(FileName))
        Using source As Stream = archive.GetEntry(Entry.FilenameInZip).Open(), target As FileStream = File.Create(FileName)
            source.CopyTo(target)
        End Using
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        archive.Dispose()
    End Sub
End Class
