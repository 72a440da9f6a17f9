' Stand-in for Windows' WMI (System.Management) on machines without it: only the members that
' Main.SerialFriendlyNames calls. It answers the serial-port query with the Plug and Play devices
' of this machine, whose names it reads from a plain text file, one name a line; the variable
' RGB_PNP_DEVICES gives that file's path. Unset or missing, the machine has no such device.
Imports System.Collections.ObjectModel

Namespace System.Management

    Public Class ManagementObjectSearcher
        Implements IDisposable
        Private ReadOnly QueryText As String

        Public Sub New(ByVal queryString As String)
            QueryText = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim Found As New ManagementObjectCollection
            Dim ListFile As String = Environment.GetEnvironmentVariable("RGB_PNP_DEVICES")
            If Not QueryText.Contains("Win32_PnPEntity") OrElse String.IsNullOrEmpty(ListFile) OrElse Not IO.File.Exists(ListFile) Then Return Found
            For Each Line As String In IO.File.ReadAllLines(ListFile)
                If Line.Trim() <> "" Then Found.Add(New ManagementObject(Line.Trim()))
            Next
            Return Found
        End Function

        ' The searcher holds no connection between queries, so there is nothing to release.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits Collection(Of ManagementObject)
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            Clear()
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly Properties As New Dictionary(Of String, Object)

        Public Sub New(ByVal name As String)
            Properties("Name") = name
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName)
            End Get
        End Property
    End Class

End Namespace
