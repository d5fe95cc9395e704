Partial Public Class frmCU
    Inherits System.Windows.Forms.Form


End Class
