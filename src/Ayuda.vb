''' <summary>
''' Help window that loads an HTML file from the program's folder into a browser control and can
''' close itself or open the about dialog.
''' </summary>
Public Class Ayuda

    Private Sub Ayuda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim url As String
        ' StartupPath has no trailing backslash, so "C:\App" becomes "C:\App\MSBayuda.htm".
        url = String.Format("{0}{1}", Application.StartupPath, "\MSBayuda.htm")
        wbrAyuda.Navigate(url)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnAcerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcerca.Click
        ' Uses the form's default instance and blocks until the dialog closes.
        AcercaDe.ShowDialog()
    End Sub
End Class
