Imports System.Reflection
Imports System.Threading

''' <summary>
''' Every test class shares the one running program and the ports behind it, and runs in this
''' collection; at its end the ports' processes are stopped.
''' </summary>
<CollectionDefinition("Programa")>
Public Class Programa
    Implements ICollectionFixture(Of Programa), IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Parar()
    End Sub
End Class

''' <summary>
''' Runs the program as its Main does, on a thread of its own, and lets a test act on its main
''' window there and answer the dialogs that an action opens.
''' </summary>
Module Ui
    Private Hilo As Thread

    ''' <summary>
    ''' The default instance of frmMain that the modules use. My.Forms keeps one per thread, so
    ''' this is the program thread's, taken from the open forms.
    ''' </summary>
    Property Principal As frmMain

    ''' <summary>Starts the program unless its main window is already open.</summary>
    Sub Arrancar()
        If Hilo IsNot Nothing AndAlso Hilo.IsAlive AndAlso Not Principal.IsDisposed Then Return
        ' The ports come first, so that the program lists them.
        Lanzar("bash", """" & Raiz() & "/stubs/iniciar-unidad.sh""", PuertoUnidad)
        Lanzar("socat", "PTY,link=" & PuertoMudo & ",raw,echo=0 SYSTEM:""while read -r l; do printf %sMMB02 $; done""", PuertoMudo)
        ' The first idle of its message loop comes once the main window is shown, after its Load.
        Dim listo As New ManualResetEvent(False)
        Hilo = New Thread(Sub()
                              AddHandler Application.Idle, Sub() listo.Set()
                              Call New MMB02Tsunami.My.MyApplication().Run(New String() {})
                          End Sub) With {.IsBackground = True}
        Hilo.SetApartmentState(ApartmentState.STA)
        Hilo.Start()
        listo.WaitOne(30000)
        Principal = Application.OpenForms.OfType(Of frmMain).First(Function(f) Not f.IsDisposed)
    End Sub

    ''' <summary>
    ''' The unit's stand-in answers on this port; on PuertoMudo each request gets only the start of
    ''' a reply, a line never ended.
    ''' </summary>
    Public Const PuertoUnidad As String = "/dev/ttyUSB90"
    Public Const PuertoMudo As String = "/dev/ttyUSB91"
    Private ReadOnly Procesos As New List(Of Process)

    Private Sub Lanzar(ByVal programa As String, ByVal argumentos As String, ByVal puerto As String)
        If IO.File.Exists(puerto) Then Return
        Procesos.Add(Process.Start(New ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False}))
        Dim limite = Now.AddSeconds(60)
        Do Until IO.File.Exists(puerto) OrElse Now > limite
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Stops the processes behind the ports with SIGTERM, so socat removes its links.</summary>
    Sub Parar()
        If Procesos.Count > 0 Then Process.Start("kill", String.Join(" ", Procesos.Select(Function(p) p.Id))).WaitForExit()
        Procesos.Clear()
    End Sub

    Function Raiz() As String
        Dim carpeta = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(carpeta, "stubs"))
            carpeta = IO.Path.GetDirectoryName(carpeta.TrimEnd("/"c))
        Loop
        Return carpeta
    End Function

    ''' <summary>Picks puerto in COM and clicks Conectar, after Desconectar if a port is open.</summary>
    Sub Conectar(Optional ByVal puerto As String = PuertoUnidad)
        EnUi(Sub()
                 If Principal.ComActivo.IsOpen Then Principal.btnConectar.PerformClick()
                 Principal.JCBoxComs.SelectedItem = puerto
                 Principal.btnConectar.PerformClick()
             End Sub)
    End Sub

    Sub Desconectar()
        EnUi(Sub() If Principal.ComActivo.IsOpen Then Principal.btnConectar.PerformClick())
    End Sub

    ''' <summary>The fields of General and Iridium, in the order of the unit's memory.</summary>
    Public ReadOnly Parametros() As String = {"nudActualizacionHoraria", "txtAlarmaBateriaBaja", "txtAlarmaSobrecorriente", "txtResetIridium1", "txtResetIridium2", "txtResetMF12", "txtResetAIS", "txtResetHIPAP", "nudResetModulosIridium", "nudTimeoutIridium", "nudTMaxSinIridium", "nudMaxmensajesDia", "nudFiltroDeteccionDia", "nudDireccionCnode", "nudTMaxSinrecibirCnode", "nudHoraEnvioD0", "nudMinutoEnvioD0", "cboxCantidadTramasD1", "nudMinutosTimeoutTelemando", "nudGradosLatitudOrigen", "nudGradosLongitudOrigen", "nudMetrosBorneo", "nudFrecPrimeraHoraAlarma", "nudFrecEnvioAlarma", "nudRadioBorneoMaximo"}
    Public ReadOnly Informacion() As String = {"txtVersionHardware", "txtVersionFirmware", "txtNumSerie", "txtmmbFechaFabricacion"}

    ''' <summary>Gives every field of General and Iridium a value of its own.</summary>
    Sub RellenarFormulario()
        EnUi(Sub()
                 With Principal
                     .nudActualizacionHoraria.Value = 12D : .txtAlarmaBateriaBaja.Text = "11,25" : .txtAlarmaSobrecorriente.Text = "02,75"
                     .txtResetIridium1.Text = "10,5" : .txtResetIridium2.Text = "20,5" : .txtResetMF12.Text = "30,5" : .txtResetAIS.Text = "40,5" : .txtResetHIPAP.Text = "50,5"
                     .nudResetModulosIridium.Value = 120D : .nudTimeoutIridium.Value = 20D : .nudTMaxSinIridium.Value = 60D : .nudMaxmensajesDia.Value = 8D
                     .nudFiltroDeteccionDia.Value = 3D : .nudDireccionCnode.Value = 5000D : .nudTMaxSinrecibirCnode.Value = 70D : .nudHoraEnvioD0.Value = 7D
                     .nudMinutoEnvioD0.Value = 30D : .cboxCantidadTramasD1.SelectedItem = "6" : .nudMinutosTimeoutTelemando.Value = 25D
                     .nudGradosLatitudOrigen.Value = 40.25D : .nudGradosLongitudOrigen.Value = -3.5D : .nudMetrosBorneo.Value = 250D
                     .nudFrecPrimeraHoraAlarma.Value = 12D : .nudFrecEnvioAlarma.Value = 600D : .nudRadioBorneoMaximo.Value = 2000D
                 End With
             End Sub)
    End Sub

    ''' <summary>The texts of the main window's controls of these names, wherever they stand.</summary>
    Function Textos(ByVal ParamArray nombres() As String) As String()
        Return EnUi(Function() nombres.Select(Function(n) Principal.Controls.Find(n, True).Single().Text).ToArray())
    End Function

    Sub EnUi(ByVal accion As Action)
        Arrancar()
        Principal.Invoke(accion)
    End Sub

    Function EnUi(Of T)(ByVal funcion As Func(Of T)) As T
        Arrancar()
        Return DirectCast(Principal.Invoke(funcion), T)
    End Function

    ''' <summary>
    ''' Runs accion on the program's thread and answers each dialog it opens with the next of
    ''' respuestas: a button's text, or a path that a file dialog then saves or opens. Dialogs past
    ''' the last answer are cancelled. Returns, in order, the text of each message box shown and the
    ''' title of each other dialog.
    ''' </summary>
    Function Responder(ByVal accion As Action, ByVal ParamArray respuestas() As String) As List(Of String)
        Dim mensajes As New List(Of String)
        EnUi(Sub()
                 Dim pendientes As New Queue(Of String)(respuestas)
                 Dim vistos As New HashSet(Of Form)
                 Dim reloj As New Windows.Forms.Timer With {.Interval = 150}
                 AddHandler reloj.Tick,
                     Sub()
                         Dim dialogo = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f IsNot Principal AndAlso f.Visible AndAlso Not vistos.Contains(f))
                         If dialogo Is Nothing Then Return
                         vistos.Add(dialogo)
                         Dim texto = dialogo.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                         mensajes.Add(If(texto Is Nothing, dialogo.Text, CStr(texto.GetValue(dialogo))))
                         Dim respuesta = If(pendientes.Count > 0, pendientes.Dequeue(), "")
                         Dim botones = Controles(dialogo).OfType(Of Button)()
                         If respuesta.Contains("/") Then
                             Controles(dialogo).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = respuesta
                             botones.First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                         ElseIf botones.Any(Function(b) b.Text = respuesta) Then
                             botones.First(Function(b) b.Text = respuesta).PerformClick()
                         ElseIf botones.Any(Function(b) b.Text = "Cancel") Then
                             botones.First(Function(b) b.Text = "Cancel").PerformClick()
                         Else
                             dialogo.Close()
                         End If
                     End Sub
                 reloj.Start()
                 Try
                     accion()
                 Finally
                     reloj.Dispose()
                 End Try
             End Sub)
        Return mensajes
    End Function

    Private Function Controles(ByVal padre As Control) As IEnumerable(Of Control)
        Return padre.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controles(c)))
    End Function
End Module
