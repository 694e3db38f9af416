' Stand-in for the maker's shared library it.anit.base (not available here): activation and update check.
' The licence server cannot be reached from here: its stand-in always refuses, so the program never starts past the check.
' The update server's stand-in answers that there is no newer version.
Namespace Global.it.anit.base

    Public Module AnitAttiv
        ''' <summary>Asks the licence server whether this copy is activated. The stand-in server always refuses.</summary>
        Public Function VerifAttiv(b As Boolean) As Boolean
            Return False
        End Function

        ''' <summary>Starts the program (avvia) when activated; otherwise shows the refusal and closes the program.</summary>
        Public Sub AvviaSoftware(attivo As Boolean, avvia As Action)
            If attivo Then
                avvia()
            Else
                MessageBox.Show("Il software non è attivato. Il programma verrà chiuso.", "Attivazione", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Application.Exit()
            End If
        End Sub

        ''' <summary>(0) the newer version available, "" when none; (1) its download link.</summary>
        Public Function VerificaAggiorn() As String()
            Return {"", ""}
        End Function
    End Module

End Namespace
