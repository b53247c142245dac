' Stand-in for System.Management (Mono's ManagementObjectSearcher.Get throws NotImplementedException).
' Built in place of the framework's assembly when not on Windows. The Win32_PnPEntity captions are
' the ones listed in the setting PNP_CAPTIONS (separated by ";"), filtered by the query's LIKE pattern.
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ManagementException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal caption As String)
            Properties("Caption") = caption
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private ReadOnly Query As String

        Public Sub New(ByVal scope As String, ByVal queryString As String)
            Query = queryString
        End Sub

        ''' <summary>Only "SELECT * FROM Win32_PnPEntity WHERE Caption like '...'" is understood.</summary>
        Public Function [Get]() As List(Of ManagementObject)
            Dim parts As Match = Regex.Match(Query, "^SELECT \* FROM Win32_PnPEntity WHERE Caption like '(.*)'$", RegexOptions.IgnoreCase)
            If Not parts.Success Then Throw New ManagementException("Invalid query: " & Query)
            Dim pattern As New Regex("^" & Regex.Escape(parts.Groups(1).Value).Replace("%", ".*").Replace("_", ".") & "$", RegexOptions.IgnoreCase)
            Return (Environment.GetEnvironmentVariable("PNP_CAPTIONS") & "").Split(";"c).
                Where(Function(caption) caption <> "" AndAlso pattern.IsMatch(caption)).
                Select(Function(caption) New ManagementObject(caption)).ToList()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
