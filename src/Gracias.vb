''' <summary>
''' Closes the form from its button, and on any close while the check box is ticked, writes a value
''' of 1 under the current user's registry key.
''' </summary>
Public Class Gracias

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub Gracias_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' When the box is unticked nothing is written, so a value already stored stays as it was.
        If Me.chkMostrar.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Elrevel Software\Multiplication Speed Booster", "MuestraNoMas", 1)
        End If
    End Sub
End Class
