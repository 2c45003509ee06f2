' Stand-in for the game's installation: writes a small installation folder for the planner to read.
''' <summary>
''' GameInstall.Builder [installDir]: writes the stand-in installation to installDir (default
''' stubs/GameInstall beside this project) and prints what it wrote.
''' </summary>
Module Program
    Function Main(args As String()) As Integer
        Dim repoRoot As String = StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory)
        Dim installDir As String = If(args.Length > 0, Path.GetFullPath(args(0)), Path.Combine(repoRoot, "stubs", "GameInstall"))
        Dim standIn As New StandInInstall(repoRoot)
        For Each f In standIn.Write(installDir)
            Console.WriteLine(f)
        Next
        Return 0
    End Function
End Module
