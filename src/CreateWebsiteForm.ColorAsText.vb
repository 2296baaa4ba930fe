' Builds six-digit uppercase hexadecimal text from a color's red, green and blue bytes, ignoring
' alpha.
Imports System.Data.SqlClient

Partial Public Class CreateWebsiteForm
	Inherits System.Windows.Forms.Form


    Private Function GetColorAsText(ByVal col As Color) As String
        Dim s As String = ""
        ' Hex gives one digit below 16, so a zero is prefixed to keep each channel two characters;
        ' R=10 gives "0A".
        If Hex(col.R).Length = 1 Then
            s = "0" & Hex(col.R)
        Else
            s = Hex(col.R)
        End If
        If Hex(col.G).Length = 1 Then
            s &= "0" & Hex(col.G)
        Else
            s &= Hex(col.G)
        End If
        If Hex(col.B).Length = 1 Then
            s &= "0" & Hex(col.B)
        Else
            s &= Hex(col.B)
        End If
        Return s
    End Function

End Class
