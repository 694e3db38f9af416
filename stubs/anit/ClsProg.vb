' Stand-in for the maker's shared library it.anit.base (not available here): the project, its building data and limits.
Imports MigraDocCore.DocumentObjectModel

Namespace Global.it.anit.base

    Partial Public MustInherit Class ClsProg
        Public Enum TipoIntervento As Byte
            NuovaCostruzione = 0
            Ampliamento = 1
            RistrutturazioneI = 2
            RistrutturazioneII = 3
            Riqualificazione = 4
            Esistente = 5
        End Enum

        Public Property TipoInterv As TipoIntervento
        Public Property Clima As ClsClima
        Public Property Descr As String = ""
        ''' <summary>0 public, 1 private building.</summary>
        Public Property DestUsoIsPriv As Byte
        ''' <summary>Index of the limits period in PeriodoLim().</summary>
        Public Property AnnoLim As Byte
        ''' <summary>Check the tax-deduction limits too.</summary>
        Public Property Bdetr As Boolean

        Private mOra As ClsClimaOra, mOraDi As ClsClima, mOraVer As Integer

        ''' <summary>The hourly climate: Clima itself when it is hourly, else a copy of it whose hourly series are those
        ''' built from its monthly data (made again when Clima changes).</summary>
        Public ReadOnly Property ClimaOra As ClsClimaOra
            Get
                If TypeOf Clima Is ClsClimaOra Then Return CType(Clima, ClsClimaOra)
                If mOra Is Nothing OrElse mOraDi IsNot Clima OrElse mOraVer <> Clima.Versione Then
                    mOra = New ClsClimaOra(Clima)
                    mOraDi = Clima
                    mOraVer = Clima.Versione
                End If
                Return mOra
            End Get
        End Property

        ''' <summary>The tax-deduction limits apply to works on existing buildings (types 2..4).</summary>
        Public ReadOnly Property Bdetrlim As Boolean
            Get
                Return TipoInterv >= TipoIntervento.RistrutturazioneI AndAlso TipoInterv <= TipoIntervento.Riqualificazione
            End Get
        End Property

        ''' <summary>The reference-building value applies (types 0..2, Tag "Urif"); else the minimum requirement.</summary>
        Public ReadOnly Property BUrif As Boolean
            Get
                Return TipoInterv <= TipoIntervento.RistrutturazioneI
            End Get
        End Property

        ' U [W/m²K] by element (0 opaque vertical, 1 roof, 2 floor, 3 windows), period (from 1/10/2015; from 1/1/2019 for
        ' public, 1/1/2021 for private buildings) and zone (A-B, C, D, E, F): DM 26/6/2015 app. A, reference building
        ' (tab. 1, 2, 3, 5), and app. B, 2nd-level renovation and energy requalification (tab. 1-4).
        Private Shared ReadOnly TabRif(,,) As Double = {
            {{0.45, 0.38, 0.34, 0.3, 0.28}, {0.43, 0.34, 0.29, 0.26, 0.24}},
            {{0.38, 0.36, 0.3, 0.25, 0.23}, {0.35, 0.33, 0.26, 0.22, 0.2}},
            {{0.46, 0.4, 0.32, 0.3, 0.28}, {0.44, 0.38, 0.29, 0.26, 0.24}},
            {{3.2, 2.4, 2.0, 1.8, 1.5}, {3.0, 2.2, 1.8, 1.4, 1.1}}}
        Private Shared ReadOnly TabLim(,,) As Double = {
            {{0.45, 0.4, 0.36, 0.3, 0.28}, {0.4, 0.36, 0.32, 0.28, 0.26}},
            {{0.34, 0.34, 0.28, 0.26, 0.24}, {0.32, 0.32, 0.26, 0.24, 0.22}},
            {{0.48, 0.42, 0.36, 0.31, 0.3}, {0.42, 0.38, 0.32, 0.29, 0.28}},
            {{3.2, 2.4, 2.1, 1.9, 1.7}, {3.0, 2.0, 1.8, 1.4, 1.0}}}
        ' Tax deductions, zone A..F: DM 26/1/2010 (tab. 2 of DM 11/3/2008) in the first period, DM 6/8/2020 (all. E) after.
        Private Shared ReadOnly TabDetr(,,) As Double = {
            {{0.54, 0.41, 0.34, 0.29, 0.27, 0.26}, {0.38, 0.38, 0.3, 0.26, 0.23, 0.22}},
            {{0.32, 0.32, 0.32, 0.26, 0.24, 0.23}, {0.27, 0.27, 0.27, 0.22, 0.2, 0.19}},
            {{0.6, 0.46, 0.4, 0.34, 0.3, 0.28}, {0.4, 0.4, 0.3, 0.28, 0.25, 0.23}},
            {{3.7, 2.4, 2.1, 2.0, 1.8, 1.6}, {2.6, 2.6, 1.75, 1.67, 1.3, 1.0}}}

        ''' <summary>Value of tab for element i, the chosen period and the zone of the climate; 0 without a zone.</summary>
        Private Function Valore(tab(,,) As Double, i As Integer) As Double
            Dim z As Integer = If(Clima Is Nothing OrElse Clima.ZC = "", -1, "ABCDEF".IndexOf(Clima.ZC))
            If z < 0 Then Return 0
            ' Five columns: zones A and B share the first.
            If tab.GetLength(2) = 5 Then z = Math.Max(0, z - 1)
            Return tab(i, Math.Min(CInt(AnnoLim), 1), z)
        End Function

        ''' <summary>U of the reference building (DM 26/6/2015 app. A) of element i (3 = windows).</summary>
        Public ReadOnly Property Urif(i As Integer) As Double
            Get
                Return Valore(TabRif, i)
            End Get
        End Property
        ''' <summary>Maximum U of the minimum requirements (DM 26/6/2015 app. B) of element i (3 = windows).</summary>
        Public ReadOnly Property Ulim(i As Integer) As Double
            Get
                Return Valore(TabLim, i)
            End Get
        End Property
        ''' <summary>Maximum U for the tax deductions of element i (3 = windows).</summary>
        Public ReadOnly Property Udetr(i As Integer) As Double
            Get
                Return Valore(TabDetr, i)
            End Get
        End Property

        ''' <summary>Periods of the limits (by date of the building permit request) for the building's use.</summary>
        Public Function PeriodoLim() As IEnumerable(Of String)
            Return {If(DestUsoIsPriv = 1, "Dal 1° ottobre 2015 al 31 dicembre 2020", "Dal 1° ottobre 2015 al 31 dicembre 2018"),
                    If(DestUsoIsPriv = 1, "Dal 1° gennaio 2021", "Dal 1° gennaio 2019")}
        End Function
        Public Property Anagr As New ClsAnagr

        ''' <summary>Replaces Clima by a new climate, hourly (bOra) or monthly, with the same standard and location
        ''' settings; the caller then sets its ID or loads it (ApriUte, Importa).</summary>
        Public Sub ApriClima(bOra As Boolean)
            Clima = If(bOra, New ClsClimaOra(Clima), New ClsClima(Clima))
        End Sub

        Public MustOverride Sub ColForm(ByRef frm As Form)
        Public MustOverride Function CreaDoc() As Document
    End Class

End Namespace
