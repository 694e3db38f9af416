' Stand-in for the maker's shared library it.anit.base (not available here): climate of the project location.
Imports System.Data.OleDb

Namespace Global.it.anit.base

    ''' <summary>Climate data of one month.</summary>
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
        Protected ReadOnly mMesi(12) As ClsMese

        Public Sub New()
            For m As Integer = 1 To 12
                mMesi(m) = New ClsMese
            Next
        End Sub

        Public Property ID As Integer
        Public Property Comune As String = ""
        Public Property Sigla As String = ""
        Public Property SiglaRif As String = ""
        Public ReadOnly Property Prov As String = ""
        Public Property Alt As Double
        Public Property FusoOrario As Integer = 1
        Public ReadOnly Property ZC As String = ""
        Public ReadOnly Property Drisc As Integer
        Public ReadOnly Property TmeRisc As Double
        Public Property LatGr As Double
        Public ReadOnly Property Lat As Double
        Public Property LatMin As Integer
        Public Property LatSec As Integer
        Public Property LongGr As Double
        Public ReadOnly Property Longitudine As Double
        Public Property LongMin As Integer
        Public Property LongSec As Integer
        Public ReadOnly Property GG As Double
        Public ReadOnly Property Tprog As Double
        Public ReadOnly Property Ims As Double
        Public ReadOnly Property Tme As Double
        Public ReadOnly Property VventM As Double
        Public ReadOnly Property RhoA As Double
        Public Property IndNorma As Integer
        Public Property IndGG As Byte
        Public ReadOnly Property Importa As Boolean
        Public ConnCli As New OleDbConnection
        Public ConnCliUte As New OleDbConnection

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

        Public Sub Apri(dr As IDataReader)
        End Sub

        Public Sub SalvaUte(cnn As OleDbConnection)
        End Sub

        Public Sub ApriUte(cnn As OleDbConnection, idLoc As Integer)
        End Sub
    End Class

    ''' <summary>Climate with hourly series (index 1..Nt).</summary>
    Public Class ClsClimaOra
        Inherits ClsClima

        Public TeOra(Nt) As Double
        Public TeTerraOra(Nt) As Double
        Public RadDiffHora(Nt) As Double
        Public RadDirHora(Nt) As Double
        Private ReadOnly mRadOrient(8)() As Double

        Public ReadOnly Property RadOraOrient(ora As Integer, orient As Integer) As Double
            Get
                Return RadOraOrient(orient)(ora)
            End Get
        End Property

        Public ReadOnly Property RadOraOrient(orient As Integer) As Double()
            Get
                If mRadOrient(orient) Is Nothing Then mRadOrient(orient) = New Double(Nt) {}
                Return mRadOrient(orient)
            End Get
        End Property
    End Class

End Namespace
