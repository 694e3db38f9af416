' Defines a window variant whose panel is a ClsPareteApollo, and copies it through CreaCopia,
' which clones the nested parts that the BOpa and Scherm settings make relevant.
Imports it.anit.base

Partial Public Class ClsFinestraApollo
    Inherits ClsFinestra

#Region "Constructor"

    Public Sub New(ByRef cli As ClsClima)
        MyBase.New(cli)
        ' Assigned after MyBase.New, so every instance holds this panel type.
        Pann = New ClsPareteApollo()
    End Sub

#End Region

#Region "Scambio"

    Protected Overrides Function CreaCopia() As ClsInvolucro
        ' The copy is built on the same climate object as this window's Ombre.
        Dim nF As New ClsFinestraApollo(Ombre.Clima)
        With nF
            .Descr = Descr
            .Tipo = Tipo
            .BOpa = BOpa
            .Lw = Lw
            .Hw = Hw
            .Lg = Lg
            .Hg = Hg
            .Hg2 = Hg2
            .Area = Area
            .TipoDato = TipoDato
            .U = U
            .Eps = Eps
            .Telaio = Telaio.Clone()
            ' Transparent parts are cloned only for BOpa 0 or 1, panels only for BOpa 1 or 2. With
            ' BOpa 1, both are cloned.
            If BOpa < 2 Then
                .Trasp = Trasp.Clone()
                .GiuntoTrasp = GiuntoTrasp.Clone()
            End If
            If BOpa > 0 Then
                .Pann = Pann.Clone()
                .GiuntoPann = GiuntoPann.Clone()
            End If
            .Oscur = Oscur.Clone()
            ' Cloned only when TipoCalc is positive. Otherwise the copy keeps the Scherm it was
            ' created with.
            If Scherm.TipoCalc > 0 Then
                .Scherm = Scherm.Clone()
            End If
        End With
        Return nF
    End Function
#End Region

End Class
