' Converts paths between short and long forms: each wrapper sizes a StringBuilder from a
' DirectoryPathLength value, passes it to a same-named three-argument overload, and returns the
' buffer's text.
#Region "Imports"

Option Strict On
Option Explicit On
Imports System
Imports System.Text
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public Function GetShortPathName(ByVal strPath As String, Optional ByVal enumDirectoryPathLength As DirectoryPathLength = DirectoryPathLength.WindowsXP) As String
        ' The capacity and the length argument share one integer from the enum, WindowsXP by
        ' default; if the overload writes nothing, the buffer yields an empty string.
        Dim shortPath As StringBuilder = New StringBuilder(CInt(enumDirectoryPathLength))
        GetShortPathName(strPath, shortPath, CInt(enumDirectoryPathLength))
        Return shortPath.ToString
    End Function
    ''' <summary>
    ''' Works the same way as GetShortPathName, calling the long-form overload instead.
    ''' </summary>
    Public Function GetLongPathName(ByVal strPath As String, Optional ByVal enumDirectoryPathLength As DirectoryPathLength = DirectoryPathLength.WindowsXP) As String
        Dim longPath As StringBuilder = New StringBuilder(CInt(enumDirectoryPathLength))
        GetLongPathName(strPath, longPath, CInt(enumDirectoryPathLength))
        Return longPath.ToString
    End Function

End Class
