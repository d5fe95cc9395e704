''' <summary>
''' Holds the queue of page files of one print: each row's text is a temp PDF, its sub-item the
''' order number SalvaFile gave it ("000", "001", ...).
''' </summary>
Public Class frmLista

    ''' <summary>
    ''' Puts the rows in the numeric order of their sub-item, the order the pages were made.
    ''' </summary>
    Public Sub OrdinaLista()
        Dim Righe() As ListViewItem = lstvLista.Items.Cast(Of ListViewItem).OrderBy(Function(R) CInt(R.SubItems(1).Text)).ToArray()
        lstvLista.Items.Clear()
        lstvLista.Items.AddRange(Righe)
    End Sub

End Class
