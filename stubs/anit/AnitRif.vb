' Stand-in for the maker's shared library it.anit.base (not available here): reference values and check verdicts.
Namespace Global.it.anit.base

    Public Module AnitRif
        ''' <summary>Limit of g_tot (solar factor with the movable shading on), requisiti minimi.</summary>
        Public Const GglShRif As Double = 0.35

        ''' <summary>Symbol, colour and font of a check: 0 not met, 1 met, 2 no check.</summary>
        Public Function SetComparisonResult(code As Byte) As Tuple(Of Char, Color, Font)
            Select Case code
                Case 1
                    Return Tuple.Create("ü"c, Color.Green, New Font("Wingdings", 14))
                Case 0
                    Return Tuple.Create("û"c, Color.Red, New Font("Wingdings", 14))
                Case Else
                    Return Tuple.Create("-"c, Color.Gray, New Font("Arial", 14))
            End Select
        End Function
    End Module

End Namespace
