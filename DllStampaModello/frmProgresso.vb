''' <summary>
''' Small window whose title shows the progress of the print (pages made, then pages merged).
''' </summary>
Public Class frmProgresso

End Class
