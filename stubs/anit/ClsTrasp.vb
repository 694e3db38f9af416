' Stand-in for the maker's shared library it.anit.base (not available here): glazing, panes and gaps.
' U_g by UNI EN 673 (surface resistances by UNI EN ISO 6946), g_gl,n by UNI EN 410.
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    ''' <summary>A pane: thickness in metres, solar tau and rho (same on both sides), emissivities of its two faces.</summary>
    Public Class ClsVetro
        Public Property Descr As String = ""
        Public Property Spess As Double
        Public Property Lambda As Double = 1
        Public Property tau As Double
        Public Property rho As Double
        Public Property epsInt As Double = 0.837
        Public Property epsEst As Double = 0.837

        ''' <summary>Reads the current row of a vetri table (library or user); a single eps column serves both faces.</summary>
        Public Sub Apri(dr As IDataReader)
            Dim col = Function(c As String) As Double
                          For i = 0 To dr.FieldCount - 1
                              If String.Equals(dr.GetName(i), c, StringComparison.OrdinalIgnoreCase) Then Return If(IsDBNull(dr(i)), 0, CDbl(dr(i)))
                          Next
                          Return Double.NaN
                      End Function
            Descr = dr("descr").ToString
            Spess = col("spess")
            tau = col("tau")
            rho = col("rho")
            Lambda = col("lambda")
            ' EN 673: soda-lime glass conducts 1.0 W/mK when the row gives no value.
            If Not Lambda > 0 Then Lambda = 1
            epsInt = col("epsInt")
            epsEst = col("epsEst")
            If Double.IsNaN(epsInt) Then epsInt = col("eps")
            If Double.IsNaN(epsEst) Then epsEst = col("eps")
        End Sub

        ''' <summary>Adds the pane to the user's glass (vetri, provDato 'UTE') with the next free ID.</summary>
        Public Sub Salva(cnn As SQLiteConnection)
            Using cmd As New SQLiteCommand("INSERT INTO vetri (ID, provDato, descr, spess, tau, rho, lambda, epsInt, epsEst) " &
                                           "SELECT IFNULL(MAX(ID), 0) + 1, 'UTE', @descr, @spess, @tau, @rho, @lambda, @epsInt, @epsEst FROM vetri", cnn)
                With cmd.Parameters
                    .AddWithValue("@descr", Descr)
                    .AddWithValue("@spess", Spess)
                    .AddWithValue("@tau", tau)
                    .AddWithValue("@rho", rho)
                    .AddWithValue("@lambda", Lambda)
                    .AddWithValue("@epsInt", epsInt)
                    .AddWithValue("@epsEst", epsEst)
                End With
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Friend Function Copia() As ClsVetro
            Return CType(MemberwiseClone(), ClsVetro)
        End Function
    End Class

    ''' <summary>Gap nr between pane nr and pane nr+1: a gas (R by UNI EN 673) or a typed resistance (IDgas 0).</summary>
    Public Class ClsIntGas
        ' Gas at 10 °C (UNI EN 673): density kg/m3, viscosity kg/(m s), conductivity W/(m K), specific heat J/(kg K).
        Private Shared ReadOnly Gas As Double()() = {
            New Double() {1.232, 0.00001761, 0.02496, 1008},
            New Double() {1.699, 0.00002164, 0.01684, 519},
            New Double() {6.36, 0.00001459, 0.01275, 614},
            New Double() {3.56, 0.000024, 0.009, 245}}
        Private Shared ReadOnly NomeGas As String() = {"Aria", "Argon", "SF6", "Krypton"}

        Public Property Descr As String = ""
        Public Property Spess As Double
        Friend Owner As ClsTrasp
        Friend Nr As Integer
        Private mR As Double
        Private mIDgas As Integer

        ''' <summary>0 typed R, 1 air, 2 argon, 3 SF6, 4 krypton; a gas names the gap.</summary>
        Public Property IDgas As Integer
            Get
                Return mIDgas
            End Get
            Set(value As Integer)
                mIDgas = value
                If value > 0 Then Descr = NomeGas(value - 1)
            End Set
        End Property

        ''' <summary>m²K/W: computed for a gas (with the faces and tilt of the owner glazing), else the typed value.</summary>
        Public Property R As Double
            Get
                If mIDgas > 0 Then Return Rcalc(Owner.DeltaT(Nr))
                Return mR
            End Get
            Set(value As Double)
                mR = value
            End Set
        End Property

        ''' <summary>1/(h_g + h_r) at the temperature difference dT across the gap (UNI EN 673).</summary>
        Friend Function Rcalc(dT As Double) As Double
            If Spess <= 0 Then Return 0
            Const Tm As Double = 283
            Dim g = Gas(mIDgas - 1)
            Dim incl As Double = Owner.Incl, e1 As Double = Owner.Vetro(Nr).epsInt, e2 As Double = Owner.Vetro(Nr + 1).epsEst
            ' Nu = A (Gr Pr)^n: vertical A 0.035 n 0.38, 45° A 0.10 n 0.31, horizontal A 0.16 n 0.28 (heat flow up),
            ' linear in the tilt between them.
            Dim A, n As Double
            If incl >= 45 Then
                A = 0.1 + (0.035 - 0.1) * (incl - 45) / 45 : n = 0.31 + (0.38 - 0.31) * (incl - 45) / 45
            Else
                A = 0.16 + (0.1 - 0.16) * incl / 45 : n = 0.28 + (0.31 - 0.28) * incl / 45
            End If
            Dim Gr As Double = 9.81 * Spess ^ 3 * dT * g(0) ^ 2 / (Tm * g(1) ^ 2)
            Dim Pr As Double = g(1) * g(3) / g(2)
            Dim Nu As Double = Math.Max(1, A * (Gr * Pr) ^ n)
            Dim hr As Double = 4 * 0.0000000567 * Tm ^ 3 / (1 / e1 + 1 / e2 - 1)
            Return 1 / (Nu * g(2) / Spess + hr)
        End Function

        Friend Function Copia(o As ClsTrasp) As ClsIntGas
            Dim c = CType(MemberwiseClone(), ClsIntGas)
            c.Owner = o
            Return c
        End Function
    End Class

    ''' <summary>The glazing: panes 1 (outside) .. NrVetri (inside) and the gaps between them.</summary>
    Public Class ClsTrasp
        Inherits ClsInvolucro

        Private mVetri As New List(Of ClsVetro)
        Private mGas As New List(Of ClsIntGas)
        Private mNr As Byte
        Private mU, mG, mArea As Double

        Public Sub New()
            NrVetri = 1
        End Sub

        ''' <summary>Number of panes; panes and gaps up to that number exist right after the set.</summary>
        Public Property NrVetri As Byte
            Get
                Return mNr
            End Get
            Set(value As Byte)
                mNr = value
                While mVetri.Count < value
                    mVetri.Add(New ClsVetro)
                End While
                While mGas.Count < value - 1
                    mGas.Add(New ClsIntGas With {.Owner = Me, .Nr = mGas.Count + 1})
                End While
            End Set
        End Property

        Public Property Vetro(i As Integer) As ClsVetro
            Get
                Return mVetri(i - 1)
            End Get
            Set(value As ClsVetro)
                mVetri(i - 1) = value
            End Set
        End Property

        Public ReadOnly Property IntGas(i As Integer) As ClsIntGas
            Get
                Return mGas(i - 1)
            End Get
        End Property

        Public Property BcalcU As Boolean = True
        Public Property BcalcG As Boolean = True
        ''' <summary>Tilt in degrees: 0 horizontal, 90 vertical.</summary>
        Public Property Incl As Double = 90

        Public ReadOnly Property Rse As Double
            Get
                Return 0.04
            End Get
        End Property

        ''' <summary>UNI EN ISO 6946: 0.13 for heat flowing within 30° of horizontal (tilt 60°..90°), else 0.10 (upward).</summary>
        Public ReadOnly Property Rsi As Double
            Get
                Return If(Incl >= 60, 0.13, 0.1)
            End Get
        End Property

        ''' <summary>U_g, W/m²K: 1/(Rse + sum of s/lambda + sum of gap R + Rsi) when BcalcU, else the typed value.</summary>
        Public Property U As Double
            Get
                If Not BcalcU Then Return mU
                Dim r As Double = Rse + Rsi
                For i = 1 To mNr
                    r += Vetro(i).Spess / Vetro(i).Lambda
                    If i < mNr Then r += IntGas(i).R
                Next
                Return 1 / r
            End Get
            Set(value As Double)
                mU = value
            End Set
        End Property

        ''' <summary>g_gl,n = tau_e + q_i (UNI EN 410) when BcalcG, else the typed value.</summary>
        Public Property Ggln As Double
            Get
                Return If(BcalcG, Tau + Q, mG)
            End Get
            Set(value As Double)
                mG = value
            End Set
        End Property

        ''' <summary>g_gl = 0.9 g_gl,n (UNI/TS 11300-1).</summary>
        Public ReadOnly Property Ggl As Double
            Get
                Return 0.9 * Ggln
            End Get
        End Property

        ''' <summary>Direct solar transmittance tau_e of the stack.</summary>
        Public ReadOnly Property Tau As Double
            Get
                Dim t As Double
                Assorbimenti(t)
                Return t
            End Get
        End Property

        ''' <summary>Secondary heat transfer factor q_i (UNI EN 410, h_e 23, h_i 8 W/m²K): each pane's absorbed share
        ''' times the resistance from outside to that pane over the total.</summary>
        Public ReadOnly Property Q As Double
            Get
                Dim t As Double
                Dim a = Assorbimenti(t)
                Dim rp = Function(k As Integer) Vetro(k).Spess / Vetro(k).Lambda * If(k = 1 OrElse k = mNr, 1, 0.5)
                Dim rk(mNr) As Double
                rk(1) = 1 / 23
                For k = 2 To mNr
                    rk(k) = rk(k - 1) + rp(k - 1) + IntGas(k - 1).R + rp(k)
                Next
                Dim q0 As Double
                For k = 1 To mNr
                    q0 += a(k) * rk(k)
                Next
                Return q0 / (rk(mNr) + 1 / 8)
            End Get
        End Property

        Public Property Area As Double
            Get
                Return mArea
            End Get
            Set(value As Double)
                mArea = value
                AvvisaArea()
            End Set
        End Property

        ''' <summary>Solar absorptance of each pane (1-based) in the stack, and tau_e: forward (F) and backward (B)
        ''' fluxes reaching each pane, repeated until the inter-reflections settle.</summary>
        Private Function Assorbimenti(ByRef tauE As Double) As Double()
            Dim F(mNr), B(mNr + 1), a(mNr) As Double
            F(1) = 1
            For giro = 1 To 30
                For k = 2 To mNr
                    F(k) = Vetro(k - 1).tau * F(k - 1) + Vetro(k - 1).rho * B(k - 1)
                Next
                For k = mNr - 1 To 1 Step -1
                    B(k) = Vetro(k + 1).tau * B(k + 1) + Vetro(k + 1).rho * F(k + 1)
                Next
            Next
            For k = 1 To mNr
                a(k) = (1 - Vetro(k).tau - Vetro(k).rho) * (F(k) + B(k))
            Next
            tauE = Vetro(mNr).tau * F(mNr)
            Return a
        End Function

        ''' <summary>Temperature difference across gap nr: 15 K in all, shared by the gaps in proportion to their R.</summary>
        Friend Function DeltaT(nr As Integer) As Double
            Dim n As Integer = mNr - 1
            If n < 2 Then Return 15
            Dim dt(n - 1), r(n - 1) As Double
            For k = 0 To n - 1 : dt(k) = 15 / n : Next
            For giro = 1 To 10
                For k = 0 To n - 1
                    r(k) = If(mGas(k).IDgas > 0, mGas(k).Rcalc(dt(k)), mGas(k).R)
                Next
                If r.Sum() <= 0 Then Exit For
                For k = 0 To n - 1 : dt(k) = 15 * r(k) / r.Sum() : Next
            Next
            Return dt(nr - 1)
        End Function

        Protected Overrides Function CreaCopia() As ClsInvolucro
            Dim c = CType(MyBase.CreaCopia(), ClsTrasp)
            c.mVetri = mVetri.Select(Function(v) v.Copia()).ToList()
            c.mGas = mGas.Select(Function(x) x.Copia(c)).ToList()
            Return c
        End Function

        Public Shadows Function Clone() As ClsTrasp
            Return CType(CreaCopia(), ClsTrasp)
        End Function

        ''' <summary>The glazing archive: finTrasp (saving by description is the element's, ClsInvolucro.Archivio.vb).</summary>
        Protected Overrides ReadOnly Property TabellaArch As String
            Get
                Return "finTrasp"
            End Get
        End Property

        Protected Overrides Sub ScriviArch(cnn As SQLiteConnection, ID As Integer)
            SalvaDb(cnn, ID)
        End Sub

        ''' <summary>Opens a glazing of the user archive (its own tilt and calculation flags; the area stays the window's).</summary>
        Public Sub Apri(cnn As SQLiteConnection, ID As Integer)
            ApriDb(cnn, ID, False)
        End Sub

        ''' <summary>Writes the glazing of window ID into the project file.</summary>
        Public Overloads Sub Salva(cnn As OleDbConnection, ID As Integer)
            SalvaDb(cnn, ID)
        End Sub

        ''' <summary>Rewrites the rows of ID in finTrasp, finTraspCalc, finTraspVetri (panes) and finTraspGas (gaps).</summary>
        Public Sub SalvaDb(cnn As IDbConnection, ID As Integer)
            For Each tabella In {"finTrasp", "finTraspCalc", "finTraspVetri", "finTraspGas"}
                Esegui(cnn, $"DELETE FROM {tabella} WHERE ID=?", ID)
            Next
            Esegui(cnn, "INSERT INTO finTrasp (ID, descr, nrVetri, Ug, g) VALUES (?,?,?,?,?)", ID, Descr, CInt(mNr), U, Ggln)
            Esegui(cnn, "INSERT INTO finTraspCalc (ID, bCalcU, bCalcG, incl, area) VALUES (?,?,?,?,?)", ID, BcalcU, BcalcG, Incl, mArea)
            For i = 1 To mNr
                With Vetro(i)
                    Esegui(cnn, "INSERT INTO finTraspVetri (ID, nr, descr, spess, lambda, tau, rho, epsInt, epsEst) VALUES (?,?,?,?,?,?,?,?,?)",
                           ID, i, .Descr, .Spess, .Lambda, .tau, .rho, .epsInt, .epsEst)
                End With
            Next
            For i = 1 To mNr - 1
                With IntGas(i)
                    Esegui(cnn, "INSERT INTO finTraspGas (ID, nr, descr, spess, R, IDgas) VALUES (?,?,?,?,?,?)", ID, i, .Descr, .Spess, .R, .IDgas)
                End With
            Next
        End Sub

        ''' <summary>Reads the glazing of ID with its panes and gaps; bArea False keeps the current area.</summary>
        Public Sub ApriDb(cnn As IDbConnection, ID As Integer, Optional bArea As Boolean = True)
            Using cmd = Comando(cnn, "SELECT * FROM finTrasp WHERE ID=?", ID), dr = cmd.ExecuteReader()
                If Not dr.Read() Then Exit Sub
                Descr = dr("descr").ToString
                NrVetri = CByte(dr("nrVetri"))
                mU = CDbl(dr("Ug"))
                mG = CDbl(dr("g"))
            End Using
            Using cmd = Comando(cnn, "SELECT * FROM finTraspCalc WHERE ID=?", ID), dr = cmd.ExecuteReader()
                ' Without this row (older files) the stored Ug and g are kept as typed values.
                Dim b As Boolean = dr.Read()
                BcalcU = b AndAlso CBool(dr("bCalcU"))
                BcalcG = b AndAlso CBool(dr("bCalcG"))
                If b Then Incl = CDbl(dr("incl"))
                If b AndAlso bArea Then Area = CDbl(dr("area"))
            End Using
            Using cmd = Comando(cnn, "SELECT * FROM finTraspVetri WHERE ID=? ORDER BY nr", ID), dr = cmd.ExecuteReader()
                While dr.Read()
                    Dim v As New ClsVetro
                    v.Apri(dr)
                    Vetro(CInt(dr("nr"))) = v
                End While
            End Using
            Using cmd = Comando(cnn, "SELECT * FROM finTraspGas WHERE ID=? ORDER BY nr", ID), dr = cmd.ExecuteReader()
                While dr.Read()
                    With IntGas(CInt(dr("nr")))
                        .IDgas = CInt(dr("IDgas"))
                        .Descr = dr("descr").ToString
                        .Spess = CDbl(dr("spess"))
                        .R = CDbl(dr("R"))
                    End With
                End While
            End Using
        End Sub
    End Class

End Namespace
