' Stand-in for Oracle's export tool exp.exe, which this machine lacks. It logs on through the
' stand-in OracleConnection and writes the dump file named by file= (expdat.dmp by default) in
' its working folder: a text file that records the exporting user and the options it was given.
' Progress and result go to standard error; a refused logon exits with 1.
Module Exp

    Function Main(ByVal args() As String) As Integer
        Dim objParams As Collections.Generic.Dictionary(Of String, String) = ReadParameters(args)
        Dim strUser As String = Logon(objParams)
        If strUser Is Nothing Then
            Console.Error.WriteLine("EXP-00056: ORACLE error encountered" + vbNewLine + "Export terminated unsuccessfully")
            Return 1
        End If
        Dim strFile As String = GetParameter(objParams, "FILE", "expdat.dmp")
        Console.Error.WriteLine("About to export " + strUser + "'s objects ...")
        Using objWriter As New IO.StreamWriter(strFile)
            objWriter.WriteLine(DumpHeader)
            objWriter.WriteLine("USER=" + strUser)
            For Each objParam As Collections.Generic.KeyValuePair(Of String, String) In objParams
                If String.Compare(objParam.Key, "USERID", True) <> 0 And String.Compare(objParam.Key, "FILE", True) <> 0 Then
                    objWriter.WriteLine(objParam.Key.ToUpper() + "=" + objParam.Value)
                End If
            Next
        End Using
        Console.Error.WriteLine(". exported " + strUser + "'s objects to " + strFile)
        Console.Error.WriteLine("Export terminated successfully without warnings.")
        Return 0
    End Function

End Module
