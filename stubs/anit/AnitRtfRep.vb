' Stand-in for the maker's shared library it.anit.base (not available here): report (MigraDocCore) helpers and the PDF output.
Imports System.IO
Imports MigraDocCore.DocumentObjectModel
Imports MigraDocCore.DocumentObjectModel.MigraDoc.DocumentObjectModel.Shapes
Imports MigraDocCore.Rendering
Imports PdfSharpCore.Fonts

Namespace Global.it.anit.base

    ''' <summary>A class, not a module: its one-letter members T, P, V must not enter the namespace's scope.</summary>
    Public NotInheritable Class AnitRtfRep
        Private Sub New()
        End Sub

        Public Shared lightGray As MigraDocCore.DocumentObjectModel.Color = New MigraDocCore.DocumentObjectModel.Color(230, 230, 230)
        ''' <summary>Font family of the reports; any family the system lacks falls back to it (Debian fonts-dejavu-core).</summary>
        Public Const FontRel As String = "DejaVu Sans"

        ' Letters of the Symbol font and the Greek letters they show: the "sym" style writes the Greek letter itself.
        Private Const SymLat As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz"
        Private Const SymGr As String = "ΑΒΧΔΕΦΓΗΙϑΚΛΜΝΟΠΘΡΣΤΥςΩΞΨΖαβχδεφγηιϕκλμνοπθρστυϖωξψζ"
        Private Shared bPronto As Boolean

        ''' <summary>Appends text in a character style ("ped" subscript, "sym" symbol: "Y" = Ψ, "D" = Δ) and returns the same paragraph.</summary>
        Public Shared Function FT(p As Paragraph, testo As String, stile As String) As Paragraph
            If stile = "sym" Then testo = New String(testo.Select(Function(c) If(SymLat.IndexOf(c) < 0, c, SymGr(SymLat.IndexOf(c)))).ToArray)
            p.AddFormattedText(testo, stile)
            Return p
        End Function

        Public Shared Function T(p As Paragraph, testo As String) As Paragraph
            p.AddText(testo)
            Return p
        End Function

        ''' <summary>Adds a picture, larghCm wide; nothing when img is Nothing.</summary>
        Public Shared Sub P(par As Paragraph, img As System.Drawing.Image, larghCm As Double)
            If img Is Nothing Then Exit Sub
            Prepara()
            Dim png As Byte()
            Using ms As New MemoryStream
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                png = ms.ToArray
            End Using
            Dim im = par.AddImage(ImageSource.FromStream("img" & Guid.NewGuid.ToString("N"), Function() New MemoryStream(png)))
            im.Width = Unit.FromCentimeter(larghCm)
            im.LockAspectRatio = True
        End Sub

        ''' <summary>Adds the verdict mark of a check: 0 not met (red ✘), 1 met (green ✔), 2 no check (grey –).</summary>
        Public Shared Sub V(par As Paragraph, esito As Integer)
            Dim r As Integer = If(esito = 0 OrElse esito = 1, esito, 2)
            Dim txt As FormattedText = par.AddFormattedText({"✘", "✔", "–"}(r), TextFormat.Bold)
            txt.Color = {Colors.Red, Colors.Green, Colors.Gray}(r)
        End Sub

        ''' <summary>Renders doc and saves it as the PDF file; returns the number of pages.</summary>
        Public Shared Function SalvaPdf(doc As Document, file As String) As Integer
            Prepara()
            Dim rend As New PdfDocumentRenderer(True) With {.Document = doc}
            rend.RenderDocument()
            rend.PdfDocument.Save(file)
            Return rend.PdfDocument.PageCount
        End Function

        ' Pictures go through ImageSharp; fonts are looked up among the system's TrueType files.
        Private Shared Sub Prepara()
            If bPronto Then Exit Sub
            bPronto = True
            If ImageSource.ImageSourceImpl Is Nothing Then ImageSource.ImageSourceImpl = New PdfSharpCore.Utils.ImageSharpImageSource(Of SixLabors.ImageSharp.PixelFormats.Rgba32)
            GlobalFontSettings.FontResolver = New FontResolverRel
        End Sub

        ''' <summary>The system's fonts; a family that is not installed is replaced by FontRel (or Liberation Sans, Arial).</summary>
        Private Class FontResolverRel
            Implements IFontResolver

            Private ReadOnly sis As New PdfSharpCore.Utils.FontResolver With {.NullIfFontNotFound = True}

            Public ReadOnly Property DefaultFontName As String Implements IFontResolver.DefaultFontName
                Get
                    Return FontRel
                End Get
            End Property

            Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
                Return sis.GetFont(faceName)
            End Function

            Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
                For Each f In {familyName, FontRel, "Liberation Sans", "Arial"}
                    Dim r As FontResolverInfo = sis.ResolveTypeface(f, isBold, isItalic)
                    If r IsNot Nothing Then Return r
                Next
                Return Nothing
            End Function
        End Class
    End Class

End Namespace
