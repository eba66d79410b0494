<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tablas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuDificultad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrincipiante = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIntermedio = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAvanzado = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAyuda = New System.Windows.Forms.ToolStripMenuItem()
        Me.lstOpciones = New System.Windows.Forms.CheckedListBox()
        Me.btnIniciar = New System.Windows.Forms.Button()
        Me.lblPregunta = New System.Windows.Forms.Label()
        Me.txtRespuesta = New System.Windows.Forms.TextBox()
        Me.btnResponder = New System.Windows.Forms.Button()
        Me.tmrTiempo = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDificultad, Me.mnuAyuda})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(384, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuDificultad
        '
        Me.mnuDificultad.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPrincipiante, Me.mnuIntermedio, Me.mnuAvanzado})
        Me.mnuDificultad.Name = "mnuDificultad"
        Me.mnuDificultad.Text = "&Difficulty"
        '
        'mnuPrincipiante
        '
        Me.mnuPrincipiante.Name = "mnuPrincipiante"
        Me.mnuPrincipiante.Text = "&Low"
        '
        'mnuIntermedio
        '
        Me.mnuIntermedio.Checked = True
        Me.mnuIntermedio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuIntermedio.Name = "mnuIntermedio"
        Me.mnuIntermedio.Text = "&Normal"
        '
        'mnuAvanzado
        '
        Me.mnuAvanzado.Name = "mnuAvanzado"
        Me.mnuAvanzado.Text = "&High"
        '
        'mnuAyuda
        '
        Me.mnuAyuda.Name = "mnuAyuda"
        Me.mnuAyuda.Text = "&Help"
        '
        'lstOpciones
        '
        Me.lstOpciones.CheckOnClick = True
        Me.lstOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstOpciones.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9"})
        Me.lstOpciones.Location = New System.Drawing.Point(12, 36)
        Me.lstOpciones.Name = "lstOpciones"
        Me.lstOpciones.Size = New System.Drawing.Size(90, 220)
        Me.lstOpciones.TabIndex = 1
        '
        'btnIniciar
        '
        Me.btnIniciar.Location = New System.Drawing.Point(12, 268)
        Me.btnIniciar.Name = "btnIniciar"
        Me.btnIniciar.Size = New System.Drawing.Size(90, 31)
        Me.btnIniciar.TabIndex = 2
        Me.btnIniciar.Text = "&Start"
        Me.btnIniciar.UseVisualStyleBackColor = True
        '
        'lblPregunta
        '
        Me.lblPregunta.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPregunta.Location = New System.Drawing.Point(120, 80)
        Me.lblPregunta.Name = "lblPregunta"
        Me.lblPregunta.Size = New System.Drawing.Size(252, 45)
        Me.lblPregunta.TabIndex = 3
        Me.lblPregunta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRespuesta
        '
        Me.txtRespuesta.Enabled = False
        Me.txtRespuesta.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRespuesta.Location = New System.Drawing.Point(190, 140)
        Me.txtRespuesta.Name = "txtRespuesta"
        Me.txtRespuesta.Size = New System.Drawing.Size(110, 44)
        Me.txtRespuesta.TabIndex = 4
        Me.txtRespuesta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnResponder
        '
        Me.btnResponder.Enabled = False
        Me.btnResponder.Location = New System.Drawing.Point(200, 200)
        Me.btnResponder.Name = "btnResponder"
        Me.btnResponder.Size = New System.Drawing.Size(90, 31)
        Me.btnResponder.TabIndex = 5
        Me.btnResponder.Text = "&Answer"
        Me.btnResponder.UseVisualStyleBackColor = True
        '
        'Tablas
        '
        Me.AcceptButton = Me.btnResponder
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 311)
        Me.Controls.Add(Me.btnResponder)
        Me.Controls.Add(Me.txtRespuesta)
        Me.Controls.Add(Me.lblPregunta)
        Me.Controls.Add(Me.btnIniciar)
        Me.Controls.Add(Me.lstOpciones)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Tablas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Multiplication Speed Booster"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuDificultad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrincipiante As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIntermedio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAvanzado As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAyuda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstOpciones As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnIniciar As System.Windows.Forms.Button
    Friend WithEvents lblPregunta As System.Windows.Forms.Label
    Friend WithEvents txtRespuesta As System.Windows.Forms.TextBox
    Friend WithEvents btnResponder As System.Windows.Forms.Button
    Friend WithEvents tmrTiempo As System.Windows.Forms.Timer
End Class
