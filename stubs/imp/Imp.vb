' Stand-in for Oracle's import tool imp.exe, which this machine lacks. It logs on through the
' stand-in OracleConnection, reads the dump file named by file= (expdat.dmp by default) that the
' exp stand-in wrote, and reports whose objects it imports into which user, taking FromUser and
' ToUser when they are given. Progress and result go to standard error; a refused logon, a
' missing file or a file that is not such a dump exits with 1.
Module Imp

    Function Main(ByVal args() As String) As Integer
        Dim objParams As Collections.Generic.Dictionary(Of String, String) = ReadParameters(args)
        Dim strUser As String = Logon(objParams)
        If strUser Is Nothing Then
            Return Failed("IMP-00058: ORACLE error encountered")
        End If
        Dim strFile As String = GetParameter(objParams, "FILE", "expdat.dmp")
        If Not IO.File.Exists(strFile) Then
            Return Failed("IMP-00002: failed to open " + strFile + " for read")
        End If
        Dim strLines() As String = IO.File.ReadAllLines(strFile)
        If strLines.Length < 2 OrElse strLines(0) <> DumpHeader OrElse Not strLines(1).StartsWith("USER=") Then
            Return Failed("IMP-00010: not a valid export file, header failed verification")
        End If
        Dim strOwner As String = strLines(1).Substring(5)
        Dim strFromUser As String = GetParameter(objParams, "FROMUSER", strOwner).ToUpper()
        If strFromUser <> strOwner Then
            Return Failed("IMP-00034: FromUser """ + strFromUser + """ not found in export file")
        End If
        Dim strToUser As String = GetParameter(objParams, "TOUSER", strFromUser).ToUpper()
        Console.Error.WriteLine("Export file created by EXPORT, exported by " + strOwner)
        Console.Error.WriteLine(". importing " + strFromUser + "'s objects into " + strToUser)
        Console.Error.WriteLine("Import terminated successfully without warnings.")
        Return 0
    End Function

    Private Function Failed(ByVal strMessage As String) As Integer
        Console.Error.WriteLine(strMessage + vbNewLine + "Import terminated unsuccessfully")
        Return 1
    End Function

End Module
