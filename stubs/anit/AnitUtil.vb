' Stand-in for the maker's shared library it.anit.base (not available here): parsing and text helpers.
Namespace Global.it.anit.base

    Public Module AnitUtil
        ''' <summary>Hours in a year: hourly series are indexed 1..Nt.</summary>
        Public Const Nt As Integer = 8760

        ''' <summary>Subscripts of the orientations 0 horizontal, 1 S, 2 SE, 3 E, 4 NE, 5 N, 6 NO, 7 O, 8 SO (column 0 the name).</summary>
        Public ReadOnly Sorient(,) As String = {{"Orizzontale", "or"}, {"Sud", "S"}, {"Sud-Est", "SE"}, {"Est", "E"}, {"Nord-Est", "NE"},
            {"Nord", "N"}, {"Nord-Ovest", "NO"}, {"Ovest", "O"}, {"Sud-Ovest", "SO"}}

        ''' <summary>Like VB Val: the leading number of s, '.' as the only decimal separator; "" or text give 0.</summary>
        Public Function Val(s As String) As Double
            If s Is Nothing Then Return 0
            Return Microsoft.VisualBasic.Val(s)
        End Function

        Public Function VirgPunto(s As String) As String
            Return If(s, "").Replace(","c, "."c)
        End Function

        ''' <summary>KeyPress filter for decimal numbers: digits, separators, minus and control keys.</summary>
        Public Function Reali(c As Char) As Char
            If Char.IsDigit(c) OrElse Char.IsControl(c) OrElse c = "."c OrElse c = ","c OrElse c = "-"c Then Return c
            Return ChrW(0)
        End Function

        ''' <summary>KeyPress filter for integers: digits, minus and control keys.</summary>
        Public Function Interi(c As Char) As Char
            If Char.IsDigit(c) OrElse Char.IsControl(c) OrElse c = "-"c Then Return c
            Return ChrW(0)
        End Function

        Public Function Mese(m As Integer) As String
            Return {"Gennaio", "Febbraio", "Marzo", "Aprile", "Maggio", "Giugno", "Luglio", "Agosto", "Settembre", "Ottobre",
                "Novembre", "Dicembre"}(m - 1)
        End Function
    End Module

End Namespace
