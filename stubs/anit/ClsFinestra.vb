' Stand-in for the maker's shared library it.anit.base (not available here): the window, its geometry and U_w.

Namespace Global.it.anit.base

    Public Class ClsOmbre
        Public Property Clima As ClsClima
    End Class

    ''' <summary>Window, French window or opaque closure. Tipo 1..4 windows and 5..8 French windows with 1..4
    ''' sashes, 9 any other shape (areas typed); BOpa 0 glazed, 1 glazed with an opaque panel, 2 opaque.
    ''' Setting a size recomputes A_w, the glass, panel and frame areas and the joint lengths.</summary>
    Partial Public Class ClsFinestra
        Inherits ClsInvolucro

        Protected WithEvents mPann As ClsPareteTermica
        Private WithEvents mTrasp As New ClsTrasp
        Private mTipo As Byte = 1, mBOpa As Byte
        Private mLw, mHw, mLg, mHg, mHg2, mArea, mU As Double
        Private mInAgg As Boolean

        Public Sub New(cli As ClsClima)
            Pann = New ClsPareteTermica
            Ombre.Clima = cli
            Elenca()
        End Sub

        Public Property Tipo As Byte
            Get
                Return mTipo
            End Get
            Set(value As Byte)
                mTipo = value
                Aggiorna()
            End Set
        End Property
        Public Property BOpa As Byte
            Get
                Return mBOpa
            End Get
            Set(value As Byte)
                mBOpa = value
                Aggiorna()
            End Set
        End Property
        Public Property Lw As Double
            Get
                Return mLw
            End Get
            Set(value As Double)
                mLw = value
                Aggiorna()
            End Set
        End Property
        Public Property Hw As Double
            Get
                Return mHw
            End Get
            Set(value As Double)
                mHw = value
                Aggiorna()
            End Set
        End Property
        Public Property Lg As Double
            Get
                Return mLg
            End Get
            Set(value As Double)
                mLg = value
                Aggiorna()
            End Set
        End Property
        Public Property Hg As Double
            Get
                Return mHg
            End Get
            Set(value As Double)
                mHg = value
                Aggiorna()
            End Set
        End Property
        Public Property Hg2 As Double
            Get
                Return mHg2
            End Get
            Set(value As Double)
                mHg2 = value
                Aggiorna()
            End Set
        End Property
        ''' <summary>A_w: Lw × Hw for types 1..8, typed for type 9. Setting it updates glass, panel and frame areas.</summary>
        Public Property Area As Double
            Get
                Return mArea
            End Get
            Set(value As Double)
                mArea = value
                AggiornaAree()
            End Set
        End Property
        Public Property TipoDato As Byte
        Public Property Eps As Double

        ''' <summary>U_w by UNI EN ISO 10077-1: (A_g U_g + A_f U_f + A_p U_p + l_g Ψ_g + l_p Ψ_p) / A_w; the value
        ''' set (e.g. read from a file) is kept while A_w is 0.</summary>
        Public Property U As Double
            Get
                AggiornaAree()
                If Area <= 0 Then Return mU
                Dim s As Double = Telaio.Area * Telaio.U
                If BOpa < 2 Then s += Trasp.Area * Trasp.U + GiuntoTrasp.LunghTot * GiuntoTrasp.Psi
                If BOpa > 0 Then s += Pann.Area * Pann.U + GiuntoPann.LunghTot * GiuntoPann.Psi
                Return s / Area
            End Get
            Set(value As Double)
                mU = value
            End Set
        End Property

        ''' <summary>Number of sashes, from the type (the chooser's tooltips): 1..4 and 5..8 have 1..4 sashes.</summary>
        Public ReadOnly Property NrAnte As Integer
            Get
                Return If(Tipo >= 1 AndAlso Tipo <= 8, (Tipo - 1) Mod 4 + 1, 1)
            End Get
        End Property
        ''' <summary>g_gl,n of the glazing (0 for an opaque closure).</summary>
        Public ReadOnly Property Ggln As Double
            Get
                Return If(BOpa = 2, 0, Trasp.Ggln)
            End Get
        End Property
        Public Property Telaio As New ClsTelaio
        Public Property GiuntoTrasp As New ClsGiunto
        Public Property GiuntoPann As New ClsGiunto
        Public Property Oscur As New ClsOscur
        Public Property Scherm As New ClsScherm
        Public Property Ombre As New ClsOmbre

        ''' <summary>Glazing. A new one takes the window's glass area (a typed area of type 9 is kept when the new
        ''' glazing has none).</summary>
        Public Property Trasp As ClsTrasp
            Get
                Return mTrasp
            End Get
            Set(value As ClsTrasp)
                If Tipo = 9 AndAlso value.Area = 0 Then value.Area = mTrasp.Area
                mTrasp = value
                AggiornaAree()
            End Set
        End Property

        Public Property Pann As ClsPareteTermica
            Get
                Return mPann
            End Get
            Set(value As ClsPareteTermica)
                mPann = value
            End Set
        End Property

        ''' <summary>Sizes changed: A_w (types 1..8), the areas, then the joint lengths.</summary>
        Private Sub Aggiorna()
            If Tipo < 9 Then mArea = Lw * Hw
            AggiornaAree()
            GiuntoTraspLunghTot()
            GiuntoPannLunghTot()
        End Sub

        ''' <summary>Glass and panel areas first, the frame (the remainder) after them. The flag stops the
        ''' notifications the parts send back while this runs.</summary>
        Private Sub AggiornaAree()
            If mInAgg Then Return
            mInAgg = True
            Try
                TraspArea()
                PannArea()
                TelaioArea()
            Finally
                mInAgg = False
            End Try
        End Sub

        Private Sub Parte_AreaCambiata() Handles mTrasp.AreaCambiata, mPann.AreaCambiata
            If mInAgg Then Return
            mInAgg = True
            Try
                TelaioArea()
            Finally
                mInAgg = False
            End Try
        End Sub

        ' A_f, A_g, A_p and l_g from the sizes, and the row of the window list: the program's window class writes them.
        Public Overridable Sub TelaioArea()
        End Sub
        Public Overridable Sub TraspArea()
        End Sub
        Public Overridable Sub PannArea()
        End Sub
        Public Overridable Sub GiuntoTraspLunghTot()
        End Sub
        ''' <summary>l_p: the perimeters of the opaque panels.</summary>
        Private Sub GiuntoPannLunghTot()
            If Tipo < 9 Then GiuntoPann.LunghTot = If(BOpa = 0, 0, 2 * (Lg + If(BOpa = 1 AndAlso Tipo > 4, Hg2, Hg)) * NrAnte)
        End Sub

        Public Overridable Sub ScriviRiga(grd As DataGridView, index As Integer)
        End Sub

        Public Overridable Function CreaDoc() As MigraDocCore.DocumentObjectModel.Document
            Return New MigraDocCore.DocumentObjectModel.Document
        End Function
    End Class

End Namespace
