''' <summary>
''' Form showing the software and company names, which callers assign before it loads.
''' </summary>
Public Class frmAbout
    Public strSoftwareName As String
    Public strCompanyName As String

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblSoftwareName.Text = strSoftwareName
        lblCompanyName.Text = strCompanyName
    End Sub
End Class
