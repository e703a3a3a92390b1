' Stand-in for an Oracle server and Oracle's client library, which this machine lacks.
' It holds only the members that Easy Dump Oracle and the exp and imp stand-ins call: a logon
' is accepted when the connection string names a Data Source, a User ID and a Password, and
' is refused with an ORA- message when any of them is empty. No data is held or sent.
Public Class OracleConnection
    Inherits System.ComponentModel.Component

    Public Property ConnectionString As String = ""

    Public Sub Open()
        Dim objBuilder As New System.Data.Common.DbConnectionStringBuilder()
        objBuilder.ConnectionString = ConnectionString
        If Value(objBuilder, "Data Source") = "" Then
            Throw New InvalidOperationException("ORA-12154: TNS:could not resolve the connect identifier specified")
        End If
        If Value(objBuilder, "User ID") = "" Then
            Throw New InvalidOperationException("ORA-01017: invalid username/password; logon denied")
        End If
        If Value(objBuilder, "Password") = "" Then
            Throw New InvalidOperationException("ORA-01005: null password given; logon denied")
        End If
    End Sub

    ' Nothing is held open, so there is nothing to release.
    Public Sub Close()
    End Sub

    Private Shared Function Value(ByVal objBuilder As System.Data.Common.DbConnectionStringBuilder, ByVal strKey As String) As String
        Dim objValue As Object = Nothing
        If objBuilder.TryGetValue(strKey, objValue) Then
            Return CStr(objValue).Trim()
        End If
        Return ""
    End Function

End Class
