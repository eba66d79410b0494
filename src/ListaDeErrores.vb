Imports System.IO
Imports System.Drawing.Printing

''' <summary>
''' Shows the quiz summary, saves it to Memorizar.txt beside the executable and prints from that
''' file.
''' </summary>
Public Class ListaDeErrores
    'StreamReader que se utilizará
    Private streamAimprimir As StreamReader
    'Fuente de letra
    Private fntTipoDeLetra As Font
    'Variable que guardará la ruta del archivo
    Private m_StrPath As String

    Private Sub ListaDeErrores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PueblaLaLista()
    End Sub

    ''' <summary>
    ''' Overwrites Memorizar.txt with the Tablas form's results. Printing reads that file, so this
    ''' must run first.
    ''' </summary>
    Public Sub PueblaLaLista()
        'Guardamos las tablas en los archoivos

        Dim Escritor As New StreamWriter(System.AppDomain.CurrentDomain.BaseDirectory & "\Memorizar.txt")

        Dim x As Integer = 0, Primera As Boolean = True, Todas As Boolean = True, Dificultad As String = Nothing

        Dim Preguntas As Integer, Correctas As Integer

        Preguntas = Tablas.m_intTotalDePreguntas
        Correctas = Tablas.m_intTotalDePreguntas - Tablas.m_Errores

        ' Math.Round rounds halves to even: 7 of 8 gives 88 and 5 of 8 gives 62.
        Dim Porcentaje As Integer = Math.Round((Correctas / Preguntas) * 100)

        m_StrPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Memorizar.txt"

        Me.txtErrores.Text = "MULTIPLICATIONS TO REVIEW" & vbNewLine & vbNewLine

        'Itera el escritor y lo imprime en el archivos

        Do While x < Tablas.m_ListadeErrores.Length / 2
            ' Length / 2 is the row count of this two-column array. Rows whose first factor is 0
            ' are empty and skipped.
            If Tablas.m_ListadeErrores(x, 0) <> 0 Then
                Me.txtErrores.AppendText(Tablas.m_ListadeErrores(x, 0) & " X " & Tablas.m_ListadeErrores(x, 1) & " = " & Tablas.m_ListadeErrores(x, 0) * Tablas.m_ListadeErrores(x, 1) & vbNewLine & vbNewLine)
                Escritor.WriteLine(Tablas.m_ListadeErrores(x, 0) & " X " & Tablas.m_ListadeErrores(x, 1) & " = " & Tablas.m_ListadeErrores(x, 0) * Tablas.m_ListadeErrores(x, 1))
            End If
            x += 1
        Loop

        x = 0

        Me.txtErrores.AppendText("Selected Table(s): " & vbNewLine)
        Escritor.WriteLine("Selected Table(s): ")

        Do While x < 8
            ' Todas stays True only when all eight tables are checked.
            Todas = Todas And Tablas.lstOpciones.GetItemChecked(x)
            x += 1
        Loop

        x = 0

        If Todas = False Then 'Aprender solo las tablas seleccionadas
            Do While x < 8
                If Tablas.lstOpciones.GetItemChecked(x) Then
                    If Primera = True Then
                        Me.txtErrores.AppendText(x + 2)
                        Escritor.Write(x + 2)
                        Primera = False
                    Else
                        Me.txtErrores.AppendText(", " & x + 2)
                        Escritor.Write(", " & x + 2)
                    End If
                End If
                x += 1
            Loop
            Escritor.WriteLine()
        Else
            Me.txtErrores.AppendText("All")
            Escritor.WriteLine("All")
        End If


        Me.txtErrores.AppendText(vbNewLine & vbNewLine)

        ' Later checks win over earlier ones. With none checked, Dificultad stays Nothing and the
        ' label gets no text after it.
        If Tablas.mnuPrincipiante.Checked = True Then
            Dificultad = "Low"
        End If

        If Tablas.mnuIntermedio.Checked = True Then
            Dificultad = "Normal"
        End If

        If Tablas.mnuAvanzado.Checked = True Then
            Dificultad = "High"
        End If

        Me.txtErrores.AppendText("Difficulty level: " & Dificultad & vbNewLine & vbNewLine)
        Escritor.WriteLine("Difficulty level: " & Dificultad)

        Me.txtErrores.AppendText(Correctas & " of " & Preguntas & " correct" & vbNewLine & vbNewLine)
        Escritor.WriteLine(Correctas & " of " & Preguntas & " correct")

        Me.txtErrores.AppendText(Porcentaje & " % correct")
        Escritor.WriteLine(Porcentaje & " % correct")

        ' The file is closed here so the print handler can open the same file.
        Escritor.Close()
        Escritor.Dispose()
    End Sub

    ''' <summary>
    ''' The file is reopened on every print so reading starts at its first line, and Finally closes
    ''' it even when Print throws.
    ''' </summary>
    Private Sub btnImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprime.Click

        'Para imprimir
        PrintDialog1.Document = prtImprime 'El document que se va a imprimir

        'Márgenes
        Dim map As New System.Drawing.Printing.Margins(50, 50, 60, 140)

        'Espera que se presione el botón Imprimir
        Try
            'Inicializa streamAimprimir con el contenido del archivo de texto
            streamAimprimir = New StreamReader(m_StrPath)

            Try
                'Inicializa font con Arial, de 12 puntos
                fntTipoDeLetra = New Font("Arial", 12)

                'Establece los márgenes
                prtImprime.DefaultPageSettings.Margins = map
                PrintDialog1.PrinterSettings.Copies = 1

                'Muestra el cuadro de diálogo
                Dim Resultado As DialogResult = PrintDialog1.ShowDialog

                'Verifica que se pueda imprimir antes de que imprima el documento
                If Resultado = DialogResult.OK Then
                    prtImprime.Print()
                End If

            Finally
                'Asegura cerrar el StreamReader
                streamAimprimir.Close()
                fntTipoDeLetra.Dispose()
            End Try

        Catch ex As Exception
            'Muestra errores
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub prtImprime_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prtImprime.PrintPage

        'Se ejecuta por cada página que se imprime
        Dim dLinesPerPage As Single = 0
        Dim dNombrePosY As Single = 0
        Dim dCounter As Integer = 0
        Dim dNombrePosX As Single = e.MarginBounds.Left
        Dim dMarginTop As Single = e.MarginBounds.Top
        Dim strLinea As String = Nothing

        ' These are Static so the header, column and section state carry across pages. They are
        ' reset only after the last line.
        Static blnEncabezado As Boolean = True
        Static intPosX As Integer = 0
        Static STDTablas As Boolean
        Static DarSaltoDeLinea As Boolean

        'El tamaño del cuerpo es igual al tamaño de la hoja de impresión
        dLinesPerPage = e.MarginBounds.Height / fntTipoDeLetra.GetHeight(e.Graphics)

        'Estructura el documento a imprimir

        Do While dCounter < dLinesPerPage

            If blnEncabezado = True Then
                'Establece el tamaño de letra para el título
                fntTipoDeLetra.Dispose()
                fntTipoDeLetra = New Font("Arial", 20)
                'Establece el encabezado de la página
                strLinea = "MULTIPLICATIONS TO REVIEW"
                blnEncabezado = False
            Else
                'Lee una línea del archivo de texto
                strLinea = streamAimprimir.ReadLine()
            End If

            If strLinea Is Nothing Then
                Exit Do
            End If

            'Si es necesario, ajusta el contador
            If DarSaltoDeLinea = True Then
                ' Takes back one slot once, so the first line after the label sits one line below
                ' it instead of two.
                DarSaltoDeLinea = False
                dCounter -= 1
            End If


            ' From this label on, every line goes in the first column. The missed products before
            ' it fill three columns.
            If strLinea = "Selected Table(s): " Then
                STDTablas = True
                intPosX = 1
                DarSaltoDeLinea = True
            End If

            If STDTablas = True Then
                ' Each line in the lower section steps two slots, which also starts a fresh row
                ' after a partly filled product row.
                dCounter += 2
            End If

            'Imprime el contenido del archivo de texto
            dNombrePosY = dMarginTop + (dCounter * fntTipoDeLetra.GetHeight(e.Graphics))

            ' Column 0 is only the header, followed by a three-line gap. Columns 1 to 3 sit 280
            ' units apart, and column 3 ends the row.
            Select Case intPosX
                Case 0
                    e.Graphics.DrawString(strLinea, fntTipoDeLetra, Brushes.Black, dNombrePosX, dNombrePosY, New StringFormat)
                    fntTipoDeLetra.Dispose()
                    fntTipoDeLetra = New Font("Arial", 12)
                    dCounter += 3
                Case 1
                    e.Graphics.DrawString(strLinea, fntTipoDeLetra, Brushes.Black, dNombrePosX, dNombrePosY, New StringFormat)
                Case 2
                    e.Graphics.DrawString(strLinea, fntTipoDeLetra, Brushes.Black, dNombrePosX + 280, dNombrePosY, New StringFormat)
                Case 3
                    e.Graphics.DrawString(strLinea, fntTipoDeLetra, Brushes.Black, dNombrePosX + 560, dNombrePosY, New StringFormat)
                    dCounter += 2
            End Select

            If intPosX < 3 And STDTablas = False Then
                intPosX += 1
            Else
                intPosX = 1
            End If

        Loop

        ' A line still in hand means the page filled up, so another page is requested.
        If Not strLinea Is Nothing Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            blnEncabezado = True
            intPosX = 0
            STDTablas = False
            DarSaltoDeLinea = False
        End If

    End Sub
End Class
