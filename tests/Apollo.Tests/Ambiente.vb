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
        If senzaAvvio.Add(frm) Then RemoveHandler frm.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), frm, "FrmMainApollo_Load"), EventHandler)
        Return frm
    End Function

    ''' <summary>Runs azione, which opens a modal dialog; rispondi answers it as a user would.</summary>
    Public Sub ConDialogo(azione As Action, rispondi As Action(Of Form))
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                               If d IsNot Nothing Then t.Stop() : rispondi(d)
                           End Sub
        t.Start()
        azione()
        t.Stop()
    End Sub

    ''' <summary>Runs azione under the Italian culture of the program's users: numbers are shown with a decimal comma.</summary>
    Public Sub InItaliano(azione As Action)
        Dim prima = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        Try
            azione()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = prima
        End Try
    End Sub

    ''' <summary>A mouse click in the middle of a shown grid's cell, as the grid receives a user's.</summary>
    Public Sub Clicca(grd As DataGridView, col As Integer, riga As Integer)
        Dim r = grd.GetCellDisplayRectangle(col, riga, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        For Each m In {"OnMouseDown", "OnMouseClick", "OnMouseUp"}
            GetType(DataGridView).GetMethod(m, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grd, {e})
        Next
    End Sub
End Module
