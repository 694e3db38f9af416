' Stand-in for the maker's shared library it.anit.base (not available here): opaque panel, its layers and materials.
' Thermal resistance and U by UNI EN ISO 6946; panels are saved in the tables pannelli/pannelliMat (src/Data/schema/pannelli.sql).
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D

Namespace Global.it.anit.base

    ''' <summary>Dynamic characteristics of a material layer (dynamic stiffness s', MN/m³) from the user archive table materialiDina.</summary>
    Public Class ClsCarDina
        Public Property RigDin As Double

        Public Sub Apri(cnn As SQLiteConnection, ID As Integer, x As Integer, nr As Object)
            RigDin = 0
            Try
                Using cmd As New SQLiteCommand("SELECT rigDin FROM materialiDina WHERE ID=@id AND nr=@nr", cnn)
                    cmd.Parameters.AddWithValue("@id", ID)
                    cmd.Parameters.AddWithValue("@nr", If(IsDBNull(nr) OrElse nr Is Nothing, 0, CInt(nr)))
                    Dim v As Object = cmd.ExecuteScalar()
                    If v IsNot Nothing AndAlso Not IsDBNull(v) Then RigDin = CDbl(v)
                End Using
            Catch ex As SQLiteException
                ' An archive without dynamic data keeps s' = 0.
            End Try
        End Sub
    End Class

    ''' <summary>A layer of an opaque element. Spess in m; Orient the heat-flow direction: 0 horizontal, 1 upward, 2 downward.</summary>
    Public Class ClsMateriale
        Public Property CarDina As New ClsCarDina
        Public Property bUte As Byte
        Public Property Spess As Double
        Public Property cat As String = ""
        Public Property Orient As Integer
        Public Property Descr As String = ""
        Public Property Rho As Double
        Public Property Lambda As Double
        Public Property C As Double
        ''' <summary>Vapour resistance factor; -1 = variable.</summary>
        Public Property Mu As Double
        ''' <summary>Air layers: 0 unventilated, 1 slightly ventilated, 2 well ventilated.</summary>
        Public Property Vent As Integer
        ''' <summary>Material ID and source in the library or archive, and a declared resistance (layers given by R).</summary>
        Friend Property ID As Integer
        Friend Property Norma As String = ""
        Friend Property R As Double

        ''' <summary>UNI EN ISO 6946 table of unventilated air layers: thickness [mm] and R [m²K/W] for upward, horizontal, downward heat flow.</summary>
        Private Shared ReadOnly dAria() As Double = {0, 5, 7, 10, 15, 25, 50, 100, 300}
        Private Shared ReadOnly rAria()() As Double = {
            New Double() {0, 0.11, 0.13, 0.15, 0.16, 0.16, 0.16, 0.16, 0.16},
            New Double() {0, 0.11, 0.13, 0.15, 0.17, 0.18, 0.18, 0.18, 0.18},
            New Double() {0, 0.11, 0.13, 0.15, 0.17, 0.19, 0.21, 0.22, 0.23}}

        Public ReadOnly Property MassaSup As Double
            Get
                Return Rho * Spess
            End Get
        End Property

        ''' <summary>Resistance of the layer: air layers (cat INA) from the table by thickness and heat-flow direction (linear
        ''' interpolation, the last value beyond 300 mm), other layers s/λ (or their declared R).</summary>
        Public ReadOnly Property Res As Double
            Get
                If cat = "INA" Then
                    Dim t() As Double = rAria(If(Orient = 1, 0, If(Orient = 2, 2, 1)))
                    Dim d As Double = Spess * 1000
                    For i = 1 To dAria.Length - 1
                        If d <= dAria(i) Then Return t(i - 1) + (t(i) - t(i - 1)) * (d - dAria(i - 1)) / (dAria(i) - dAria(i - 1))
                    Next
                    Return t(t.Length - 1)
                End If
                Return If(Lambda > 0, Spess / Lambda, R)
            End Get
        End Property

        ''' <summary>Slightly ventilated air layer: half the resistance of the unventilated one.</summary>
        Public ReadOnly Property resDebVent As Double
            Get
                Return Res / 2
            End Get
        End Property

        ''' <summary>Equivalent air thickness s_d = s × μ (0 for a variable μ).</summary>
        Public ReadOnly Property SpEq As Double
            Get
                Return If(Mu < 0, 0, Spess * Mu)
            End Get
        End Property

        ''' <summary>Thermal diffusivity λ / (ρ c) [m²/s].</summary>
        Public ReadOnly Property Diff As Double
            Get
                Return If(Rho * C > 0, Lambda / (Rho * C), 0)
            End Get
        End Property

        ''' <summary>Value of a column of the row, Nothing when the column is missing or null.</summary>
        Friend Shared Function Campo(dr As IDataRecord, nome As String) As Object
            For i = 0 To dr.FieldCount - 1
                If String.Equals(dr.GetName(i), nome, StringComparison.OrdinalIgnoreCase) Then
                    Return If(dr.IsDBNull(i), Nothing, dr.GetValue(i))
                End If
            Next
            Return Nothing
        End Function

        Private Shared Function Num(dr As IDataRecord, nome As String) As Double
            Dim v As Object = Campo(dr, nome)
            Return If(v Is Nothing, 0, Convert.ToDouble(v))
        End Function

        ''' <summary>Reads a row of materiali (library or user archive) or of pannelliMat.</summary>
        Public Sub Apri(dr As IDataReader)
            ID = CInt(Num(dr, If(Campo(dr, "IDmat") Is Nothing, "ID", "IDmat")))
            cat = Convert.ToString(Campo(dr, "cat"))
            Descr = Convert.ToString(Campo(dr, "descr"))
            Norma = Convert.ToString(If(Campo(dr, "norma"), Campo(dr, "azienda")))
            Spess = Num(dr, "spess")
            Rho = Num(dr, "rho")
            Lambda = Num(dr, "lambda")
            R = Num(dr, "R")
            C = Num(dr, "c")
            Mu = Num(dr, "mu")
            Vent = CInt(Num(dr, "vent"))
            bUte = CByte(Num(dr, "bUte"))
        End Sub

        Public Function Clone() As ClsMateriale
            Dim m As ClsMateriale = CType(MemberwiseClone(), ClsMateriale)
            m.CarDina = New ClsCarDina With {.RigDin = CarDina.RigDin}
            Return m
        End Function
    End Class

    ''' <summary>Opaque element made of layers (materiali, from outside to inside).</summary>
    Public Class ClsPareteTermica
        Inherits ClsInvolucro

        ''' <summary>Asks the owner window for the panel area (raised by the Area getter, never by its setter).</summary>
        Public Event GetArea()

        Public materiali As New List(Of ClsMateriale)
        Private mArea, mSpess, mMassaSup, mRes, mU As Double
        Private mBvent As Integer

        Public Property Area As Double
            Get
                RaiseEvent GetArea()
                Return mArea
            End Get
            Set(value As Double)
                If value = mArea Then Return
                mArea = value
                AvvisaArea()
            End Set
        End Property

        ''' <summary>Heat-flow direction of the element, copied to its air layers: 0 horizontal, 1 upward, 2 downward.</summary>
        Public Property Orient As Integer

        ''' <summary>1-based position of the innermost well ventilated air layer (0 none): it and the layers outside it are left out.</summary>
        Public ReadOnly Property Bvent As Integer
            Get
                Return mBvent
            End Get
        End Property

        Public ReadOnly Property Rse As Double
            Get
                Return 0.04
            End Get
        End Property

        Public ReadOnly Property Rsi As Double
            Get
                Return If(Orient = 1, 0.1, If(Orient = 2, 0.17, 0.13))
            End Get
        End Property

        Public ReadOnly Property Spess As Double
            Get
                Return mSpess
            End Get
        End Property

        Public ReadOnly Property MassaSup As Double
            Get
                Return mMassaSup
            End Get
        End Property

        ''' <summary>Total resistance R_T surface to surface, surface resistances included.</summary>
        Public ReadOnly Property Res As Double
            Get
                Return mRes
            End Get
        End Property

        Public ReadOnly Property U As Double
            Get
                Return mU
            End Get
        End Property

        ''' <summary>Air layers take the element's heat-flow direction; thickness, surface mass and the ventilated layer.</summary>
        Public Sub CalcTot()
            mSpess = 0 : mMassaSup = 0 : mBvent = 0
            For i = 0 To materiali.Count - 1
                Dim m As ClsMateriale = materiali(i)
                If m.cat = "INA" Then
                    m.Orient = Orient
                    If m.Vent = 2 Then mBvent = i + 1
                End If
                mSpess += m.Spess
                mMassaSup += m.MassaSup
            Next
        End Sub

        ''' <summary>R_T and U (UNI EN ISO 6946): Rse + layers + Rsi; a slightly ventilated layer counts half; with a well
        ''' ventilated layer the layers outside it are dropped and the outer surface takes Rsi.</summary>
        Public Sub CalcF()
            CalcTot()
            mRes = 0 : mU = 0
            If materiali.Count = 0 Then Return
            mRes = If(mBvent > 0, Rsi, Rse) + Rsi
            For i = mBvent To materiali.Count - 1
                Dim m As ClsMateriale = materiali(i)
                mRes += If(m.cat = "INA" AndAlso m.Vent = 1, m.resDebVent, m.Res)
            Next
            mU = 1 / mRes
        End Sub

        ''' <summary>Draws the layers to scale (outside on the left) inside the margins sx, sup, dx, inf; pen width e;
        ''' h the height of the section in % of the room left. Layers left out by a ventilated one are hatched.</summary>
        Public Sub Grafico(pic As PictureBox, sx As Integer, sup As Integer, dx As Integer, inf As Integer, e As Integer, titolo As String, f As Integer, g As Integer, h As Integer)
            CalcTot()
            Dim bmp As New Bitmap(Math.Max(pic.ClientSize.Width, 1), Math.Max(pic.ClientSize.Height, 1))
            Using gr As Graphics = Graphics.FromImage(bmp), fnt As New Font("Arial", 7), pen As New Pen(Color.Black, e)
                gr.Clear(Color.White)
                Dim w As Single = bmp.Width - sx - dx, hh As Single = (bmp.Height - sup - inf) * h / 100.0F
                If titolo <> "" Then gr.DrawString(titolo, fnt, Brushes.Black, sx, 2)
                If mSpess > 0 AndAlso w > 0 AndAlso hh > 0 Then
                    Dim x As Single = sx
                    For i = 0 To materiali.Count - 1
                        Dim m As ClsMateriale = materiali(i)
                        Dim lw As Single = CSng(w * m.Spess / mSpess)
                        Dim col As Color = AnitGraf.Colore(m.cat)
                        Using br As Brush = If(i < mBvent, CType(New HatchBrush(HatchStyle.BackwardDiagonal, Color.Gray, col), Brush), New SolidBrush(col))
                            gr.FillRectangle(br, x, sup, lw, hh)
                        End Using
                        gr.DrawRectangle(pen, x, sup, lw, hh)
                        Dim n As String = (i + 1).ToString
                        If gr.MeasureString(n, fnt).Width <= lw + 2 Then gr.DrawString(n, fnt, Brushes.Black, x + lw / 2 - gr.MeasureString(n, fnt).Width / 2, sup - 12)
                        x += lw
                    Next
                    gr.DrawString("est", fnt, Brushes.Black, sx, sup + hh + 2)
                    gr.DrawString("int", fnt, Brushes.Black, sx + w - gr.MeasureString("int", fnt).Width, sup + hh + 2)
                    Dim s As String = $"s = {mSpess * 1000:0} mm"
                    gr.DrawString(s, fnt, Brushes.Black, sx + w / 2 - gr.MeasureString(s, fnt).Width / 2, sup + hh + 2)
                End If
            End Using
            Dim old As Image = pic.Image
            pic.Image = bmp
            old?.Dispose()
        End Sub

        Protected Overrides Function CreaCopia() As ClsInvolucro
            Dim c As ClsPareteTermica = CType(MyBase.CreaCopia(), ClsPareteTermica)
            c.materiali = materiali.Select(Function(m) m.Clone()).ToList()
            Return c
        End Function

        ''' <summary>Writes the panel under key ID into tabella and its layers (nr 1.. from outside) into tabellaMat,
        ''' replacing what that key held. The caller keeps the connection open.</summary>
        Public Sub SalvaDb(cnn As IDbConnection, ID As Integer, Optional tabella As String = "pannelli", Optional tabellaMat As String = "pannelliMat")
            CalcF()
            DbParti.Esegui(cnn, $"DELETE FROM {tabella} WHERE ID=@p0", ID)
            DbParti.Esegui(cnn, $"DELETE FROM {tabellaMat} WHERE ID=@p0", ID)
            DbParti.Esegui(cnn, $"INSERT INTO {tabella} (ID, descr, spess, massaSup, U, area, orient) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                           ID, If(Descr, ""), Spess, MassaSup, U, Area, Orient)
            For i = 0 To materiali.Count - 1
                Dim m As ClsMateriale = materiali(i)
                DbParti.Esegui(cnn, $"INSERT INTO {tabellaMat} (ID, nr, cat, IDmat, norma, descr, spess, rho, lambda, R, c, mu, vent, bUte) " &
                               "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)",
                               ID, i + 1, m.cat, m.ID, m.Norma, m.Descr, m.Spess, m.Rho, m.Lambda, m.R, m.C, m.Mu, m.Vent, CInt(m.bUte))
            Next
        End Sub

        ''' <summary>Reads the panel with key ID and its layers; nothing changes when the key is missing.</summary>
        Public Sub ApriDb(cnn As IDbConnection, ID As Integer, Optional tabella As String = "pannelli", Optional tabellaMat As String = "pannelliMat")
            Using cmd As IDbCommand = DbParti.Comando(cnn, $"SELECT * FROM {tabella} WHERE ID=@p0", ID), dr As IDataReader = cmd.ExecuteReader()
                If Not dr.Read() Then Return
                Descr = Convert.ToString(ClsMateriale.Campo(dr, "descr"))
                mArea = Convert.ToDouble(If(ClsMateriale.Campo(dr, "area"), 0))
                Orient = Convert.ToInt32(If(ClsMateriale.Campo(dr, "orient"), 0))
            End Using
            materiali.Clear()
            Using cmd As IDbCommand = DbParti.Comando(cnn, $"SELECT * FROM {tabellaMat} WHERE ID=@p0 ORDER BY nr", ID), dr As IDataReader = cmd.ExecuteReader()
                Do While dr.Read()
                    Dim m As New ClsMateriale
                    m.Apri(dr)
                    materiali.Add(m)
                Loop
            End Using
            CalcF()
        End Sub

        Public Overloads Sub Salva(cnn As SQLiteConnection, tabella As String, tabellaMat As String, ID As Integer, x As Integer)
            SalvaDb(cnn, ID, tabella, tabellaMat)
        End Sub

        Public Overloads Sub Salva(cnn As OleDbConnection, tabella As String, tabellaMat As String, ID As Integer, x As Integer)
            SalvaDb(cnn, ID, tabella, tabellaMat)
        End Sub

        Public Sub Apri(cnn As SQLiteConnection, tabella As String, tabellaMat As String, ID As Integer, x As Integer, y As String)
            ApriDb(cnn, ID, tabella, tabellaMat)
        End Sub

        ''' <summary>Deletes an archived panel and its layers.</summary>
        Public Overrides Sub Elimina(cnn As SQLiteConnection, ID As Integer, Optional tabella As String = "", Optional sPrimaryKey As String = "")
            Dim t As String = If(tabella = "", "pannelli", tabella)
            DbParti.Esegui(cnn, $"DELETE FROM {t} WHERE ID=@p0", ID)
            DbParti.Esegui(cnn, $"DELETE FROM {t}Mat WHERE ID=@p0", ID)
        End Sub
    End Class

End Namespace
