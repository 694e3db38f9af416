' Stand-in for the maker's shared library it.anit.base (not available here): the project, its building data and limits.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports MigraDocCore.DocumentObjectModel

Namespace Global.it.anit.base

    Partial Public Class ClsProg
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
        Public ReadOnly Property ClimaOra As ClsClimaOra
        Public Property Descr As String = ""
        Public Property DestUsoIsPriv As Byte
        Public Property AnnoLim As Byte
        Public Property Bdetr As Boolean
        Public ReadOnly Property Bdetrlim As Boolean
        Public ReadOnly Property BUrif As Boolean
            Get
                Return TipoInterv <= 2
            End Get
        End Property
        Public ReadOnly Property Urif(i As Integer) As Double
            Get
                Return 0
            End Get
        End Property
        Public ReadOnly Property Ulim(i As Integer) As Double
            Get
                Return 0
            End Get
        End Property
        Public ReadOnly Property Udetr(i As Integer) As Double
            Get
                Return 0
            End Get
        End Property
        Public Function PeriodoLim() As IEnumerable(Of String)
            Return {""}
        End Function
        Public Property Anagr As New ClsAnagr

        Public Sub ApriClima(bOra As Boolean)
            Clima = If(bOra, New ClsClimaOra, New ClsClima)
        End Sub

        Public Overridable Sub ColForm(ByRef frm As Form)
        End Sub

        Public Overridable Function CreaDoc() As Document
            Return New Document
        End Function
    End Class

End Namespace
