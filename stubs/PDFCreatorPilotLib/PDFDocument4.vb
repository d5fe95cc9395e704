' Stand-in for the outside PDF library's document object (PDFCreatorPilotLib.PDFDocument4) used by
' DllStampaModello: only the members it calls. The work is done by PDFsharp; every font is
' DejaVu Sans Mono, a monospaced font with the same character widths as the one the callers ask for.
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

Namespace PDFCreatorPilotLib

    Public Enum fontCharset
        ftDefault
    End Enum

    Public Class PDFDocument4

        Private Documento As New PdfDocument
        Private Grafica As XGraphics
        Private Caratteri As New List(Of String)
        Private Carattere As XFont

        Shared Sub New()
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New RisolutoreCaratteri
        End Sub

        ' Accepted and ignored: the stand-in needs no licence.
        Public Sub SetLicenseData(ByVal Nome As String, ByVal Chiave As String)
        End Sub

        Public Sub Open(ByVal NomeFile As String)
            ChiudiGrafica()
            Documento = PdfReader.Open(NomeFile, PdfDocumentOpenMode.Modify)
        End Sub

        ' Returns the number the callers hand to UseFont.
        Public Function AddFont(ByVal Nome As String, ByVal Grassetto As Boolean, ByVal Corsivo As Boolean, ByVal Sottolineato As Boolean, ByVal Barrato As Boolean, ByVal Charset As fontCharset) As Integer
            Caratteri.Add(Nome)
            Return Caratteri.Count - 1
        End Function

        ' Font and size of the texts that follow.
        Public Sub UseFont(ByVal IdCarattere As Integer, ByVal Dimensione As Double)
            Carattere = New XFont(Caratteri(IdCarattere), Dimensione)
        End Sub

        ' X and Y in points from the top-left corner of the first page, Y on the text's baseline.
        Public Sub ShowTextAt(ByVal X As Double, ByVal Y As Double, ByVal Testo As String)
            If String.IsNullOrEmpty(Testo) Then Exit Sub
            If Grafica Is Nothing Then Grafica = XGraphics.FromPdfPage(Documento.Pages(0), XGraphicsPdfPageOptions.Append)
            Grafica.DrawString(Testo, Carattere, XBrushes.Black, X, Y)
        End Sub

        ' Adds every page of the file after the pages already in the document.
        Public Sub Append(ByVal NomeFile As String)
            ChiudiGrafica()
            Using Aggiunto As PdfDocument = PdfReader.Open(NomeFile, PdfDocumentOpenMode.Import)
                For Each Pagina As PdfPage In Aggiunto.Pages
                    Documento.AddPage(Pagina)
                Next
            End Using
        End Sub

        Public Sub SaveToFile(ByVal NomeFile As String)
            ChiudiGrafica()
            Documento.Save(NomeFile)
        End Sub

        Private Sub ChiudiGrafica()
            If Grafica IsNot Nothing Then Grafica.Dispose()
            Grafica = Nothing
        End Sub

        Private Class RisolutoreCaratteri
            Implements IFontResolver

            Public Function ResolveTypeface(ByVal Famiglia As String, ByVal Grassetto As Boolean, ByVal Corsivo As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
                Return New FontResolverInfo("DejaVuSansMono")
            End Function

            Public Function GetFont(ByVal NomeCarattere As String) As Byte() Implements IFontResolver.GetFont
                Return System.IO.File.ReadAllBytes("/usr/share/fonts/truetype/dejavu/DejaVuSansMono.ttf")
            End Function
        End Class

    End Class

End Namespace
