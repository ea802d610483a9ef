''' <summary>
''' On load, fills the title and version labels from the running application's assembly information.
''' </summary>
Public Class FrmAbout

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblTitulo.Text = My.Application.Info.Title
        LblVersao.Text = "Versão " & My.Application.Info.Version.ToString()
    End Sub

End Class
