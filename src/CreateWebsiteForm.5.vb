Imports ADODB
Imports ADOX
Imports AlreVan.SharedClass
Imports System.Data.OleDb

Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "


#End Region

End Class
