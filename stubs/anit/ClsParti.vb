' Stand-in for the maker's shared library it.anit.base (not available here): frame, joints, shutter and shading of a window.
' Values: UNI/TS 11300-1 (frames, shading factors, shutter time share), UNI EN ISO 10077-1 annexes D, E and G, UNI EN 13363-1.
' Each part is saved keyed by the window ID (tables of src/Data/schema/parti.sql) on a project file or the user archive.
Imports System.Data.OleDb

Namespace Global.it.anit.base

    ''' <summary>Commands with values as parameters (@p0, @p1... or ?, bound in order) on either connection kind.</summary>
    Friend Module DbParti
        Friend Function Comando(cnn As IDbConnection, sql As String, ParamArray v() As Object) As IDbCommand
            ' The OLE DB stand-in takes its parameters only through its own collection.
            If TypeOf cnn Is OleDbConnection Then
                Dim c As New OleDbCommand(sql, CType(cnn, OleDbConnection))
                For i As Integer = 0 To v.Length - 1
                    c.Parameters.AddWithValue("@p" & i, v(i))
                Next
                Return c
            End If
            Dim cmd As IDbCommand = cnn.CreateCommand()
            cmd.CommandText = sql
            For i As Integer = 0 To v.Length - 1
                Dim p As IDbDataParameter = cmd.CreateParameter()
                p.ParameterName = "@p" & i
                p.Value = v(i)
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        Friend Sub Esegui(cnn As IDbConnection, sql As String, ParamArray v() As Object)
            Using cmd As IDbCommand = Comando(cnn, sql, v)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>Linear interpolation in a table, held at its ends.</summary>
        Friend Function Interp(x As Double, xs() As Double, ys() As Double) As Double
            If x <= xs(0) Then Return ys(0)
            For i As Integer = 1 To xs.Length - 1
                If x <= xs(i) Then Return ys(i - 1) + (ys(i) - ys(i - 1)) * (x - xs(i - 1)) / (xs(i) - xs(i - 1))
            Next
            Return ys(ys.Length - 1)
        End Function
    End Module

    Public Class ClsTelaio
        ' UNI EN ISO 10077-1 annex D: U_f of wooden frames by thickness d_f (mm), hard and soft wood.
        Private Shared ReadOnly dLegno As Double() = {30, 40, 50, 60, 70, 80, 90, 100, 110, 120}
        Private Shared ReadOnly uDuro As Double() = {2.7, 2.5, 2.3, 2.1, 2.0, 1.85, 1.7, 1.6, 1.5, 1.45}
        Private Shared ReadOnly uTenero As Double() = {2.4, 2.2, 2.0, 1.8, 1.7, 1.6, 1.5, 1.4, 1.35, 1.3}
        ' UNI EN ISO 10077-1 annex D: U_f0 of metal frames by the smallest distance d (mm) between the metal sections.
        Private Shared ReadOnly dMet As Double() = {0, 4, 8, 12, 16, 20, 24, 28, 32, 36}
        Private Shared ReadOnly uf0Met As Double() = {5.9, 4.5, 3.9, 3.5, 3.2, 3.0, 2.85, 2.75, 2.65, 2.6}
        ' UNI/TS 11300-1 frame table: PVC with 2, 3, 5, 6 hollow chambers; wood 50, 60, 70, 90 mm; the metal sections offered.
        Private Shared ReadOnly uPvc As Double() = {2.2, 2.0, 1.6, 1.4}
        Private Shared ReadOnly spLegno As Double() = {50, 60, 70, 90}
        Private Shared ReadOnly uMetTT As Double() = {3.4, 2.8, 2.4, 2.0, 1.6}

        Private mU As Double

        Public Property Descr As String = ""
        ''' <summary>True: U is computed from the material data; False: U is the typed value.</summary>
        Public Property BcalcU As Boolean
        ''' <summary>1 UNI/TS 11300-1 table, 2 UNI EN ISO 10077-1 annex D.</summary>
        Public Property TipoDato As Byte = 1
        ''' <summary>Type within the material (PVC chambers, wood thickness, metal section; 0 none).</summary>
        Public Property TipoMat As Byte
        ''' <summary>1 PUR with metal core, 2/3 PVC 2/3 chambers, 4/5 hard/soft wood, 6/7 metal without/with thermal break.</summary>
        Public Property IndMat As Byte = 1
        ''' <summary>Wood thickness, or smallest distance between the metal sections (m).</summary>
        Public Property Spess As Double
        Public Property Afe As Double
        Public Property Afde As Double
        Public Property Afi As Double
        Public Property Afdi As Double
        Public Property Area As Double

        ''' <summary>U_f (W/m²K): computed when BcalcU, else typed.</summary>
        Public Property U As Double
            Get
                Return If(BcalcU, UCalc(), mU)
            End Get
            Set(value As Double)
                mU = value
            End Set
        End Property

        Private Function UCalc() As Double
            If TipoDato = 1 Then
                Select Case IndMat
                    Case 1 : Return 2.8
                    Case 2 : If TipoMat >= 1 AndAlso TipoMat <= 4 Then Return uPvc(TipoMat - 1)
                    Case 3 : Return 2.0
                    Case 4, 5 : If TipoMat >= 1 AndAlso TipoMat <= 4 Then Return ULegno(spLegno(TipoMat - 1))
                    Case 6 : Return 5.9
                    Case 7 : If TipoMat >= 1 AndAlso TipoMat <= 5 Then Return uMetTT(TipoMat - 1)
                End Select
                Return 0
            End If
            Select Case IndMat
                Case 1 : Return 2.8
                Case 2 : Return 2.2
                Case 3 : Return 2.0
                Case 4, 5 : Return If(Spess > 0, ULegno(Spess * 1000), 0)
                Case 6, 7
                    ' U_f = 1 / (R_si·A_f,i/A_d,i + R_f + R_se·A_f,e/A_d,e), R_f = 1/U_f0 − 0.17 (annex D).
                    Dim uf0 As Double = If(IndMat = 6, 5.9, Interp(Spess * 1000, dMet, uf0Met))
                    Return 1 / (0.13 * Rapp(Afi, Afdi) + (1 / uf0 - 0.17) + 0.04 * Rapp(Afe, Afde))
            End Select
            Return 0
        End Function

        Private Function ULegno(d As Double) As Double
            Return Interp(d, dLegno, If(IndMat = 4, uDuro, uTenero))
        End Function

        ''' <summary>Projected over developed area; 1 while either is not given.</summary>
        Private Shared Function Rapp(a As Double, ad As Double) As Double
            Return If(a > 0 AndAlso ad > 0, a / ad, 1)
        End Function

        Public Function Clone() As ClsTelaio
            Return CType(MemberwiseClone(), ClsTelaio)
        End Function

        Public Sub Salva(cnn As OleDbConnection, ID As Integer)
            SalvaDb(cnn, ID)
        End Sub

        Public Sub SalvaDb(cnn As IDbConnection, ID As Integer)
            Esegui(cnn, "DELETE FROM finTelaio WHERE ID = @p0", ID)
            Esegui(cnn, "INSERT INTO finTelaio (ID, descr, bCalcU, tipoDato, indMat, tipoMat, spess, Afe, Afde, Afi, Afdi, area, U) " &
                   "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12)",
                   ID, Descr, If(BcalcU, 1, 0), TipoDato, IndMat, TipoMat, Spess, Afe, Afde, Afi, Afdi, Area, mU)
        End Sub

        Public Sub ApriDb(cnn As IDbConnection, ID As Integer)
            Using cmd As IDbCommand = Comando(cnn, "SELECT * FROM finTelaio WHERE ID = @p0", ID), dr As IDataReader = cmd.ExecuteReader()
                If Not dr.Read() Then Return
                Descr = dr("descr").ToString()
                BcalcU = CInt(dr("bCalcU")) <> 0
                TipoDato = CByte(dr("tipoDato")) : IndMat = CByte(dr("indMat")) : TipoMat = CByte(dr("tipoMat"))
                Spess = CDbl(dr("spess")) : Afe = CDbl(dr("Afe")) : Afde = CDbl(dr("Afde"))
                Afi = CDbl(dr("Afi")) : Afdi = CDbl(dr("Afdi")) : Area = CDbl(dr("area")) : mU = CDbl(dr("U"))
            End Using
        End Sub
    End Class

    Public Class ClsGiunto
        ' UNI EN ISO 10077-1 tables E.1 (ordinary spacer) and E.2 (thermally improved spacer): rows wood or PVC, metal with
        ' thermal break, metal without; columns uncoated glazing, low-emissivity glazing.
        Private Shared ReadOnly psiE1 As Double(,) = {{0.06, 0.08}, {0.08, 0.11}, {0.02, 0.05}}
        Private Shared ReadOnly psiE2 As Double(,) = {{0.05, 0.06}, {0.06, 0.08}, {0.01, 0.04}}

        Private mPsi As Double
        Private mMiglio As Byte

        ''' <summary>Total joint length (m).</summary>
        Public Property LunghTot As Double

        ''' <summary>1: thermally improved spacer. A change drops the typed psi.</summary>
        Public Property BMiglio As Byte
            Get
                Return mMiglio
            End Get
            Set(value As Byte)
                If value <> mMiglio Then mPsi = 0
                mMiglio = value
            End Set
        End Property

        ''' <summary>psi (W/mK): the typed value; when none (0) the glass joint's value by annex E.</summary>
        Public Property Psi As Double
            Get
                Return If(mPsi > 0, mPsi, PsiCalc())
            End Get
            Set(value As Double)
                ' The form writes back the value it shows: the computed value stays computed.
                mPsi = If(Math.Abs(value - PsiCalc()) < 0.0005, 0, value)
            End Set
        End Property

        ''' <summary>Annex E value for the window's frame and glazing (0 for single glazing or a panel joint).</summary>
        Private Function PsiCalc() As Double
            Dim f As ClsFinestra = ClsFinestra.Di(Me)
            If f Is Nothing OrElse f.Trasp.NrVetri < 2 Then Return 0
            Dim t As ClsTrasp = f.Trasp
            Dim basso As Boolean = Enumerable.Range(1, t.NrVetri).Any(Function(i) t.Vetro(i).epsInt < 0.5 OrElse t.Vetro(i).epsEst < 0.5)
            Dim riga As Integer = If(f.Telaio.IndMat = 7, 1, If(f.Telaio.IndMat = 6, 2, 0))
            Dim tab As Double(,) = If(mMiglio = 1, psiE2, psiE1)
            Return tab(riga, If(basso, 1, 0))
        End Function

        Public Function Clone() As ClsGiunto
            Return CType(MemberwiseClone(), ClsGiunto)
        End Function

        ''' <summary>tipo 1 glass joint, 2 panel joint.</summary>
        Public Sub Salva(cnn As OleDbConnection, ID As Integer, tipo As Integer, tabella As String, x As Integer)
            SalvaDb(cnn, ID, tipo, tabella)
        End Sub

        Public Sub SalvaDb(cnn As IDbConnection, ID As Integer, tipo As Integer, Optional tabella As String = "finGiunti")
            Esegui(cnn, "DELETE FROM " & tabella & " WHERE ID = @p0 AND tipo = @p1", ID, tipo)
            Esegui(cnn, "INSERT INTO " & tabella & " (ID, tipo, lungh, psi, bMiglio) VALUES (@p0, @p1, @p2, @p3, @p4)",
                   ID, tipo, LunghTot, mPsi, mMiglio)
        End Sub

        Public Sub ApriDb(cnn As IDbConnection, ID As Integer, tipo As Integer, Optional tabella As String = "finGiunti")
            Using cmd As IDbCommand = Comando(cnn, "SELECT * FROM " & tabella & " WHERE ID = @p0 AND tipo = @p1", ID, tipo),
                  dr As IDataReader = cmd.ExecuteReader()
                If Not dr.Read() Then Return
                LunghTot = CDbl(dr("lungh")) : mPsi = CDbl(dr("psi")) : mMiglio = CByte(dr("bMiglio"))
            End Using
        End Sub
    End Class

    Public Class ClsOscur
        ' UNI EN ISO 10077-1 annex G: ΔR (m²K/W) of closed shutters, rows TipoTapp 1..4, columns high, average, low air
        ' permeability.
        Private Shared ReadOnly dR As Double(,) = {{0.09, 0.12, 0.15}, {0.12, 0.16, 0.22}, {0.13, 0.19, 0.26}, {0.14, 0.22, 0.3}}

        Private mTipo As Integer
        Private mPerm As Integer = 1

        ''' <summary>0 none, 1 aluminium roller, 2 wood/plastic roller without foam, 3 plastic roller with foam, 4 wood 25-30 mm.</summary>
        Public Property TipoTapp As Integer
            Get
                Return mTipo
            End Get
            Set(value As Integer)
                If value = mTipo Then Return
                mTipo = value
                DeltaR = DeltaRTab()
            End Set
        End Property

        ''' <summary>Air permeability: 1 high, 2 average, 3 low.</summary>
        Public Property Perm As Integer
            Get
                Return mPerm
            End Get
            Set(value As Integer)
                If value = mPerm Then Return
                mPerm = value
                DeltaR = DeltaRTab()
            End Set
        End Property

        ''' <summary>Additional resistance ΔR (m²K/W): from the table when type or permeability change, or typed.</summary>
        Public Property DeltaR As Double

        Private Function DeltaRTab() As Double
            If mTipo < 1 OrElse mTipo > 4 OrElse mPerm < 1 OrElse mPerm > 3 Then Return 0
            Return dR(mTipo - 1, mPerm - 1)
        End Function

        Public Function Clone() As ClsOscur
            Return CType(MemberwiseClone(), ClsOscur)
        End Function

        Public Sub Salva(cnn As OleDbConnection, ID As Integer)
            SalvaDb(cnn, ID)
        End Sub

        Public Sub SalvaDb(cnn As IDbConnection, ID As Integer)
            Esegui(cnn, "DELETE FROM finOscur WHERE ID = @p0", ID)
            Esegui(cnn, "INSERT INTO finOscur (ID, tipoTapp, perm, deltaR) VALUES (@p0, @p1, @p2, @p3)", ID, mTipo, mPerm, DeltaR)
        End Sub

        Public Sub ApriDb(cnn As IDbConnection, ID As Integer)
            Using cmd As IDbCommand = Comando(cnn, "SELECT * FROM finOscur WHERE ID = @p0", ID), dr As IDataReader = cmd.ExecuteReader()
                If Not dr.Read() Then Return
                mTipo = CInt(dr("tipoTapp")) : mPerm = CInt(dr("perm")) : DeltaR = CDbl(dr("deltaR"))
            End Using
        End Sub
    End Class

    Public Class ClsScherm
        ' UNI/TS 11300-1 shading reduction factors: rows Tipo 1..4 (white venetian blinds, white curtains, coloured textiles,
        ' aluminium-coated textiles), columns transmission low, medium, high; internal then external screen.
        Private Shared ReadOnly fInt As Double(,) = {{0.25, 0.3, 0.45}, {0.65, 0.8, 0.95}, {0.42, 0.57, 0.77}, {0.2, 0.2, 0.2}}
        Private Shared ReadOnly fEst As Double(,) = {{0.1, 0.15, 0.35}, {0.55, 0.75, 0.95}, {0.17, 0.37, 0.57}, {0.08, 0.08, 0.08}}
        ' UNI EN 14501 reference solar values of screens for UNI EN 13363-1: τ by transmission (opaque, medium, high) and
        ' ρ by transmission and colour (white, pastel, dark, black).
        Private Shared ReadOnly tauRif As Double() = {0, 0.1, 0.3}
        Private Shared ReadOnly rhoRif As Double(,) = {{0.7, 0.5, 0.3, 0.1}, {0.6, 0.4, 0.2, 0.1}, {0.4, 0.3, 0.15, 0.1}}

        Private mCalc, mTipo, mEst As Integer
        Private mTrasm As Integer = 1
        Private mFshut As Double = 1

        ''' <summary>0 none, 1 UNI/TS 11300-1, 2 UNI EN 13363-1.</summary>
        Public Property TipoCalc As Integer
            Get
                Return mCalc
            End Get
            Set(value As Integer)
                If value = mCalc Then Return
                mCalc = value
                If mCalc = 1 Then mFshut = F11300()
                If mCalc = 2 Then Tau = TauRifer() : Rho = RhoRifer()
            End Set
        End Property

        ''' <summary>11300: screen type 0..4; 13363: colour 0..3 (5..8 read as 0..3).</summary>
        Public Property Tipo As Integer
            Get
                Return mTipo
            End Get
            Set(value As Integer)
                If value = mTipo Then Return
                mTipo = value
                If mCalc = 1 Then mFshut = F11300()
                If mCalc = 2 Then Rho = RhoRifer()
            End Set
        End Property

        ''' <summary>0 internal, 1 external, 2 integrated (between the panes).</summary>
        Public Property Besterna As Integer
            Get
                Return mEst
            End Get
            Set(value As Integer)
                If value = mEst Then Return
                mEst = value
                If mCalc = 1 Then mFshut = F11300()
            End Set
        End Property

        ''' <summary>Transmission class 1..3 (11300 low, medium, high; 13363 opaque, medium, high).</summary>
        Public Property Btrasm As Integer
            Get
                Return mTrasm
            End Get
            Set(value As Integer)
                If value = mTrasm Then Return
                mTrasm = value
                If mCalc = 1 Then mFshut = F11300()
                If mCalc = 2 Then Tau = TauRifer() : Rho = RhoRifer()
            End Set
        End Property

        ''' <summary>Solar transmittance τ_e,B and reflectance ρ_e,B of the screen (13363).</summary>
        Public Property Tau As Double
        Public Property Rho As Double

        ''' <summary>F_shut = g_tot / g_gl: 1 without screen, the table or typed value (11300), UNI EN 13363-1 (13363).</summary>
        Public Property Fshut As Double
            Get
                If mCalc = 2 Then Return F13363()
                Return If(mCalc = 1, mFshut, 1)
            End Get
            Set(value As Double)
                mFshut = value
            End Set
        End Property

        Private Function F11300() As Double
            If mTipo < 1 OrElse mTipo > 4 OrElse mTrasm < 1 OrElse mTrasm > 3 Then Return 1
            Dim tab As Double(,) = If(mEst = 1, fEst, fInt)
            Return tab(mTipo - 1, mTrasm - 1)
        End Function

        Private Function TauRifer() As Double
            Return tauRif(Math.Max(0, Math.Min(2, mTrasm - 1)))
        End Function

        Private Function RhoRifer() As Double
            Dim c As Integer = If(mTipo > 3, mTipo - 5, mTipo)
            Return rhoRif(Math.Max(0, Math.Min(2, mTrasm - 1)), Math.Max(0, Math.Min(3, c)))
        End Function

        ''' <summary>UNI EN 13363-1 simplified method with the window's g_gl and U_g.</summary>
        Private Function F13363() As Double
            Dim f As ClsFinestra = ClsFinestra.Di(Me)
            If f Is Nothing Then Return 1
            Dim g As Double = 0.9 * f.Ggln
            Dim ug As Double = f.Trasp.U
            If g <= 0 Then Return 1
            Dim a As Double = 1 - Tau - Rho
            Dim gt, l As Double
            Select Case mEst
                Case 1 ' external: G1 = 5, G2 = 10 W/m²K
                    l = 1 / (1 / ug + 1 / 5 + 1 / 10)
                    gt = Tau * g + a * l / 10 + Tau * (1 - g) * l / 5
                Case 2 ' integrated: G3 = 3 W/m²K
                    l = 1 / (1 / ug + 1 / 3)
                    gt = Tau * g + g * (a + (1 - g) * Rho) * l / 3
                Case Else ' internal: G2 = 30 W/m²K
                    l = 1 / (1 / ug + 1 / 30)
                    gt = g * (1 - g * Rho - a * l / 30)
            End Select
            Return gt / g
        End Function

        Public Function Clone() As ClsScherm
            Return CType(MemberwiseClone(), ClsScherm)
        End Function

        Public Sub Salva(cnn As OleDbConnection, ID As Integer)
            SalvaDb(cnn, ID)
        End Sub

        Public Sub SalvaDb(cnn As IDbConnection, ID As Integer)
            Esegui(cnn, "DELETE FROM finScherm WHERE ID = @p0", ID)
            Esegui(cnn, "INSERT INTO finScherm (ID, tipoCalc, tipo, besterna, btrasm, fshut, tau, rho) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                   ID, mCalc, mTipo, mEst, mTrasm, mFshut, Tau, Rho)
        End Sub

        Public Sub ApriDb(cnn As IDbConnection, ID As Integer)
            Using cmd As IDbCommand = Comando(cnn, "SELECT * FROM finScherm WHERE ID = @p0", ID), dr As IDataReader = cmd.ExecuteReader()
                If Not dr.Read() Then Return
                mCalc = CInt(dr("tipoCalc")) : mTipo = CInt(dr("tipo")) : mEst = CInt(dr("besterna")) : mTrasm = CInt(dr("btrasm"))
                mFshut = CDbl(dr("fshut")) : Tau = CDbl(dr("tau")) : Rho = CDbl(dr("rho"))
            End Using
        End Sub
    End Class

End Namespace
