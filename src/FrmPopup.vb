''' <summary>Shows a message (sTesto) in a dialog.</summary>
Public Class FrmPopup
    Inherits Form

    Public sTesto As String = ""

End Class
