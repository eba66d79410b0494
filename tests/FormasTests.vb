''' <summary>
''' Opens the help dialog from the main window's menu and answers the modal dialogs it opens, using
''' timers that are armed before the click that blocks. Each test stores the welcome choice first,
''' so the welcome box does not block the start.
''' </summary>
Public Class FormasTests
    Inherits PruebaDeFormas

    <Fact>
    Public Sub ElAcercaDeMuestraElProgramaYSuLogo()
        Dim Forma As Tablas = AbreTablas(True)
        Dim Acerca As AcercaDe = Nothing
        ' ShowDialog blocks until the dialog closes, so this handler is armed before mnuAyuda is
        ' clicked. The inner handler is armed before btnAcerca opens the about box, so the about
        ' box is captured and closed before Ayuda closes.
        AlAbrir(Of Ayuda)(Sub(f)
                              AlAbrir(Of AcercaDe)(Sub(a)
                                                       Acerca = a
                                                       a.OKButton.PerformClick()
                                                   End Sub)
                              f.btnAcerca.PerformClick()
                              f.btnClose.PerformClick()
                          End Sub)
        Forma.mnuAyuda.PerformClick()
        ' These run only after both dialogs have closed; the captured reference still exposes
        ' their controls.
        Assert.Equal("About Multiplication Speed Booster", Acerca.Text)
        Assert.Equal("Multiplication Speed Booster", Acerca.LabelProductName.Text)
        Assert.Equal("Version 1.0.0.0", Acerca.LabelVersion.Text)
        Assert.Equal("Elrevel Software", Acerca.LabelCompanyName.Text)
        Assert.Equal("Copyright © Elrevel Software", Acerca.LabelCopyright.Text)
        Assert.StartsWith("Thank you for using this program.", Acerca.TextBoxDescription.Text)
        Assert.NotNull(Acerca.LogoPictureBox.Image)
    End Sub

    <Fact>
    Public Sub LaAyudaAbreLaPaginaQueEstaJuntoAlPrograma()
        Dim Forma As Tablas = AbreTablas(True)
        Dim Abierta As Boolean = False
        AlAbrir(Of Ayuda)(Sub(f)
                              Abierta = True
                              f.btnClose.PerformClick()
                          End Sub)
        Forma.mnuAyuda.PerformClick()
        ' Abierta is set only if Ayuda opened as a visible modal form from the menu.
        Assert.True(Abierta)
        ' Mono's browser control has no engine and keeps no address, so the test reads the page itself.
        Dim Pagina As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MSBayuda.htm")
        Assert.Contains("learn the multiplication tables faster", File.ReadAllText(Pagina))
    End Sub
End Class
