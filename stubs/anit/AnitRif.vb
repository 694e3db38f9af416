' Stand-in for the maker's shared library it.anit.base (not available here): reference values and check verdicts.
Namespace Global.it.anit.base

    Public Module AnitRif
        ''' <summary>Limit of g_tot (solar factor with the movable shading on), requisiti minimi (DM 26/6/2015).</summary>
        Public Const GglShRif As Double = 0.35

        ''' <summary>Symbol, colour and font of a check: 1 met (✔ green), 0 not met (✘ red), 2 no check (– grey).</summary>
        Public Function SetComparisonResult(code As Byte) As Tuple(Of Char, Color, Font)
            Dim f As New Font("Segoe UI Symbol", 11, FontStyle.Bold)
            Select Case code
                Case 1
                    Return Tuple.Create(ChrW(&H2714), Color.Green, f)
                Case 0
                    Return Tuple.Create(ChrW(&H2718), Color.Red, f)
                Case Else
                    Return Tuple.Create(ChrW(&H2013), Color.Gray, f)
            End Select
        End Function
    End Module

End Namespace
