' Stand-in for the maker's shared library it.anit.base (not available here): string helpers.
Namespace Global.it.anit.base

    Public Structure Periodo
        Public Ini As Date
        Public Fin As Date
    End Structure

    Public Module AnitStringhe
        ''' <summary>Returns nome, or nome with the first free " (n)" suffix (just "(n)" for an empty name), so that no element of elenco has it.</summary>
        Public Function GetUniqueName(elenco As IEnumerable(Of ClsInvolucro), nome As String) As String
            Dim nomi = elenco.Select(Function(x) x.Descr).ToList()
            Dim s As String = nome
            Dim n As Integer = 0
            Do While nomi.Contains(s)
                n += 1
                s = $"{nome} ({n})".Trim()
            Loop
            Return s
        End Function

        ''' <summary>Heating season of each climatic zone (DPR 412/93), on the 2014-2015 season.</summary>
        Public ReadOnly periodiRiscaldamento As New Dictionary(Of String, Periodo) From {
            {"A", New Periodo With {.Ini = #12/1/2014#, .Fin = #3/15/2015#}},
            {"B", New Periodo With {.Ini = #12/1/2014#, .Fin = #3/31/2015#}},
            {"C", New Periodo With {.Ini = #11/15/2014#, .Fin = #3/31/2015#}},
            {"D", New Periodo With {.Ini = #11/1/2014#, .Fin = #4/15/2015#}},
            {"E", New Periodo With {.Ini = #10/15/2014#, .Fin = #4/15/2015#}},
            {"F", New Periodo With {.Ini = #10/1/2014#, .Fin = #4/30/2015#}}}
    End Module

End Namespace
