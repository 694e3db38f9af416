' Stand-in for the maker's shared library it.anit.base (not available here): base of the building elements saved in the user archive.
Imports System.Reflection

Namespace Global.it.anit.base

    Partial Public Class ClsInvolucro
        Public Property Descr As String = ""

        ''' <summary>Raised by a part of a window (glazing, panel) when its area is set: the window holding it
        ''' recomputes its frame area. The parts' Area setters call AvvisaArea.</summary>
        Public Event AreaCambiata()

        Protected Sub AvvisaArea()
            RaiseEvent AreaCambiata()
        End Sub

        ''' <summary>Copy of the element with its runtime type. The copy has no event handlers (it belongs to no
        ''' window yet); the overrides of the derived classes clone their sub-objects.</summary>
        Protected Overridable Function CreaCopia() As ClsInvolucro
            Dim c As ClsInvolucro = CType(MemberwiseClone(), ClsInvolucro)
            Dim t As Type = [GetType]()
            Do While t IsNot Nothing
                For Each f In t.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                    If GetType([Delegate]).IsAssignableFrom(f.FieldType) Then f.SetValue(c, Nothing)
                Next
                t = t.BaseType
            Loop
            Return c
        End Function

        Public Function Clone() As ClsInvolucro
            Return CreaCopia()
        End Function
    End Class

End Namespace
