''' <summary>
''' The wait window that StartFile declares as waitWindow.
''' </summary>
Public Class ActionForm
    Inherits System.Windows.Forms.Form
End Class
