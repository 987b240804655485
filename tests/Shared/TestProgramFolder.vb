' Test helper: a fresh copy of the laid-out program folder (bin/ at the root: databases and data folders)
' for one test, so a test reads and writes its own databases.
Imports System.IO

Public Module TestProgramFolder

    Public Function FreshProgramFolder() As String
        Dim sRoot As String = Path.GetDirectoryName(GetType(TestProgramFolder).Assembly.Location)
        Do Until File.Exists(Path.Combine(sRoot, "Suite.sln"))
            sRoot = Path.GetDirectoryName(sRoot.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim sSource As String = Path.Combine(sRoot, "bin")
        Dim sTarget As String = Path.Combine(Path.GetTempPath(), "suite-" & Guid.NewGuid().ToString("N"))
        For Each sDir As String In Directory.GetDirectories(sSource, "*", SearchOption.AllDirectories)
            Directory.CreateDirectory(sDir.Replace(sSource, sTarget))
        Next
        Directory.CreateDirectory(sTarget)
        For Each sFile As String In Directory.GetFiles(sSource, "*", SearchOption.AllDirectories)
            If Not sFile.EndsWith(".exe") AndAlso Not sFile.EndsWith(".dll") AndAlso Not sFile.EndsWith(".pdb") Then
                File.Copy(sFile, sFile.Replace(sSource, sTarget))
            End If
        Next
        Return sTarget
    End Function

End Module
