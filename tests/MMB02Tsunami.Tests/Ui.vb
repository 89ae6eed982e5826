Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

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
        If Hilo IsNot Nothing AndAlso Hilo.IsAlive Then Return
        Hilo = New Thread(Sub() Call New MMB02Tsunami.My.MyApplication().Run(New String() {})) With {.IsBackground = True}
        Hilo.SetApartmentState(ApartmentState.STA)
        Hilo.Start()
        Dim limite = Now.AddSeconds(30)
        Do Until Application.OpenForms.OfType(Of frmMain).Any(Function(f) f.IsHandleCreated) OrElse Now > limite
            Thread.Sleep(50)
        Loop
        Principal = Application.OpenForms.OfType(Of frmMain).First()
        EnUi(Sub() Return)
    End Sub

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
    ''' the last answer are cancelled. Returns the texts of the message boxes shown, in order.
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
                         If texto IsNot Nothing Then mensajes.Add(CStr(texto.GetValue(dialogo)))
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
