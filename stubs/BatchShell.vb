' Stand-in for the Windows command interpreter that runs batch.bat (Form1.LoadAndGetData.vb,
' BtnGetData_Click). The program's unqualified Shell call resolves to this Module before
' Interaction.Shell, which cannot run a batch file under Mono. The batch lines run through /bin/sh
' with their backslashes as slashes and without the CR that PrintLine puts before each line end.
Module BatchShell

    Public Function Shell(ByVal PathName As String, ByVal Style As AppWinStyle, ByVal Wait As Boolean) As Integer
        Dim Script As String = System.IO.File.ReadAllText(Replace(Replace(PathName, Chr(34), ""), "\", "/"))
        Dim Start As New System.Diagnostics.ProcessStartInfo("/bin/sh")
        Start.UseShellExecute = False
        Start.RedirectStandardInput = True
        Dim Batch As System.Diagnostics.Process = System.Diagnostics.Process.Start(Start)
        Batch.StandardInput.Write(Replace(Replace(Script, vbCr, ""), "\", "/"))
        Batch.StandardInput.Close()
        If Wait Then Batch.WaitForExit()
        Return Batch.Id
    End Function

End Module
