' Stand-in for the maker's shared library it.anit.base (not available here): climate of the project location.
' Monthly data of UNI 10349 for the reference province, brought to the altitude of the town; degree days and zone after
' DPR 412/93; hourly series from the monthly data with the solar geometry and the Perez sky of UNI EN ISO 52010-1.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO

Namespace Global.it.anit.base

    ''' <summary>Climate data of one month: Te [°C], Press vapour partial pressure [Pa], Urel (0..1), Irr(0..8) [kWh/m²].</summary>
    Public Class ClsMese
        Public Property Te As Double
        Public Property Press As Double
        Public Property Urel As Double
        Public ReadOnly mIrr(8) As Double
        Public Property Irr(i As Integer) As Double
            Get
                Return mIrr(i)
            End Get
            Set(value As Double)
                mIrr(i) = value
            End Set
        End Property
    End Class

    Public Class ClsClima
        ''' <summary>Raised after the data of a climate changed (monthly table, derived figures, hourly series).</summary>
        Public Shared Event Cambiato(c As ClsClima)

        Friend Shared ReadOnly GiorniMese() As Integer = {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
        ''' <summary>Azimuth of the orientations 1..8 (S, SE, E, NE, N, NO, O, SO) from south, west positive [°].</summary>
        Private Shared ReadOnly AzOrient() As Double = {0, 0, -45, -90, -135, 180, 135, 90, 45}
        Private Const Rad As Double = Math.PI / 180
        ' Perez et al. (1990) coefficients f11 f12 f13 f21 f22 f23 by sky clearness bin (UNI EN ISO 52010-1).
        Private Shared ReadOnly Perez(,) As Double = {
            {-0.008, 0.588, -0.062, -0.06, 0.072, -0.022}, {0.13, 0.683, -0.151, -0.019, 0.066, -0.029},
            {0.33, 0.487, -0.221, 0.055, -0.064, -0.026}, {0.568, 0.187, -0.295, 0.109, -0.152, -0.014},
            {0.873, -0.392, -0.362, 0.226, -0.462, 0.001}, {1.132, -1.237, -0.412, 0.288, -0.823, 0.056},
            {1.06, -1.6, -0.359, 0.264, -1.127, 0.131}, {0.678, -0.327, -0.25, 0.156, -1.377, 0.251}}
        Private Shared ReadOnly LimEps() As Double = {1.065, 1.23, 1.5, 1.95, 2.8, 4.5, 6.2}

        Protected ReadOnly mMesi(12) As ClsMese
        ''' <summary>Grows at every change: ClsProg.ClimaOra rebuilds its copy when it differs.</summary>
        Friend Versione As Integer

        Private mID As Integer, mSigla As String = "", mSiglaRif As String = "", mAlt As Double
        Private mIndNorma As Integer, mIndGG As Byte
        ''' <summary>mID is a user location (localita.IDloc) already loaded, not a town.</summary>
        Private mIDute As Boolean
        ' Reference data of the province (UNI 10349): station altitude, gradient [K/m], H daily [MJ/m²].
        Private mRifTe(12), mRifPv(12), mRifH(12) As Double
        Private mAltRif, mDelta, mVento, mTprogRif As Double, mEscurs As Double = 10, mGGdpr As Double
        Private mHaDati As Boolean
        ''' <summary>The hourly series were read (datiOrari or an annual import) and the monthly values follow them.</summary>
        Friend mOreDati As Boolean
        ' Hourly series, index 1..Nt: air and ground temperature [°C], RH (0..1), wind [m/s], horizontal global,
        ' diffuse and direct irradiance [W/m²], irradiance on the orientations 0..8 [W/m²].
        Protected mTeOra(Nt), mTgOra(Nt), mUrOra(Nt), mVentoOra(Nt), mGhOra(Nt), mDhOra(Nt), mBhOra(Nt) As Double
        Protected ReadOnly mOrient(8)() As Double

        Public Sub New()
            For m As Integer = 1 To 12
                mMesi(m) = New ClsMese
            Next
            For j As Integer = 0 To 8
                mOrient(j) = New Double(Nt) {}
            Next
        End Sub

        ''' <summary>A copy of c (same location, data and connections).</summary>
        Public Sub New(c As ClsClima)
            For Each f In GetType(ClsClima).GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
                f.SetValue(Me, f.GetValue(c))
            Next
        End Sub

        ''' <summary>Town (comuni.ID) or, with IndNorma &lt; 0, user location (localita.IDloc): setting it loads the location,
        ''' unless it is the one already held (a typed altitude stays).</summary>
        Public Property ID As Integer
            Get
                Return mID
            End Get
            Set(value As Integer)
                If value = mID AndAlso mIDute = (mIndNorma < 0) Then Return
                mID = value : mIDute = False
                If mIndNorma < 0 Then
                    ApriDb(ConnCliUte, value)
                    Return
                End If
                For Each r As DataRow In Leggi(ConnCli, "SELECT comune, sigla, alt, lat, lon, gg FROM comuni WHERE ID=?", value).Rows
                    Comune = r("comune").ToString
                    If r("sigla").ToString <> mSigla Then Sigla = r("sigla").ToString
                    mAlt = CDbl(r("alt"))
                    SetCoord(CDbl(r("lat")), CDbl(r("lon")))
                    mGGdpr = CDbl(r("gg"))
                Next
                FusoOrario = 1
                Ricalcola()
            End Set
        End Property

        Public Property Comune As String = ""

        ''' <summary>Province code; setting it reads the province name and makes the province its own reference.</summary>
        Public Property Sigla As String
            Get
                Return mSigla
            End Get
            Set(value As String)
                mSigla = If(value, "")
                _Prov = ""
                For Each r As DataRow In Leggi(ConnCli, "SELECT prov FROM prov WHERE sigla=?", mSigla).Rows
                    _Prov = r("prov").ToString
                Next
                SiglaRif = mSigla
            End Set
        End Property

        ''' <summary>Province whose UNI 10349 data are used (confProv).</summary>
        Public Property SiglaRif As String
            Get
                Return mSiglaRif
            End Get
            Set(value As String)
                mSiglaRif = If(value, "")
                If mIndNorma >= 0 Then CaricaRif()
                Ricalcola()
            End Set
        End Property

        Public ReadOnly Property Prov As String = ""

        Public Property Alt As Double
            Get
                Return mAlt
            End Get
            Set(value As Double)
                mAlt = value
                Ricalcola()
            End Set
        End Property

        Public Property FusoOrario As Integer = 1

        ''' <summary>-1 user location, 0 UNI 10349:1994, 1 UNI 10349:2016.</summary>
        Public Property IndNorma As Integer
            Get
                Return mIndNorma
            End Get
            Set(value As Integer)
                mIndNorma = value
                If value >= 0 Then
                    mOreDati = False
                    CaricaRif()
                End If
                Ricalcola()
            End Set
        End Property

        ''' <summary>Degree days: 0 DPR 412/93 (all. A), 1 from the data of the standard (only with IndNorma 1).</summary>
        Public Property IndGG As Byte
            Get
                Return mIndGG
            End Get
            Set(value As Byte)
                mIndGG = value
                Ricalcola()
            End Set
        End Property

        Public Property LatGr As Double
        Public Property LatMin As Integer
        Public Property LatSec As Integer
        Public Property LongGr As Double
        Public Property LongMin As Integer
        Public Property LongSec As Integer

        Public ReadOnly Property Lat As Double
            Get
                Return LatGr + LatMin / 60 + LatSec / 3600
            End Get
        End Property

        Public ReadOnly Property Longitudine As Double
            Get
                Return LongGr + LongMin / 60 + LongSec / 3600
            End Get
        End Property

        Private Sub SetCoord(lat As Double, lon As Double)
            Dim gms = Function(v As Double) As Integer()
                          Dim s As Integer = CInt(Math.Round(v * 3600))
                          Return {s \ 3600, (s Mod 3600) \ 60, s Mod 60}
                      End Function
            Dim a = gms(lat), b = gms(lon)
            LatGr = a(0) : LatMin = a(1) : LatSec = a(2)
            LongGr = b(0) : LongMin = b(1) : LongSec = b(2)
        End Sub

        Public ReadOnly Property GG As Double
        ''' <summary>Climatic zone A..F from GG (DPR 412/93 art. 2); "" without data.</summary>
        Public ReadOnly Property ZC As String = ""
        ''' <summary>Days of the heating season of the zone.</summary>
        Public ReadOnly Property Drisc As Integer
        ''' <summary>Mean outdoor temperature of the heating season [°C].</summary>
        Public ReadOnly Property TmeRisc As Double
        ''' <summary>Design outdoor temperature [°C].</summary>
        Public ReadOnly Property Tprog As Double
        ''' <summary>Mean irradiance on the horizontal in the month of greatest insolation [W/m²].</summary>
        Public ReadOnly Property Ims As Double
        ''' <summary>Annual mean outdoor temperature [°C].</summary>
        Public ReadOnly Property Tme As Double
        ''' <summary>Annual mean wind speed [m/s].</summary>
        Public ReadOnly Property VventM As Double
        ''' <summary>Air density at the altitude and annual mean temperature [kg/m³].</summary>
        Public ReadOnly Property RhoA As Double

        Public ConnCli As New OleDbConnection(StringaConn(TipoConn.MDB, Path.Combine(percorsoAppl, "DB", "clima.mdb"), ""))
        Public ConnCliUte As New OleDbConnection(StringaConn(TipoConn.MDB, Path.Combine(percorsoAppl, "DB", "climaUte.mdb"), ""))

        Public ReadOnly Property Mesi(m As Integer) As ClsMese
            Get
                Return mMesi(m)
            End Get
        End Property
        Public ReadOnly Property Te(m As Integer) As Double
            Get
                Return mMesi(m).Te
            End Get
        End Property
        Public ReadOnly Property Press(m As Integer) As Double
            Get
                Return mMesi(m).Press
            End Get
        End Property
        Public ReadOnly Property Urel(m As Integer) As Double
            Get
                Return mMesi(m).Urel
            End Get
        End Property
        Public ReadOnly Property Irr(m As Integer, j As Integer) As Double
            Get
                Return mMesi(m).Irr(j)
            End Get
        End Property

        ''' <summary>Saturation pressure of water vapour [Pa] (UNI EN ISO 13788).</summary>
        Friend Shared Function Psat(t As Double) As Double
            Return If(t >= 0, 610.5 * Math.Exp(17.269 * t / (237.3 + t)), 610.5 * Math.Exp(21.875 * t / (265.5 + t)))
        End Function

        ''' <summary>Zone of DPR 412/93 art. 2: A up to 600 GG, B 900, C 1400, D 2100, E 3000, F above.</summary>
        Public Shared Function ZonaDaGG(gg As Double) As String
            If gg <= 0 Then Return ""
            Dim lim() As Double = {600, 900, 1400, 2100, 3000}
            Dim i As Integer = Array.FindIndex(lim, Function(x) gg <= x)
            Return "ABCDEF"(If(i < 0, 5, i)).ToString
        End Function

        ''' <summary>Days of the year (1..365) of the heating season of zone z.</summary>
        Friend Shared Function GiorniRisc(z As String) As List(Of Integer)
            Dim p As Periodo = periodiRiscaldamento(z)
            Dim r As New List(Of Integer)
            Dim g As Date = p.Ini
            Do While g <= p.Fin
                r.Add(g.DayOfYear)
                g = g.AddDays(1)
            Loop
            Return r
        End Function

        ''' <summary>Reads the project's prog row: location, altitude, standard and degree-day source.</summary>
        Public Sub Apri(dr As IDataReader)
            mIndNorma = CInt(dr("indNorma"))
            mIndGG = CByte(dr("indGG"))
            Sigla = dr("sigla").ToString
            mSiglaRif = dr("siglaRif").ToString
            If mIndNorma >= 0 Then
                CaricaRif()
                ID = CInt(dr("IDcom"))
            Else
                ' The user location is read from the project file afterwards (ApriUte).
                mID = CInt(dr("IDcom"))
            End If
            Alt = CDbl(dr("alt"))
        End Sub

        ''' <summary>Saves the user location into the project file (tables localita, datiMensili, datiOrari).</summary>
        Public Sub SalvaUte(cnn As OleDbConnection)
            SalvaDb(cnn, mID)
        End Sub

        ''' <summary>Loads the user location idLoc saved in the project file.</summary>
        Public Sub ApriUte(cnn As OleDbConnection, idLoc As Integer)
            ApriDb(cnn, idLoc)
        End Sub

        Public Sub SalvaDb(cnn As IDbConnection, ID As Integer)
            Dim chiudi As Boolean = cnn.State <> ConnectionState.Open
            If chiudi Then cnn.Open()
            Dim tr As IDbTransaction = cnn.BeginTransaction
            Try
                For Each t In {"localita", "datiMensili", "datiOrari"}
                    Esegui(cnn, tr, $"DELETE FROM {t} WHERE IDloc=?", ID)
                Next
                Esegui(cnn, tr, "INSERT INTO localita (IDloc, nome, sigla, alt, lat, lon) VALUES (?,?,?,?,?,?)", ID, Comune, mSigla, mAlt, Lat, Longitudine)
                For m As Integer = 1 To 12
                    Dim v As New List(Of Object) From {ID, m, mMesi(m).Te, mMesi(m).Press}
                    v.AddRange(mMesi(m).mIrr.Cast(Of Object))
                    Esegui(cnn, tr, "INSERT INTO datiMensili VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?)", v.ToArray)
                Next
                If mOreDati Then
                    Dim h As Integer = 0
                    For m As Integer = 1 To 12
                        For g As Integer = 1 To GiorniMese(m)
                            For o As Integer = 1 To 24
                                h += 1
                                Esegui(cnn, tr, "INSERT INTO datiOrari VALUES (?,?,?,?,?,?,?,?,?)", ID, m, g, o, mTeOra(h), mUrOra(h) * 100, mGhOra(h), mDhOra(h), mVentoOra(h))
                            Next
                        Next
                    Next
                End If
                tr.Commit()
            Catch
                tr.Rollback()
                Throw
            Finally
                If chiudi Then cnn.Close()
            End Try
        End Sub

        ''' <summary>Loads user location ID from cnn: localita, then the hourly data (datiOrari) or the monthly ones.</summary>
        Public Sub ApriDb(cnn As IDbConnection, ID As Integer)
            mID = ID : mIDute = True
            InizioUte(False)
            For Each r As DataRow In Leggi(cnn, "SELECT * FROM localita WHERE IDloc=?", ID).Rows
                Comune = r("nome").ToString
                mSigla = r("sigla").ToString
                mAlt = CDbl(r("alt"))
                SetCoord(CDbl(r("lat")), CDbl(r("lon")))
            Next
            Dim ore As DataTable = Leggi(cnn, "SELECT Te, UR, Igh, Idh, vento FROM datiOrari WHERE IDloc=? ORDER BY mese, giorno, ora", ID)
            If ore.Rows.Count >= Nt Then
                For h As Integer = 1 To Nt
                    Dim r As DataRow = ore.Rows(h - 1)
                    mTeOra(h) = CDbl(r(0)) : mUrOra(h) = CDbl(r(1)) / 100 : mGhOra(h) = CDbl(r(2)) : mDhOra(h) = CDbl(r(3)) : mVentoOra(h) = CDbl(r(4))
                Next
                mOreDati = True
            Else
                For Each r As DataRow In Leggi(cnn, "SELECT * FROM datiMensili WHERE IDloc=? ORDER BY mese", ID).Rows
                    With mMesi(CInt(r("mese")))
                        .Te = CDbl(r("Te")) : .Press = CDbl(r("Pv")) : .Urel = .Press / Psat(.Te)
                        For j As Integer = 0 To 8
                            .Irr(j) = CDbl(r("irr" & j))
                        Next
                    End With
                Next
            End If
            Ricalcola()
        End Sub

        ''' <summary>
        ''' Imports a user location from a CSV file (';' separated, '.' or ',' decimals) chosen by the user, stores it in the
        ''' user climate database and makes it this climate; False if cancelled or not valid. Lines: "nome;alt;lat;lon" and its
        ''' values, then a header and the data: for a ClsClima 12 rows "mese;Te;Pv;H0..H8" (°C, Pa, kWh/m² of the month on the
        ''' horizontal and S, SE, E, NE, N, NO, O, SO), for a ClsClimaOra 8760 rows "mese;giorno;ora;Te;UR;Igh;Idh;vento"
        ''' (°C, %, W/m² global and diffuse on the horizontal, m/s).
        ''' </summary>
        Public ReadOnly Property Importa As Boolean
            Get
                Using dlg As New OpenFileDialog With {.Filter = "File CSV (*.csv)|*.csv", .Title = If(TypeOf Me Is ClsClimaOra, "Dati climatici annuali", "Dati climatici mensili")}
                    If dlg.ShowDialog <> DialogResult.OK Then Return False
                    Try
                        LeggiCsv(dlg.FileName)
                        Dim nuovo As Integer = CInt(Leggi(ConnCliUte, "SELECT IFNULL(MAX(IDloc), 0) + 1 FROM localita").Rows(0)(0))
                        mID = nuovo
                        SalvaDb(ConnCliUte, nuovo)
                        Return True
                    Catch ex As Exception
                        MessageBox.Show("File non valido: " & ex.Message, "Importazione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End Try
                End Using
            End Get
        End Property

        Friend Sub LeggiCsv(file As String)
            Dim num = Function(s As String) Double.Parse(s.Trim.Replace(",", "."), CultureInfo.InvariantCulture)
            Dim righe = IO.File.ReadAllLines(file).Where(Function(r) r.Trim <> "").Select(Function(r) r.Split(";"c)).ToList
            Dim dati = righe.Skip(3).Select(Function(r) r.Select(num).ToArray).ToList
            Dim ora As Boolean = TypeOf Me Is ClsClimaOra
            If dati.Count <> If(ora, Nt, 12) Then Throw New InvalidDataException($"attese {If(ora, Nt, 12)} righe di dati, trovate {dati.Count}.")
            Comune = righe(1)(0).Trim
            mSigla = ""
            mAlt = num(righe(1)(1))
            SetCoord(num(righe(1)(2)), num(righe(1)(3)))
            InizioUte(ora)
            For i As Integer = 0 To dati.Count - 1
                Dim v() As Double = dati(i)
                If ora Then
                    mTeOra(i + 1) = v(3) : mUrOra(i + 1) = v(4) / 100 : mGhOra(i + 1) = v(5) : mDhOra(i + 1) = v(6) : mVentoOra(i + 1) = v(7)
                Else
                    With mMesi(CInt(v(0)))
                        .Te = v(1) : .Press = v(2) : .Urel = .Press / Psat(.Te)
                        For j As Integer = 0 To 8
                            .Irr(j) = v(3 + j)
                        Next
                    End With
                End If
            Next
            Ricalcola()
        End Sub

        ''' <summary>The data become the user's own: no reference province (default daily range 10 K, no wind).</summary>
        Private Sub InizioUte(ore As Boolean)
            mIndNorma = -1
            mOreDati = ore
            mHaDati = False
            mEscurs = 10
            mVento = 0
        End Sub

        ''' <summary>Reads the UNI 10349 data of SiglaRif: the rows of the chosen edition, else of the latest earlier one.</summary>
        Private Sub CaricaRif()
            mHaDati = False
            If mSiglaRif = "" Then Return
            For Each r As DataRow In Leggi(ConnCli, "SELECT * FROM datiProv WHERE sigla=? AND norma<=? ORDER BY norma DESC", mSiglaRif, mIndNorma).Rows
                mAltRif = CDbl(r("alt")) : mVento = CDbl(r("vento")) : mTprogRif = CDbl(r("tprog")) : mEscurs = CDbl(r("escurs"))
                ' Vertical temperature gradient (UNI 10349): 1/178 K/m in northern Italy, 1/200 K/m elsewhere.
                mDelta = If(CInt(r("cisalp")) = 1, 1 / 178, 1 / 200)
                For Each rm As DataRow In Leggi(ConnCli, "SELECT * FROM datiMese WHERE sigla=? AND norma=?", mSiglaRif, r("norma")).Rows
                    Dim m As Integer = CInt(rm("mese"))
                    mRifTe(m) = CDbl(rm("Te")) : mRifPv(m) = CDbl(rm("Pv")) : mRifH(m) = CDbl(rm("H"))
                Next
                mHaDati = True
                Exit For
            Next
        End Sub

        ''' <summary>Recomputes the monthly table, the hourly series and the season figures.</summary>
        Friend Sub Ricalcola()
            ' The monthly values of a user location (IndNorma < 0) are its own: no reference data, no correction.
            Dim ute As Boolean = mIndNorma < 0
            If Not ute Then
                For m As Integer = 1 To 12
                    With mMesi(m)
                        ' Altitude correction (UNI 10349): Te = Te,rif - (h - h,rif) * gradient; the relative humidity is
                        ' that of the reference province.
                        .Te = If(mHaDati, mRifTe(m) - (mAlt - mAltRif) * mDelta, 0)
                        .Urel = If(mHaDati, mRifPv(m) / Psat(mRifTe(m)), 0)
                        .Press = .Urel * Psat(.Te)
                    End With
                Next
            End If
            Dim dati As Boolean = mHaDati OrElse (ute AndAlso (mOreDati OrElse Enumerable.Range(1, 12).Any(Function(m) mMesi(m).Irr(0) > 0)))
            If Not mOreDati Then GeneraOre()
            Trasponi()
            Dim h As Integer = 0
            For m As Integer = 1 To 12
                Dim n As Integer = GiorniMese(m) * 24
                If mOreDati Then
                    With mMesi(m)
                        .Te = Enumerable.Range(h + 1, n).Average(Function(i) mTeOra(i))
                        .Urel = Enumerable.Range(h + 1, n).Average(Function(i) mUrOra(i))
                        .Press = Enumerable.Range(h + 1, n).Average(Function(i) mUrOra(i) * Psat(mTeOra(i)))
                    End With
                End If
                If Not ute OrElse mOreDati Then
                    For j As Integer = 0 To 8
                        mMesi(m).Irr(j) = If(dati, Enumerable.Range(h + 1, n).Sum(Function(i) mOrient(j)(i)) / 1000, 0)
                    Next
                End If
                h += n
            Next

            ' Daily means, degree days (20 °C less the daily mean, over the season of the zone) and zone.
            Dim td() As Double = GiorniTe()
            Dim ggDati As Double, z As String = "F"
            For k As Integer = 1 To 6
                ggDati = GiorniRisc(z).Sum(Function(d) Math.Max(0, 20 - td(d)))
                If ZonaDaGG(ggDati) = z Then Exit For
                z = ZonaDaGG(ggDati)
            Next
            _GG = If(Not dati, 0, If(ute OrElse (mIndNorma = 1 AndAlso mIndGG = 1) OrElse mGGdpr <= 0, ggDati, mGGdpr))
            _ZC = ZonaDaGG(_GG)
            Dim stag As List(Of Integer) = If(_ZC = "", New List(Of Integer), GiorniRisc(_ZC))
            _Drisc = stag.Count
            _TmeRisc = If(stag.Count > 0, stag.Average(Function(d) td(d)), 0)
            _Tme = Enumerable.Range(1, 12).Sum(Function(m) mMesi(m).Te * GiorniMese(m)) / 365
            _Ims = Enumerable.Range(1, 12).Max(Function(m) mMesi(m).Irr(0) * 1000 / (GiorniMese(m) * 24))
            If ute Then
                ' No design temperature is given for a user location: the lowest daily mean.
                _Tprog = If(dati, td.Skip(1).Min, 0)
                _VventM = If(mOreDati, mVentoOra.Skip(1).Average, 0)
            Else
                _Tprog = If(mHaDati, mTprogRif - (mAlt - mAltRif) * mDelta, 0)
                _VventM = If(mHaDati, mVento, 0)
            End If
            ' Air density: barometric pressure at the altitude over R_air * T at the annual mean temperature.
            _RhoA = 101325 * Math.Pow(1 - 0.0000225577 * mAlt, 5.25588) / (287.055 * (273.15 + _Tme))

            ' Ground temperature at 1 m (annual wave damped and delayed in a ground of ISO 13370 defaults, a = 1E-6 m²/s).
            Dim a As Double = 0.0864, zt As Double = 1
            Dim amp As Double = (Enumerable.Range(1, 12).Max(Function(m) mMesi(m).Te) - Enumerable.Range(1, 12).Min(Function(m) mMesi(m).Te)) / 2
            Dim mFreddo As Integer = Enumerable.Range(1, 12).OrderBy(Function(m) mMesi(m).Te).First
            Dim d0 As Double = GiorniMese.Take(mFreddo).Sum + GiorniMese(mFreddo) / 2
            For i As Integer = 1 To Nt
                Dim d As Double = (i - 1) \ 24 + 1
                mTgOra(i) = _Tme - amp * Math.Exp(-zt * Math.Sqrt(Math.PI / (365 * a))) * Math.Cos(2 * Math.PI / 365 * (d - d0 - zt / 2 * Math.Sqrt(365 / (Math.PI * a))))
            Next
            Versione += 1
            RaiseEvent Cambiato(Me)
        End Sub

        ''' <summary>Daily mean temperatures (index 1..365): from the hourly data, or the monthly means interpolated between
        ''' mid-months and shifted so that each month keeps its mean.</summary>
        Private Function GiorniTe() As Double()
            Dim td(365) As Double
            If mOreDati Then
                For d As Integer = 1 To 365
                    td(d) = Enumerable.Range((d - 1) * 24 + 1, 24).Average(Function(i) mTeOra(i))
                Next
                Return td
            End If
            Dim meta(13) As Double, tm(13) As Double, ini As Integer = 0
            For m As Integer = 1 To 12
                meta(m) = ini + (GiorniMese(m) + 1) / 2 : tm(m) = mMesi(m).Te : ini += GiorniMese(m)
            Next
            meta(0) = meta(12) - 365 : tm(0) = tm(12) : meta(13) = meta(1) + 365 : tm(13) = tm(1)
            ini = 0
            For m As Integer = 1 To 12
                Dim somma As Double = 0
                For d As Integer = ini + 1 To ini + GiorniMese(m)
                    Dim k As Integer = If(d < meta(m), m - 1, m)
                    td(d) = tm(k) + (tm(k + 1) - tm(k)) * (d - meta(k)) / (meta(k + 1) - meta(k))
                    somma += td(d)
                Next
                Dim corr As Double = mMesi(m).Te - somma / GiorniMese(m)
                For d As Integer = ini + 1 To ini + GiorniMese(m)
                    td(d) += corr
                Next
                ini += GiorniMese(m)
            Next
            Return td
        End Function

        ''' <summary>Solar declination [°] and equation of time [min] of day n (UNI EN ISO 52010-1).</summary>
        Private Shared Sub Sole(n As Integer, ByRef decl As Double, ByRef teq As Double)
            Dim r As Double = 360 / 365 * n * Rad
            decl = 0.33281 - 22.984 * Math.Cos(r) - 0.3499 * Math.Cos(2 * r) - 0.1398 * Math.Cos(3 * r) +
                   3.7872 * Math.Sin(r) + 0.03205 * Math.Sin(2 * r) + 0.07187 * Math.Sin(3 * r)
            teq = If(n < 21, 2.6 + 0.44 * n, If(n < 136, 5.2 + 9 * Math.Cos((n - 43) * 0.0357),
                  If(n < 241, 1.4 - 5 * Math.Cos((n - 135) * 0.0449), If(n < 336, -6.3 - 10 * Math.Cos((n - 306) * 0.036), 0.45 * (n - 359)))))
        End Sub

        ''' <summary>Hour angle [°] at the middle of clock hour h (1..24) of a day with equation of time teq.</summary>
        Private Function AngoloOrario(h As Integer, teq As Double) As Double
            Return 15 * ((h - 0.5) - teq / 60 - FusoOrario + Longitudine / 15 - 12)
        End Function

        ''' <summary>
        ''' Hourly series from the monthly means: every day of a month gets its daily global irradiation, split into hours by
        ''' Collares-Pereira and Rabl (global) and Liu and Jordan (diffuse), the diffuse share of the day from the Erbs
        ''' correlation; the temperature is the daily mean with a cosine daily range peaking at 15:00.
        ''' </summary>
        Private Sub GeneraOre()
            Dim phi As Double = Lat * Rad
            Dim td() As Double = GiorniTe()
            Dim rt(24), rd(24) As Double
            Dim n As Integer = 0
            For m As Integer = 1 To 12
                Dim hGiorno As Double = If(mIndNorma < 0, mMesi(m).Irr(0) * 1000 / GiorniMese(m), mRifH(m) / 0.0036)
                For g As Integer = 1 To GiorniMese(m)
                    n += 1
                    Dim decl, teq As Double
                    Sole(n, decl, teq)
                    decl *= Rad
                    Dim ws As Double = Math.Acos(Math.Max(-1, Math.Min(1, -Math.Tan(phi) * Math.Tan(decl))))
                    Dim i0 As Double = 1370 * (1 + 0.033 * Math.Cos(2 * Math.PI * n / 365))
                    Dim h0 As Double = 24 / Math.PI * i0 * (Math.Cos(phi) * Math.Cos(decl) * Math.Sin(ws) + ws * Math.Sin(phi) * Math.Sin(decl))
                    Dim kt As Double = Math.Max(0.3, Math.Min(0.8, If(h0 > 0, hGiorno / h0, 0)))
                    Dim fd As Double = If(ws <= 81.4 * Rad, 1.391 - 3.56 * kt + 4.189 * kt ^ 2 - 2.137 * kt ^ 3, 1.311 - 3.022 * kt + 3.427 * kt ^ 2 - 1.821 * kt ^ 3)
                    Dim a As Double = 0.409 + 0.5016 * Math.Sin(ws - 60 * Rad), b As Double = 0.6609 - 0.4767 * Math.Sin(ws - 60 * Rad)
                    Dim st As Double = 0, sd As Double = 0
                    For h As Integer = 1 To 24
                        Dim cw As Double = Math.Cos(AngoloOrario(h, teq) * Rad)
                        rd(h) = Math.Max(0, cw - Math.Cos(ws)) : rt(h) = (a + b * cw) * rd(h)
                        st += rt(h) : sd += rd(h)
                    Next
                    For h As Integer = 1 To 24
                        Dim i As Integer = (n - 1) * 24 + h
                        mGhOra(i) = If(st > 0, hGiorno * rt(h) / st, 0)
                        mDhOra(i) = Math.Min(mGhOra(i), If(sd > 0, fd * hGiorno * rd(h) / sd, 0))
                        mTeOra(i) = td(n) + mEscurs / 2 * Math.Cos(2 * Math.PI * (h - 0.5 - 15) / 24)
                        mUrOra(i) = Math.Min(1, mMesi(m).Press / Psat(mTeOra(i)))
                        mVentoOra(i) = mVento
                    Next
                Next
            Next
        End Sub

        ''' <summary>Irradiance on the horizontal and on the eight vertical orientations, hour by hour: direct beam, Perez
        ''' anisotropic diffuse and ground reflection (albedo 0.2), as UNI EN ISO 52010-1.</summary>
        Private Sub Trasponi()
            Dim phi As Double = Lat * Rad
            For n As Integer = 1 To 365
                Dim decl, teq As Double
                Sole(n, decl, teq)
                decl *= Rad
                Dim i0 As Double = 1370 * (1 + 0.033 * Math.Cos(2 * Math.PI * n / 365))
                For h As Integer = 1 To 24
                    Dim i As Integer = (n - 1) * 24 + h
                    Dim w As Double = AngoloOrario(h, teq) * Rad
                    Dim sinA As Double = Math.Sin(phi) * Math.Sin(decl) + Math.Cos(phi) * Math.Cos(decl) * Math.Cos(w)
                    Dim gh As Double = mGhOra(i), dh As Double = mDhOra(i)
                    ' Sun below 2°: all of it counts as diffuse.
                    If sinA < Math.Sin(2 * Rad) Then dh = gh
                    mDhOra(i) = dh
                    mBhOra(i) = gh - dh
                    mOrient(0)(i) = gh
                    Dim ibn As Double = If(gh > dh, (gh - dh) / sinA, 0)
                    Dim f1 As Double = 0, f2 As Double = 0
                    Dim zen As Double = Math.PI / 2 - Math.Asin(Math.Max(-1, Math.Min(1, sinA)))
                    If dh > 0 Then
                        Dim alfa As Double = 90 - zen / Rad
                        Dim m As Double = If(alfa >= 10, 1 / sinA, 1 / (Math.Sin(Math.Max(0, alfa) * Rad) + 0.15 * (Math.Max(0, alfa) + 3.885) ^ -1.253))
                        Dim eps As Double = ((dh + ibn) / dh + 1.041 * zen ^ 3) / (1 + 1.041 * zen ^ 3)
                        Dim delta As Double = m * dh / i0
                        Dim k As Integer = Array.FindIndex(LimEps, Function(x) eps < x)
                        If k < 0 Then k = 7
                        f1 = Math.Max(0, Perez(k, 0) + Perez(k, 1) * delta + Perez(k, 2) * zen)
                        f2 = Perez(k, 3) + Perez(k, 4) * delta + Perez(k, 5) * zen
                    End If
                    Dim bz As Double = Math.Max(Math.Cos(85 * Rad), Math.Cos(zen))
                    For j As Integer = 1 To 8
                        Dim gam As Double = AzOrient(j) * Rad
                        ' Incidence on a vertical surface of azimuth gam (from south, west positive).
                        Dim cosT As Double = Math.Max(0, -Math.Sin(decl) * Math.Cos(phi) * Math.Cos(gam) +
                            Math.Cos(decl) * Math.Sin(phi) * Math.Cos(gam) * Math.Cos(w) + Math.Cos(decl) * Math.Sin(gam) * Math.Sin(w))
                        If sinA <= 0 Then cosT = 0
                        Dim diff As Double = Math.Max(0, dh * ((1 - f1) / 2 + f1 * cosT / bz + f2))
                        mOrient(j)(i) = ibn * cosT + diff + gh * 0.2 / 2
                    Next
                Next
            Next
        End Sub

        ''' <summary>Rows of a query (? parameters by position); opens and closes cnn if it was closed.</summary>
        Friend Shared Function Leggi(cnn As IDbConnection, sql As String, ParamArray par() As Object) As DataTable
            Dim dt As New DataTable
            Dim chiudi As Boolean = cnn.State <> ConnectionState.Open
            If chiudi Then cnn.Open()
            Try
                Using cmd As IDbCommand = DbParti.Comando(cnn, sql, par)
                    Using rd As IDataReader = cmd.ExecuteReader
                        dt.Load(rd)
                    End Using
                End Using
            Finally
                If chiudi Then cnn.Close()
            End Try
            Return dt
        End Function

        Friend Shared Sub Esegui(cnn As IDbConnection, tr As IDbTransaction, sql As String, ParamArray par() As Object)
            Using cmd As IDbCommand = DbParti.Comando(cnn, sql, par)
                cmd.Transaction = tr
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    ''' <summary>Climate with hourly series (index 1..Nt, 0 unused): read from hourly data, or built from the monthly data.</summary>
    Public Class ClsClimaOra
        Inherits ClsClima

        Public Sub New()
        End Sub

        Public Sub New(c As ClsClima)
            MyBase.New(c)
        End Sub

        Public ReadOnly Property TeOra As Double()
            Get
                Return mTeOra
            End Get
        End Property
        Public ReadOnly Property TeTerraOra As Double()
            Get
                Return mTgOra
            End Get
        End Property
        ''' <summary>Diffuse irradiance on the horizontal [W/m²].</summary>
        Public ReadOnly Property RadDiffHora As Double()
            Get
                Return mDhOra
            End Get
        End Property
        ''' <summary>Direct irradiance on the horizontal [W/m²].</summary>
        Public ReadOnly Property RadDirHora As Double()
            Get
                Return mBhOra
            End Get
        End Property

        ''' <summary>Total irradiance on orientation orient (0 horizontal, 1 S … 8 SO) at hour ora [W/m²].</summary>
        Public ReadOnly Property RadOraOrient(ora As Integer, orient As Integer) As Double
            Get
                Return mOrient(orient)(ora)
            End Get
        End Property

        Public ReadOnly Property RadOraOrient(orient As Integer) As Double()
            Get
                Return mOrient(orient)
            End Get
        End Property
    End Class

End Namespace
