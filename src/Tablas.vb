''' <summary>
''' The main window: the quiz on the checked tables. ListaDeErrores reads its results from the
''' public fields below.
''' </summary>
Public Class Tablas
    'Número de preguntas del examen
    Public m_intTotalDePreguntas As Integer
    'Número de respuestas equivocadas
    Public m_Errores As Integer
    'Multiplicaciones equivocadas: los dos factores, una fila por error
    Public m_ListadeErrores(,) As Integer

    'Preguntas del examen en orden aleatorio: tabla y multiplicador
    Private m_Preguntas As New List(Of Integer())
    'Índice de la pregunta actual
    Private m_intPregunta As Integer

    Private Sub Tablas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gracias stores MuestraNoMas = 1 when its "Don't show this again" box is checked.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Elrevel Software\Multiplication Speed Booster", "MuestraNoMas", 0) <> 1 Then
            Gracias.ShowDialog()
        End If
    End Sub

    Private Sub mnuDificultad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrincipiante.Click, mnuIntermedio.Click, mnuAvanzado.Click
        mnuPrincipiante.Checked = sender Is mnuPrincipiante
        mnuIntermedio.Checked = sender Is mnuIntermedio
        mnuAvanzado.Checked = sender Is mnuAvanzado
    End Sub

    Private Sub mnuAyuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAyuda.Click
        Ayuda.ShowDialog()
    End Sub

    Private Sub btnIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciar.Click
        If lstOpciones.CheckedIndices.Count = 0 Then
            MessageBox.Show("Please check at least one table.")
            Exit Sub
        End If

        'Cada pregunta entra en un lugar al azar de la lista
        Dim Azar As New Random()
        m_Preguntas.Clear()
        For Each x As Integer In lstOpciones.CheckedIndices
            For n As Integer = 1 To 10
                m_Preguntas.Insert(Azar.Next(m_Preguntas.Count + 1), New Integer() {x + 2, n})
            Next
        Next

        m_intTotalDePreguntas = m_Preguntas.Count
        m_Errores = 0
        m_ListadeErrores = New Integer(m_intTotalDePreguntas - 1, 1) {}
        m_intPregunta = 0

        txtRespuesta.Enabled = True
        btnResponder.Enabled = True
        MuestraPregunta()
    End Sub

    Private Sub MuestraPregunta()
        lblPregunta.Text = m_Preguntas(m_intPregunta)(0) & " X " & m_Preguntas(m_intPregunta)(1) & " ="
        txtRespuesta.Clear()
        txtRespuesta.Focus()

        'El tiempo de cada pregunta depende de la dificultad
        tmrTiempo.Stop()
        If mnuPrincipiante.Checked Then
            tmrTiempo.Interval = 10000
        ElseIf mnuAvanzado.Checked Then
            tmrTiempo.Interval = 3000
        Else
            tmrTiempo.Interval = 6000
        End If
        tmrTiempo.Start()
    End Sub

    Private Sub btnResponder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResponder.Click
        Califica(Val(txtRespuesta.Text) = m_Preguntas(m_intPregunta)(0) * m_Preguntas(m_intPregunta)(1))
    End Sub

    Private Sub tmrTiempo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTiempo.Tick
        'Se acabó el tiempo: cuenta como error
        Califica(False)
    End Sub

    Private Sub Califica(ByVal Correcta As Boolean)
        If Not Correcta Then
            m_ListadeErrores(m_Errores, 0) = m_Preguntas(m_intPregunta)(0)
            m_ListadeErrores(m_Errores, 1) = m_Preguntas(m_intPregunta)(1)
            m_Errores += 1
        End If

        m_intPregunta += 1
        If m_intPregunta < m_intTotalDePreguntas Then
            MuestraPregunta()
            Exit Sub
        End If

        'Fin del examen
        tmrTiempo.Stop()
        txtRespuesta.Enabled = False
        btnResponder.Enabled = False
        lblPregunta.Text = ""
        My.Computer.Audio.Play(My.Resources.tada, AudioPlayMode.Background)
        ListaDeErrores.ShowDialog()
    End Sub
End Class
