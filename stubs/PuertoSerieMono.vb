Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Reflection

' Stand-in for one member of Mono's SerialPort: Mono 6.8 never raises DataReceived. Under Mono alone,
' this port watches for waiting bytes and raises the event through Mono's own OnDataReceived; under
' .NET it is the plain SerialPort. It watches with a timer of the thread that creates it, the form's:
' from a thread of its own, some of the replies that the handler posts to the form were seen lost.
Public Class PuertoSerieMono
    Inherits SerialPort

    Private ReadOnly Vigilante As Timer
    Private Avisando As Boolean

    Public Sub New(ByVal container As IContainer)
        MyBase.New(container)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Vigilante = New Timer With {.Interval = 50}
            AddHandler Vigilante.Tick, AddressOf Vigilar
            Vigilante.Start()
        End If
    End Sub

    Private Sub Vigilar(ByVal sender As Object, ByVal e As EventArgs)
        ' One event at a time, as the handler reads what it was raised for.
        If Avisando Then Return
        Avisando = True
        Try
            If IsOpen AndAlso BytesToRead > 0 Then
                Dim tipo As Type = GetType(SerialDataReceivedEventArgs)
                Dim argumentos As Object = Activator.CreateInstance(tipo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Object() {SerialData.Chars}, Nothing)
                GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {tipo}, Nothing).Invoke(Me, New Object() {argumentos})
            End If
        Catch ex As TargetInvocationException
            ' The handler's own failure goes on, as it would leave .NET's serial thread.
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        Catch ex As Exception
            ' A port closed between the check and the count.
        Finally
            Avisando = False
        End Try
    End Sub
End Class
