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
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim g As Graphics = e.Graphics
            Dim area As Rectangle = e.MarginBounds
            Dim carattere As Font = If(GridEX IsNot Nothing, GridEX.Font, Control.DefaultFont)
            Dim h As Single = carattere.GetHeight(g) + 4
            Dim centro As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            Dim cella As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            Using grassetto As New Font(carattere, FontStyle.Bold)
                g.DrawString(If(PageHeaderCenter, ""), grassetto, Brushes.Black, New RectangleF(area.Left, area.Top, area.Width, h), centro)
                g.DrawString(If(PageFooterCenter, ""), carattere, Brushes.Black, New RectangleF(area.Left, area.Bottom - h, area.Width, h), centro)
                If GridEX Is Nothing Then Return

                ' Columns shown in the grid, widened or narrowed together to the page's width.
                Dim colonne As New List(Of DataGridViewColumn)
                Dim totale As Integer = 0
                For Each c As DataGridViewColumn In GridEX.Columns
                    If c.Visible Then
                        colonne.Add(c)
                        totale += c.Width
                    End If
                Next
                Dim righe As New List(Of DataGridViewRow)
                For Each r As DataGridViewRow In GridEX.Rows
                    If r.Visible Then righe.Add(r)
                Next
                If totale = 0 Then Return
                Dim scala As Single = CSng(area.Width / totale)

                Dim y As Single = area.Top + h * 2
                StampaRiga(g, colonne, scala, area.Left, y, h, grassetto, cella, Nothing)
                y += h
                Do While mProssima < righe.Count AndAlso y + h <= area.Bottom - h * 2
                    StampaRiga(g, colonne, scala, area.Left, y, h, carattere, cella, New GridEXRow(GridEX, righe(mProssima)))
                    y += h
                    mProssima += 1
                Loop
                e.HasMorePages = mProssima < righe.Count
            End Using
        End Sub

        ''' <summary>One line of the table: the captions (riga Nothing) or the cells of a row.</summary>
        Private Sub StampaRiga(ByVal g As Graphics, ByVal colonne As List(Of DataGridViewColumn), ByVal scala As Single, ByVal x As Single,
                               ByVal y As Single, ByVal h As Single, ByVal carattere As Font, ByVal formato As StringFormat, ByVal riga As GridEXRow)
            For Each c As DataGridViewColumn In colonne
                Dim rett As New RectangleF(x, y, c.Width * scala, h)
                Dim testo As String
                If riga Is Nothing Then
                    testo = c.HeaderText
                ElseIf TypeOf c Is DataGridViewCheckBoxColumn Then
                    Dim v As Object = riga.Cells(c.Index).Value
                    testo = If(TypeOf v Is Boolean AndAlso CBool(v), "X", "")
                Else
                    testo = riga.Cells(c.Index).Text
                End If
                g.DrawRectangle(Pens.Gray, rett.X, rett.Y, rett.Width, rett.Height)
                g.DrawString(testo, carattere, Brushes.Black, New RectangleF(rett.X + 2, rett.Y, rett.Width - 4, rett.Height), formato)
                x += rett.Width
            Next
        End Sub
    End Class

End Namespace
