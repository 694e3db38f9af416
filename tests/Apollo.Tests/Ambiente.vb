' Tests share the program's static state (connections, current project, default forms): run them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Opens the connections once per test run, behind the licence check, with the user archive in a new temporary folder.</summary>
Public Module Ambiente
    Private aperto As Boolean

    Public Sub Apri()
        If aperto Then Return
        AnitIO.percorsoDb = Path.Combine(Path.GetTempPath(), "ApolloTest" & Guid.NewGuid().ToString("N"))
        AnitIO.ApriConn()
        aperto = True
    End Sub
End Module
