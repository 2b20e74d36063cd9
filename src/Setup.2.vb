Imports System.Data.SQLite
Imports System.Globalization

Partial Public Class Setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read once from the current thread culture when the form is built.
    ''' </summary>
    Public decimalSeparator As String = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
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

End Class
