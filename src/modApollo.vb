' Maps small integer codes to Italian description strings and exposes the current project through
' Prog. Prog has no storage of its own: getting and setting it read and replace AnitIO.Prog, so
' every module using Prog shares that one project. Each lookup rebuilds its array on every call
' and returns an empty string for an out-of-range code. Most lookups are zero-based, but
' TipoGrandezza and SchermColoreDescr start at 1.
Imports it.anit.base
Imports System.Data.OleDb
Imports System.Data.SQLite

Module modApollo

    Public Property Prog() As ClsProgApollo
        Get
            Return AnitIO.Prog
        End Get
        Set(ByVal Value As ClsProgApollo)
            AnitIO.Prog = Value
        End Set
    End Property

    ''' <summary>
    ''' Codes are zero-based: 0 gives the first entry and 3 the last, while 4 or -1 give an empty
    ''' string.
    ''' </summary>
    Public Function TipoProgDescr(ByVal index As Integer) As String
        Dim tipi As String() = {
            "Nuova costruzione",
            "Ristrutturazione importante di 1° livello",
            "Ristrutturazione importante di 2° livello o Riqualificazione energetica",
            "Edificio esistente senza necessità di confronto con i limiti"
        }

        If index < 0 OrElse index > tipi.Count - 1 Then
            Return ""
        End If
        Return tipi(index)

    End Function

    ''' <summary>
    ''' Zero-based like TipoProgDescr, with 0 meaning no shutter.
    ''' </summary>
    Public Function TipoOscurDescr(ByVal index As Integer) As String
        Dim oscur As String() = {
            "Nessuna chiusura oscurante",
            "Chiusure avvolgibili in alluminio",
            "Chiusure avvolgibili in legno e plastica senza riempimento in schiuma",
            "Chiusure avvolgibili in plastica con riempimento in schiuma",
            "Chiusure in legno da 25 mm a 30 mm di spessore"
        }
        If index < 0 OrElse index > oscur.Count - 1 Then
            Return ""
        End If
        Return oscur(index)
    End Function
    ''' <summary>
    ''' Codes start at 1: 1 gives "Alta", 3 gives "Bassa", and 0 or 4 give an empty string.
    ''' </summary>
    Public Function TipoGrandezza(ByVal index As Integer) As String
        Dim t As String() = {
            "Alta",
            "Media",
            "Bassa"
        }
        If index <= 0 OrElse index > t.Count Then
            Return ""
        End If
        Return t(index - 1)
    End Function

    Public Function TipoSchermDescr(ByVal index As Integer) As String
        Dim scherm As String() = {
            "Nessuna schermatura",
            "Veneziane bianche",
            "Tende bianche",
            "Tessuti colorati",
            "Tessuti rivestiti di alluminio"
        }
        If index < 0 OrElse index > scherm.Count - 1 Then
            Return ""
        End If
        Return scherm(index)
    End Function
    Public Function SchermBesternaDescr(ByVal index As Integer) As String
        Dim s As String() = {
            "Interna",
            "Esterna",
            "Integrata"
        }
        If index < 0 OrElse index > s.Count - 1 Then
            Return ""
        End If
        Return s(index)

    End Function
    ''' <summary>
    ''' Also one-based: 1 gives "Bianco", 4 gives "Nero", and 0 or 5 give an empty string.
    ''' </summary>
    Public Function SchermColoreDescr(ByVal index As Integer) As String
        Dim c As String() = {
            "Bianco",
            "Pastello",
            "Scuro",
            "Nero"
        }
        If index <= 0 OrElse index > c.Count Then
            Return ""
        End If
        Return c(index - 1)

    End Function

End Module
