''' <summary>
''' Drives whole quizzes through the main window and checks the review that follows them. Examina
''' arms a handler for the review, starts the quiz, and answers each question by parsing the label.
''' The final answer makes Califica disable the answer button and show the review modally. The
''' review's text comes back as lines for each test to assert on: question set and shuffling,
''' scores, timeouts, missing tables, the welcome box, and the printed layout.
''' </summary>
Public Class TablasTests
    Inherits PruebaDeFormas

    ''' <summary>
    ''' Starts a quiz on the checked tables and answers it, wrong where Mal says so, after Antes has
    ''' run on the first question. Returns the lines of the review, which Memorizar.txt must repeat;
    ''' AlRevisar runs on the open review.
    ''' </summary>
    Private Function Examina(ByVal Forma As Tablas, ByVal Mal As Func(Of Integer, Integer, Boolean), Optional ByVal Antes As Action = Nothing, Optional ByVal AlRevisar As Action(Of ListaDeErrores) = Nothing) As String()
        Dim Texto As String = Nothing
        ' The last answer opens the review inside the final btnResponder click, so this handler
        ' must exist before the quiz starts.
        AlAbrir(Of ListaDeErrores)(Sub(f)
                                       Texto = f.txtErrores.Text
                                       If AlRevisar IsNot Nothing Then AlRevisar(f)
                                       f.btnCerrar.PerformClick()
                                   End Sub)
        Forma.btnIniciar.PerformClick()
        If Antes IsNot Nothing Then Antes()
        Do While Forma.btnResponder.Enabled
            ' A label such as "7 X 4 =" splits into {"7", "X", "4", "="}, so the factors sit at
            ' indices 0 and 2.
            Dim Factores() As String = Forma.lblPregunta.Text.Split(" "c)
            Dim a As Integer = Factores(0), b As Integer = Factores(2)
            ' A wrong answer is the product plus one: for 7 X 4 it types 29, which fails the
            ' comparison with 28.
            Forma.txtRespuesta.Text = If(Mal(a, b), a * b + 1, a * b)
            Forma.btnResponder.PerformClick()
        Loop
        ' RemoveEmptyEntries drops blank lines, leaving the heading first.
        Dim Lineas() As String = Texto.Split({vbNewLine}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(Lineas.Skip(1), File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Memorizar.txt")))
        Return Lineas
    End Function

    <Fact>
    Public Sub UnExamenTerminaEnLaRevisionDeSusErrores()
        Dim Forma As Tablas = AbreTablas(True)
        ' btnIniciar uses table index + 2, so indices 1 and 5 give tables 3 and 7, with 10
        ' questions each.
        Forma.lstOpciones.SetItemChecked(1, True)
        Forma.lstOpciones.SetItemChecked(5, True)
        Dim Preguntas As New List(Of String)
        Dim Lineas() As String = Examina(Forma, Function(a, b)
                                                    Preguntas.Add(a & " X " & b)
                                                    ' Multipliers 4 and 8 are missed in each table: 4
                                                    ' errors, 16 of 20.
                                                    Return b Mod 4 = 0
                                                End Function)
        ' Every product of the two tables, once each and not in the order of the tables.
        Dim Todas As IEnumerable(Of String) = From t In {3, 7} From n In Enumerable.Range(1, 10) Select t & " X " & n
        Assert.Equal(Todas.OrderBy(Function(p) p), Preguntas.OrderBy(Function(p) p))
        ' Every insertion would have to land at the end for the order to match, a chance of 1 in
        ' 20!.
        Assert.NotEqual(Todas, Preguntas)
        Assert.Equal(20, Forma.m_intTotalDePreguntas)
        Assert.Equal("MULTIPLICATIONS TO REVIEW", Lineas(0))
        ' Error rows follow the shuffled question order, so only their sorted set is compared.
        Assert.Equal({"3 X 4 = 12", "3 X 8 = 24", "7 X 4 = 28", "7 X 8 = 56"}, Lineas.Skip(1).Take(4).OrderBy(Function(l) l))
        Assert.Equal({"Selected Table(s): ", "3, 7", "Difficulty level: Normal", "16 of 20 correct", "80 % correct"}, Lineas.Skip(5))

        ' Indices 1 and 5 stay checked from the first quiz; all eight indices give tables 2 to 9,
        ' which is 80 questions.
        For x As Integer = 0 To 7
            Forma.lstOpciones.SetItemChecked(x, True)
        Next
        Lineas = Examina(Forma, Function(a, b) a = 9 AndAlso b = 7)
        ' 79 of 80 is 98.75 %, shown rounded to 99.
        Assert.Equal({"MULTIPLICATIONS TO REVIEW", "9 X 7 = 63", "Selected Table(s): ", "All", "Difficulty level: Normal", "79 of 80 correct", "99 % correct"}, Lineas)
    End Sub

    <Fact>
    Public Sub UnaPreguntaSinRespuestaATiempoEsUnError()
        Dim Forma As Tablas = AbreTablas(True)
        ' The menu handler unchecks the other levels, and MuestraPregunta then uses the 3000 ms
        ' interval.
        Forma.mnuAvanzado.PerformClick()
        Assert.False(Forma.mnuIntermedio.Checked)
        Forma.lstOpciones.SetItemChecked(4, True)
        Dim Pregunta As String = Nothing
        ' No answer is wrong, so the only error comes from the timer.
        Dim Lineas() As String = Examina(Forma, Function(a, b) False,
            Sub()
                Pregunta = Forma.lblPregunta.Text
                Dim Reloj As Stopwatch = Stopwatch.StartNew()
                ' DoEvents pumps messages so the form's timer can tick while the test holds the
                ' first question. The wait ends when Califica(False) counts the error, or after 8
                ' s.
                Do While Forma.m_Errores = 0 AndAlso Reloj.ElapsedMilliseconds < 8000
                    Application.DoEvents()
                Loop
                Assert.InRange(Reloj.ElapsedMilliseconds, 2500, 5000)
            End Sub)
        ' The missed question is the first one shown, so its review row begins with that label's
        ' text.
        Assert.StartsWith(Pregunta, Lineas(1))
        Assert.Equal({"Selected Table(s): ", "6", "Difficulty level: High", "9 of 10 correct", "90 % correct"}, Lineas.Skip(2))
    End Sub

    <Fact>
    Public Sub SinTablasNoEmpiezaNingunExamen()
        Dim Forma As Tablas = AbreTablas(True)
        Dim Avisado As Boolean = False
        ' With no table checked, btnIniciar shows a message box. Setting DialogResult on a modal
        ' form closes it.
        AlAbrir(Of Form)(Sub(f)
                             Avisado = True
                             f.DialogResult = DialogResult.OK
                         End Sub)
        Forma.btnIniciar.PerformClick()
        Assert.True(Avisado)
        ' btnIniciar leaves before building questions, so the total keeps its default 0 and
        ' btnResponder stays disabled.
        Assert.Equal(0, Forma.m_intTotalDePreguntas)
        Assert.False(Forma.btnResponder.Enabled)
    End Sub

    <Fact>
    Public Sub LaBienvenidaNoVuelveSiSeMarcaSuCasilla()
        Dim Vistas As Integer = 0
        AlAbrir(Of Gracias)(Sub(f)
                                Vistas += 1
                                f.btnCerrar.PerformClick()
                            End Sub)
        ' AbreTablas(False) clears the stored value, so Load shows Gracias. Closing it with the
        ' box unchecked stores nothing.
        AbreTablas(False)
        Assert.Null(Registry.GetValue(Clave, "MuestraNoMas", Nothing))

        AlAbrir(Of Gracias)(Sub(f)
                                Vistas += 1
                                f.chkMostrar.Checked = True
                                f.btnCerrar.PerformClick()
                            End Sub)
        ' Clearing the default instance makes Show build a new form, so Load runs again.
        My.Forms.Tablas = Nothing
        My.Forms.Tablas.Show()
        Assert.Equal(1, Registry.GetValue(Clave, "MuestraNoMas", Nothing))

        ' With 1 stored, Load skips Gracias, so this handler never fires. It is disposed so it
        ' cannot catch a later dialog.
        Dim Vigia As Timer = AlAbrir(Of Gracias)(Sub(f)
                                                     Vistas += 1
                                                     f.btnCerrar.PerformClick()
                                                 End Sub)
        My.Forms.Tablas = Nothing
        My.Forms.Tablas.Show()
        Vigia.Dispose()
        Assert.Equal(2, Vistas)
    End Sub

    ''' <summary>The rows of the page that hold ink between x = Desde and x = Hasta.</summary>
    Private Function Tinta(ByVal Hoja As Bitmap, ByVal Desde As Integer, ByVal Hasta As Integer) As List(Of Integer)
        Dim Filas As New List(Of Integer)
        For y As Integer = 0 To Hoja.Height - 1
            For x As Integer = Desde To Math.Min(Hasta, Hoja.Width) - 1
                Dim Punto As Color = Hoja.GetPixel(x, y)
                ' Only dark, mostly opaque pixels count. Exit For adds each row once.
                If Punto.A > 128 AndAlso Punto.R < 128 Then
                    Filas.Add(y)
                    Exit For
                End If
            Next
        Next
        Return Filas
    End Function

    <Fact>
    Public Sub LaRevisionSeImprimeEnColumnas()
        Dim Forma As Tablas = AbreTablas(True)
        ' Index 0 is table 2. Multipliers 1 to 4 are missed, giving four review rows.
        Forma.lstOpciones.SetItemChecked(0, True)
        Dim Vista As New PreviewPrintController
        Examina(Forma, Function(a, b) b <= 4, AlRevisar:=
            Sub(Lista)
                ' The preview controller renders pages to images instead of sending them to a
                ' printer.
                Lista.prtImprime.PrintController = Vista
                ' The filter skips the review itself, which is already open modally, and accepts
                ' the newer dialog that printing opens.
                AlAbrir(Of Form)(Sub(f) f.AcceptButton.PerformClick(), Function(f) TypeOf f IsNot ListaDeErrores)
                Lista.btnImprime.PerformClick()
            End Sub)
        Dim Paginas() As PreviewPageInfo = Vista.GetPreviewPageInfo()
        Assert.Single(Paginas)
        ' Four missed products: three side by side in the columns at 50, 330 and 610, one below.
        Dim Hoja As Bitmap = Paginas(0).Image
        Dim Columna1 As List(Of Integer) = Tinta(Hoja, 0, 320)
        ' The 20-point title reaches over the second column; its rows end at the first gap.
        Dim Titulo As Integer = Columna1.First(Function(y) Not Columna1.Contains(y + 1))
        ' Rows at or above the title's end are dropped, because the title also inks this band.
        Dim Columna2 As List(Of Integer) = Tinta(Hoja, 320, 600).FindAll(Function(y) y > Titulo)
        Dim Columna3 As List(Of Integer) = Tinta(Hoja, 600, Hoja.Width)
        Assert.InRange(Columna1.Min(), 55, 80)
        ' A span of 5 to 25 rows holds a single line of text.
        Assert.InRange(Columna2.Max() - Columna2.Min(), 5, 25)
        Assert.InRange(Columna3.Average() - Columna2.Average(), -3, 3)
        ' The first column holds a row at the second column's average height, so the first three
        ' products share a line.
        Assert.True(Columna1.Min() < Columna2.Min() AndAlso Columna1.Contains(CInt(Columna2.Average())))
        ' Ink in the first column ends more than 150 rows below the second column's, which is
        ' where the fourth product sits.
        Assert.True(Columna1.Max() > Columna2.Max() + 150)
    End Sub
End Class
