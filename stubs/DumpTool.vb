' Part of the exp and imp stand-ins for Oracle's export and import tools (see exp/Exp.vb and
' imp/Imp.vb): reads their arguments and logs on through the stand-in OracleConnection.
Imports System.Collections.Generic

Module DumpTool

    Public Const DumpHeader As String = "EDO STAND-IN EXPORT DUMP"

    ' The first argument without "=" is the logon, user/password@instance, kept as USERID as in a parfile.
    ' Every other argument is KEY=VALUE; a PARFILE's lines are read in its place.
    Public Function ReadParameters(ByVal args() As String) As Dictionary(Of String, String)
        Dim objParams As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        AddParameters(objParams, args)
        Return objParams
    End Function

    Private Sub AddParameters(ByVal objParams As Dictionary(Of String, String), ByVal args As IEnumerable(Of String))
        For Each strArg As String In args
            Dim nPos As Integer = strArg.IndexOf("="c)
            If nPos < 0 Then
                If strArg.Trim() <> "" Then objParams("USERID") = strArg.Trim()
            Else
                Dim strKey As String = strArg.Substring(0, nPos).Trim()
                Dim strValue As String = strArg.Substring(nPos + 1).Trim().Trim(""""c)
                If String.Compare(strKey, "PARFILE", True) = 0 Then
                    AddParameters(objParams, IO.File.ReadAllLines(strValue))
                Else
                    objParams(strKey) = strValue
                End If
            End If
        Next
    End Sub

    Public Function GetParameter(ByVal objParams As Dictionary(Of String, String), ByVal strKey As String, ByVal strDefault As String) As String
        Dim strValue As String = Nothing
        If objParams.TryGetValue(strKey, strValue) Then Return strValue
        Return strDefault
    End Function

    ' Returns the user that logged on, or Nothing after reporting why the logon was refused.
    Public Function Logon(ByVal objParams As Dictionary(Of String, String)) As String
        Dim strLogon As String = GetParameter(objParams, "USERID", "")
        Dim nAt As Integer = strLogon.LastIndexOf("@"c)
        Dim strInstance As String = ""
        If nAt >= 0 Then
            strInstance = strLogon.Substring(nAt + 1)
            strLogon = strLogon.Substring(0, nAt)
        End If
        Dim nSlash As Integer = strLogon.IndexOf("/"c)
        Dim strPassword As String = ""
        If nSlash >= 0 Then
            strPassword = strLogon.Substring(nSlash + 1)
            strLogon = strLogon.Substring(0, nSlash)
        End If
        Dim objBuilder As New System.Data.Common.DbConnectionStringBuilder()
        objBuilder("Data Source") = strInstance
        objBuilder("User ID") = strLogon
        objBuilder("Password") = strPassword
        Dim objConnection As New System.Data.OracleClient.OracleConnection()
        objConnection.ConnectionString = objBuilder.ConnectionString
        Try
            objConnection.Open()
        Catch excp As Exception
            Console.Error.WriteLine(excp.Message)
            Return Nothing
        End Try
        objConnection.Close()
        Console.Error.WriteLine("Connected to " + strInstance + " as " + strLogon.ToUpper())
        Return strLogon.ToUpper()
    End Function

End Module
