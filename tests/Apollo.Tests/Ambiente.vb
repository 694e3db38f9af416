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

    Private ReadOnly senzaAvvio As New HashSet(Of FrmMainApollo)

    ''' <summary>The main window as the program's forms reach it (this thread's My.Forms instance), without its start-up
    ''' Load, which would take the test host's command line for a project file to open.</summary>
    Public Function Principale() As FrmMainApollo
        Apri()
        Dim frm As FrmMainApollo = Apollo.My.MyProject.Forms.FrmMainApollo
        If senzaAvvio.Add(frm) Then RemoveHandler frm.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), frm, "FrmMainPan_Load"), EventHandler)
        Return frm
    End Function
End Module
