' Stand-in for the print document of the outside control suite's grid
' (Janus.Windows.GridEX.GridEXPrintDocument): written from the program's callers only.
' It prints the visible rows of its GridEX as a table under the column captions, with
' PageHeaderCenter on top and PageFooterCenter at the bottom of each page.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Janus.Windows.GridEX

    Public Class GridEXPrintDocument
        Inherits PrintDocument

        Private mProssima As Integer
        Private mPrimaColonna As Integer

        Public Property GridEX As GridEX
        Public Property PageHeaderCenter As String
        Public Property PageFooterCenter As String
        Public Property CardColumnsPerPage As Integer
        Public Property ExpandFarColumn As Boolean
        Public Property FitColumns As FitColumnsMode
        Public Property PrintCellBackground As Boolean

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            MyBase.OnBeginPrint(e)
            mProssima = 0
            mPrimaColonna = 0
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim g As Graphics = e.Graphics
            ' On paper Mono places text in points whatever the unit: there all is in points (MarginBounds
            ' is in hundredths of an inch). Its preview keeps the default unit.
            Dim k As Single = 1
            If PrintController Is Nothing OrElse Not PrintController.IsPreview Then
                g.PageUnit = GraphicsUnit.Point
                k = 0.72F
            End If
            Dim m As Rectangle = e.MarginBounds
            Dim area As New RectangleF(m.Left * k, m.Top * k, m.Width * k, m.Height * k)
            Dim carattere As Font = If(GridEX IsNot Nothing, GridEX.Font, Control.DefaultFont)
            Dim h As Single = carattere.GetHeight(g) + 4
            Dim centro As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            Dim cella As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            Using grassetto As New Font(carattere, FontStyle.Bold)
                g.DrawString(If(PageHeaderCenter, ""), grassetto, Brushes.Black, New RectangleF(area.Left, area.Top, area.Width, h), centro)
                g.DrawString(If(PageFooterCenter, ""), carattere, Brushes.Black, New RectangleF(area.Left, area.Bottom - h, area.Width, h), centro)
                If GridEX Is Nothing Then Return

                ' Columns shown in the grid, each as wide as its caption and cells. FitColumns SizingColumns
                ' widens or narrows them together to the page's width; otherwise the columns that do not
                ' fit go on the next pages, for the same rows.
                Dim righe As New List(Of GridEXRow)
                For Each r As DataGridViewRow In GridEX.Rows
                    If r.Visible Then righe.Add(New GridEXRow(GridEX, r))
                Next
                Dim colonne As New List(Of DataGridViewColumn)
                Dim larghezze As New List(Of Single)
                For Each c As DataGridViewColumn In GridEX.Columns
                    If c.Visible Then
                        colonne.Add(c)
                        Dim l As Single = g.MeasureString(Testo(c, Nothing), grassetto).Width
                        For Each r As GridEXRow In righe
                            l = Math.Max(l, g.MeasureString(Testo(c, r), carattere).Width)
                        Next
                        larghezze.Add(l + 4)
                    End If
                Next
                If colonne.Count = 0 Then Return
                ' Narrowed to the page, the table's text shrinks with its columns (the 4 of each margin stays)
                Dim scala As Single = 1
                If FitColumns = FitColumnsMode.SizingColumns Then scala = (area.Width - 4 * colonne.Count) / (larghezze.Sum() - 4 * colonne.Count)
                larghezze = larghezze.Select(Function(l) (l - 4) * scala + 4).ToList()
                Dim ultima As Integer = mPrimaColonna
                Dim larghezza As Single = 0
                Do While ultima < colonne.Count AndAlso (ultima = mPrimaColonna OrElse larghezza + larghezze(ultima) <= area.Width + 1)
                    larghezza += larghezze(ultima)
                    ultima += 1
                Loop
                Dim tutte As Integer = colonne.Count
                colonne = colonne.GetRange(mPrimaColonna, ultima - mPrimaColonna)
                larghezze = larghezze.GetRange(mPrimaColonna, ultima - mPrimaColonna)

                Dim riga As Integer = mProssima
                Using testo As New Font(carattere.FontFamily, carattere.SizeInPoints * Math.Min(scala, 1)), titoli As New Font(testo, FontStyle.Bold)
                    Dim hr As Single = testo.GetHeight(g) + 4
                    Dim y As Single = area.Top + h * 2
                    StampaRiga(g, colonne, larghezze, area.Left, y, hr, titoli, cella, Nothing)
                    y += hr
                    Do While riga < righe.Count AndAlso y + hr <= area.Bottom - h * 2
                        StampaRiga(g, colonne, larghezze, area.Left, y, hr, testo, cella, righe(riga))
                        y += hr
                        riga += 1
                    Loop
                End Using
                If ultima < tutte Then
                    mPrimaColonna = ultima
                Else
                    mPrimaColonna = 0
                    mProssima = riga
                End If
                e.HasMorePages = mPrimaColonna > 0 OrElse mProssima < righe.Count
            End Using
        End Sub

        ''' <summary>One line of the table: the captions (riga Nothing) or the cells of a row.</summary>
        Private Sub StampaRiga(ByVal g As Graphics, ByVal colonne As List(Of DataGridViewColumn), ByVal larghezze As List(Of Single), ByVal x As Single,
                               ByVal y As Single, ByVal h As Single, ByVal carattere As Font, ByVal formato As StringFormat, ByVal riga As GridEXRow)
            For i As Integer = 0 To colonne.Count - 1
                Dim c As DataGridViewColumn = colonne(i)
                Dim rett As New RectangleF(x, y, larghezze(i), h)
                g.DrawRectangle(Pens.Gray, rett.X, rett.Y, rett.Width, rett.Height)
                g.DrawString(Testo(c, riga), carattere, Brushes.Black, New RectangleF(rett.X + 2, rett.Y, rett.Width - 4, rett.Height), formato)
                x += rett.Width
            Next
        End Sub

        ''' <summary>What a cell prints: its text, "X" for a ticked check box; the caption for riga Nothing.</summary>
        Private Shared Function Testo(ByVal c As DataGridViewColumn, ByVal riga As GridEXRow) As String
            If riga Is Nothing Then Return c.HeaderText
            If TypeOf c Is DataGridViewCheckBoxColumn Then
                Dim v As Object = riga.Cells(c.Index).Value
                Return If(TypeOf v Is Boolean AndAlso CBool(v), "X", "")
            End If
            Return riga.Cells(c.Index).Text
        End Function
    End Class

End Namespace
