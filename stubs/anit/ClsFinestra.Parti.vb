' Stand-in for the maker's shared library it.anit.base (not available here): the window's values that come from its
' shutter and shading (U with closed shutter, corrected U, g_tot), and the link from a part back to its window.

Namespace Global.it.anit.base

    Partial Public Class ClsFinestra

        ''' <summary>Share of the time the shutter is closed (UNI/TS 11300-1).</summary>
        Public Const FrazChiusura As Double = 0.6

        ''' <summary>U_w,shut = 1 / (1/U_w + ΔR) (UNI EN ISO 10077-1).</summary>
        Public ReadOnly Property Ushut As Double
            Get
                If U <= 0 Then Return 0
                Return 1 / (1 / U + Oscur.DeltaR)
            End Get
        End Property

        ''' <summary>U_w,corr = U_w,shut·f_shut + U_w·(1 − f_shut) (UNI/TS 11300-1).</summary>
        Public ReadOnly Property Ucorr As Double
            Get
                Return Ushut * FrazChiusura + U * (1 - FrazChiusura)
            End Get
        End Property

        ''' <summary>g_tot = g_gl·F_shut, with g_gl = 0.9·g_gl,n; g_tot = g_gl without shading.</summary>
        Public ReadOnly Property GglSh As Double
            Get
                Return 0.9 * Ggln * If(Scherm.TipoCalc > 0, Scherm.Fshut, 1)
            End Get
        End Property

        ' Joints and shading need their window's frame and glazing: every window is listed here (weakly), so a part
        ' finds the window that holds it now, whatever replaced it (CreaCopia, opening).
        Private Shared ReadOnly elenco As New List(Of WeakReference)

        Private Sub Elenca()
            SyncLock elenco
                elenco.RemoveAll(Function(w) Not w.IsAlive)
                elenco.Add(New WeakReference(Me))
            End SyncLock
        End Sub

        ''' <summary>The window whose glass joint or shading is the given part (Nothing if none).</summary>
        Friend Shared Function Di(parte As Object) As ClsFinestra
            SyncLock elenco
                For Each w As WeakReference In elenco
                    Dim f As ClsFinestra = TryCast(w.Target, ClsFinestra)
                    If f IsNot Nothing AndAlso (f.GiuntoTrasp Is parte OrElse f.Scherm Is parte) Then Return f
                Next
            End SyncLock
            Return Nothing
        End Function
    End Class

End Namespace
