<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's forms as the program does and answers their modal dialogs as a user would,
''' from a timer: a dialog blocks the test until it is answered.
''' </summary>
Friend Module Dialogos
    Friend Const Clave As String = "HKEY_CURRENT_USER\Software\Elrevel Software\Multiplication Speed Booster"

    ''' <summary>Runs Accion on the newest modal form of type T that Elige accepts, once it is open.</summary>
    Function AlAbrir(Of T As Form)(ByVal Accion As Action(Of T), Optional ByVal Elige As Func(Of T, Boolean) = Nothing) As Timer
        Dim Reloj As New Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   Dim Abierta As T = Application.OpenForms.OfType(Of T)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso (Elige Is Nothing OrElse Elige(f)))
                                   If Abierta Is Nothing Then Exit Sub
                                   Reloj.Stop()
                                   Accion(Abierta)
                               End Sub
        Reloj.Start()
        Return Reloj
    End Function

    ''' <summary>Shows a new main window, with the welcome box's stored choice set or cleared first.</summary>
    Function AbreTablas(ByVal MuestraNoMas As Boolean) As Tablas
        Cierra()
        If MuestraNoMas Then Registry.SetValue(Clave, "MuestraNoMas", 1)
        My.Forms.Tablas.Show()
        Return My.Forms.Tablas
    End Function

    ''' <summary>Closes the main window and clears the stored choice, as before a first start.</summary>
    Sub Cierra()
        My.Forms.Tablas = Nothing
        Registry.CurrentUser.CreateSubKey("Software\Elrevel Software\Multiplication Speed Booster").DeleteValue("MuestraNoMas", False)
    End Sub
End Module

''' <summary>Each test ends with no main window and no stored choice.</summary>
Public MustInherit Class PruebaDeFormas
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Cierra()
    End Sub
End Class
