' Stand-in for the VISA COM library (Ivi.Visa.Interop), written from its callers in src/. There is
' no instrument bus here: every resource it finds or opens reaches the one simulated PSW supply in
' PswSupply.vb, which answers from its own state.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Public Enum AccessMode
    NO_LOCK
End Enum

Public Class ResourceManager
    ''' <summary>The resource names matching a VISA expression ("?" one character, "*" repeats the one before).</summary>
    Public Function FindRsrc(expression As String) As String()
        Dim pattern As New Regex("^" & expression.Replace("?", ".") & "$", RegexOptions.IgnoreCase)
        Dim found As String() = PswSupply.ResourceNames.Where(Function(name) pattern.IsMatch(name)).ToArray()
        If found.Length = 0 Then Throw New COMException("VI_ERROR_RSRC_NFOUND: No resource matches " & expression)
        Return found
    End Function

    Public Function Open(resourceName As String, Optional mode As AccessMode = AccessMode.NO_LOCK) As Session
        If Not PswSupply.ResourceNames.Contains(resourceName, StringComparer.OrdinalIgnoreCase) Then
            Throw New COMException("VI_ERROR_RSRC_NFOUND: Insufficient location information or the requested device or resource is not present in the system.")
        End If
        Return New Session()
    End Function
End Class

''' <summary>An open session: each query leaves one reply line here until it is read.</summary>
Public Class Session
    Private ReadOnly replies As New Queue(Of String)
    Public Property TerminationCharacter As Integer = 10
    Public Property TerminationCharacterEnabled As Boolean

    ''' <summary>A line feed ends a message: each line of a write is run in turn.</summary>
    Friend Sub Write(command As String)
        For Each message As String In command.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim reply As String = PswSupply.Instance.Execute(message)
            If reply IsNot Nothing Then replies.Enqueue(reply & vbLf)
        Next
    End Sub

    Friend Function Read() As String
        If replies.Count = 0 Then Throw New COMException("VI_ERROR_TMO: A timeout occurred before the operation completed.")
        Return replies.Dequeue()
    End Function
End Class

Public Class FormattedIO488
    Public Property IO As Session

    Public Sub WriteString(data As String, Optional flushAndEnd As Boolean = True)
        IO.Write(data)
    End Sub

    Public Function ReadString() As String
        Return IO.Read()
    End Function

    Public Sub Close()
        IO = Nothing
    End Sub
End Class
