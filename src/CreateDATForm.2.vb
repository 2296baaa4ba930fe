Option Strict Off
Option Explicit On

Partial Public Class CreateDATForm
	Inherits System.Windows.Forms.Form
End Class
