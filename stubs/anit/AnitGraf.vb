' Stand-in for the maker's shared library it.anit.base (not available here): colours and chart helpers.
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.DataVisualization.Charting

Namespace Global.it.anit.base

    ''' <summary>Colour scheme of the application.</summary>
    Public Class ClsColori
        Public Property ColSfondo As Color
        Public Property ColTesti As Color = Color.Black

        Public Shared Widening Operator CType(c As Color) As ClsColori
            Return New ClsColori With {.ColSfondo = c}
        End Operator
    End Class

    Public Module AnitGraf
        Public ReadOnly colApollo As Color = Color.FromArgb(255, 224, 178)
        Public ApplCol As ClsColori = colApollo

        ''' <summary>Colour of a material category (3-letter code).</summary>
        Public Function Colore(cat As String) As Color
            Dim h As Integer = 0
            For Each c As Char In If(cat, "")
                h = (h * 31 + AscW(c)) And &HFFFFFF
            Next
            Return Color.FromArgb(255, 128 + (h And 127), 128 + ((h >> 8) And 127), 128 + ((h >> 16) And 127))
        End Function

        Public Sub DisegnaArea(ca As ChartArea, ini As Date, fin As Date, yMin As Double, yMax As Double)
        End Sub

        Public Sub DisegnaVett(s As Series, ini As Date, fin As Date, v As Double(), passo As Integer)
        End Sub

        Public Function ValMediaGiorni(v As Double(), i As Integer, nGiorni As Double) As Double
            Return 0
        End Function

        <Extension>
        Public Sub AddArea(ch As Chart, nome As String, unita As String)
        End Sub

        <Extension>
        Public Sub AddSerie(ch As Chart, nome As String, col As Color, legenda As String, spessore As Integer, stile As ChartDashStyle)
        End Sub
    End Module

End Namespace
