''' <summary>
''' When loaded, shows the application's title and version, read from its assembly information, in
''' two labels.
''' </summary>
Public Class FrmAcercaDe

    Private Sub FrmAcercaDe_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LblTitulo.Text = My.Application.Info.Title
        LblVersion.Text = "Versión " & My.Application.Info.Version.ToString
    End Sub

End Class
