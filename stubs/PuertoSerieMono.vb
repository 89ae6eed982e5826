Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Reflection

' Stand-in for one member of Mono's SerialPort: Mono 6.8 never raises DataReceived. Under Mono alone,
' this port watches for waiting bytes and raises the event through Mono's own OnDataReceived; under
' .NET it is the plain SerialPort.
Public Class PuertoSerieMono
    Inherits SerialPort

    Private ReadOnly Vigilante As Threading.Timer
    Private Avisando As Integer

    Public Sub New(ByVal container As IContainer)
        MyBase.New(container)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Vigilante = New Threading.Timer(AddressOf Vigilar, Nothing, 50, 50)
        End If
    End Sub

    Private Sub Vigilar(ByVal estado As Object)
        ' One event at a time, as the handler reads what it was raised for.
        If Threading.Interlocked.Exchange(Avisando, 1) = 1 Then Return
        Try
            If IsOpen AndAlso BytesToRead > 0 Then
                Dim tipo As Type = GetType(SerialDataReceivedEventArgs)
                Dim argumentos As Object = Activator.CreateInstance(tipo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Object() {SerialData.Chars}, Nothing)
                GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {tipo}, Nothing).Invoke(Me, New Object() {argumentos})
            End If
        Catch ex As Exception
            ' A port closed between the check and the read, or a reply cut short.
        Finally
            Avisando = 0
        End Try
    End Sub
End Class
