''' <summary>
''' Holds thirteen public string fields and no logic, so any code with an instance reads and writes
''' them directly; each field starts as Nothing until assigned.
''' </summary>
Public Class MainApollo

    Public sChiusuraOscurante As String
    Public sAreaV As String
    Public sDrawing As String
    Public sWindow As String
    Public sGiunti As String
    Public sFrame As String
    Public sSchemaApollo As String
    Public sSpessored As String
    Public sShading As String
    Public sOverhangs As String
    Public sShutters As String
    Public sBlinds As String
    Public sGlass As String


End Class
