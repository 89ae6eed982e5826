''' <summary>
''' Tests that drive the main form against a serial unit, through its buttons and its frame-handling
''' routines. They cover connecting and disconnecting, reading the unit's memory into the form,
''' writing the form back to the unit, refusing to act without a connection, frames that are lost,
''' checksum handling, replies with the wrong parameter count, and out-of-range values. The tests
''' share one form, Principal, and its port, and they touch controls only through EnUi. The
''' Collection attribute keeps these tests from running in parallel with other tests in the same
''' xUnit collection.
''' </summary>
<Collection("Programa")>
Public Class UnidadTests
    ' The unit's memory from position 0 (42 values) and from 122 (6 values), and what the form shows of it.
    Private Const Bloque0 As String = "24,4,226,0,150,0,125,0,55,1,0,0,99,0,10,200,30,50,9,5,18,52,40,13,45,6,15,0,0,46,66,0,0,4,193,1,44,24,0,5,3,232"
    Private Const Bloque122 As String = "3,7,10,20,15,6"
    ''' <summary>
    ''' Values are listed in the order of Parametros followed by Informacion. Two bytes combine high
    ''' byte first: 4,226 gives 4*256+226=1250, shown as "12,50"; 18,52 gives 4660; 3,232 gives
    ''' 1000; and 10,20 gives 2580.
    ''' </summary>
    Private ReadOnly Mostrado() As String = {"24", "12,50", "01,50", "12,5", "05,5", "25,6", "09,9", "01,0", "200", "30", "50", "9", "5", "4660", "40", "13", "45", "6", "15", "43.500000", "-8.250000", "300", "24", "5", "1000", "3", "7", "2580", "15-6"}

    <Fact>
    Public Sub ConectarAbreElPuertoYLimpiaElFormularioYDesconectarLoCierra()
        Desconectar()
        EnUi(Sub() Principal.txtNumSerie.Text = "123")
        Conectar()
        ' Once connected, the port is open at 38400 baud on PuertoUnidad, the button offers to
        ' disconnect, and the serial number typed beforehand has been cleared.
        Assert.Equal({"True", "38400", PuertoUnidad, "Desconectar", ""}, EnUi(Function() {CStr(Principal.ComActivo.IsOpen), CStr(Principal.ComActivo.BaudRate), Principal.ComActivo.PortName, Principal.btnConectar.Text, Principal.txtNumSerie.Text}))
        Desconectar()
        Assert.Equal({"False", "Conectar"}, EnUi(Function() {CStr(Principal.ComActivo.IsOpen), Principal.btnConectar.Text}))
    End Sub

    <Fact>
    Public Sub LeerDispositivoRellenaElFormularioConLaMemoriaDeLaUnidad()
        Conectar()
        ' Both blocks are first written to the unit with write frames, so the later read has known
        ' contents.
        Responder(Sub() MMB02_Enviar_VectorTramasYProcesarRespuesta({"$MTUPC,03,,,0,42," & Bloque0, "$MTUPC,03,,,122,6," & Bloque122}, MMB02_ESCRIBIR_PARAMETROS))

        ' An empty result means the form raised no message while reading.
        Assert.Empty(Responder(Sub() Principal.btnMMBLeerParametros.PerformClick()))
        Assert.Equal(Mostrado, Textos(Parametros.Concat(Informacion).ToArray()))
    End Sub

    <Fact>
    Public Sub EscribirDispositivoGuardaElFormularioEnLaUnidad()
        Conectar()
        RellenarFormulario()
        Dim escrito = Textos(Parametros)

        ' Answering "Yes" to the overwrite prompt lets the write go ahead. Reading back must then
        ' reproduce the form's texts exactly.
        Assert.Equal({"Se va a sobreescribir la memoria del dispositivo. ¿Realmente desea continuar?"}, Responder(Sub() Principal.btnmmbEscribirMemoria.PerformClick(), "Yes"))
        Conectar()
        Assert.Empty(Responder(Sub() Principal.btnMMBLeerParametros.PerformClick()))
        Assert.Equal(escrito, Textos(Parametros))
    End Sub

    <Fact>
    Public Sub EscribirDispositivoRespondidoNoNoEnviaNada()
        Conectar()
        Responder(Sub() MMB02_Enviar_VectorTramasYProcesarRespuesta({"$MTUPC,03,,,0,42," & Bloque0}, MMB02_ESCRIBIR_PARAMETROS))
        RellenarFormulario()

        ' Answering "No" leaves the unit holding Bloque0, so the read shows the first values of
        ' Mostrado rather than what was filled into the form.
        Responder(Sub() Principal.btnmmbEscribirMemoria.PerformClick(), "No")
        Responder(Sub() Principal.btnMMBLeerParametros.PerformClick())
        Assert.Equal(Mostrado.Take(Parametros.Length), Textos(Parametros))
    End Sub

    <Fact>
    Public Sub SinConexionNiSeLeeNiSeEscribeYConectarPidePuerto()
        Desconectar()
        Assert.Equal({"Debe seleccionar un puerto serie válido"}, Responder(Sub()
                                                                             Principal.JCBoxComs.SelectedItem = Nothing
                                                                             Principal.btnConectar.PerformClick()
                                                                         End Sub))
        ' The short retry setting keeps the wait brief, and the first message reports that there
        ' is no connection.
        Assert.Equal("No existe conexión con el destinatario.", ConReintentoCorto(Sub() Principal.btnMMBLeerParametros.PerformClick()).First())
        ' Even after confirming the overwrite, the last message asks for a connection first.
        Assert.Equal("Primero realice una conexión.", Responder(Sub() Principal.btnmmbEscribirMemoria.PerformClick(), "Yes").Last())
        Assert.False(EnUi(Function() Principal.ComActivo.IsOpen))
    End Sub

    <Fact>
    Public Sub UnaPeticionSinRespuestaEnteraSeCuentaComoPerdida()
        ' The line of each reply never ends, so each read waits out the port's timeout.
        Conectar(PuertoMudo)
        Dim mensajes = ConReintentoCorto(Sub() Principal.btnMMBLeerParametros.PerformClick())
        Desconectar()

        ' Two lost frames match the two requests the read sends, one for the block at 0 and one
        ' for the block at 122.
        Assert.Contains("Se han perdido 2 tramas de respuesta.", Assert.Single(mensajes))
    End Sub

    <Fact>
    Public Sub UnaTramaConChecksumErroneoOSinElSeDescarta()
        Dim cuerpo = "$MMB02,02,1,2,0,1,5"
        ' A frame with a wrong checksum and a frame with no checksum both leave the field empty.
        ' Only the body with its correct CheckSum appended is stored, and it is stored without the
        ' checksum.
        Assert.Equal({"", "", cuerpo}, EnUi(Function()
                                                TramaMMB02_RespuestaLecturaParametro = ""
                                                ProcesarTrama_Entrada(cuerpo & "*00")
                                                Dim descartada = TramaMMB02_RespuestaLecturaParametro
                                                ProcesarTrama_Entrada(cuerpo)
                                                Dim sinChecksum = TramaMMB02_RespuestaLecturaParametro
                                                ProcesarTrama_Entrada(cuerpo & CheckSum(cuerpo))
                                                Return {descartada, sinChecksum, TramaMMB02_RespuestaLecturaParametro}
                                            End Function))
    End Sub

    <Fact>
    Public Sub UnaRespuestaConOtraCantidadNoRellenaNada()
        EnUi(Sub() Principal.nudMetrosBorneo.Value = 77)
        ' A block of 41 values where 42 are expected raises this message and fills nothing, so the
        ' field keeps 77.
        Assert.Equal({"Nº de parametros incorrecto"}, Responder(Sub() MMB02_ProcesarConfirmacionLectura("$MMB02,02,,,0,41," & Bloque0)))
        Assert.Equal({"77"}, Textos("nudMetrosBorneo"))
    End Sub

    <Fact>
    Public Sub LosValoresFueraDeRangoSeMuestranComoLosFijaElCodigo()
        ' Clock update 150, reset modems 250, Iridium timeout 120, day filter 11, Cnode 0*256+200, D$1 count 3.
        Dim fuera = Bloque0.Split(","c)
        fuera(0) = "150" : fuera(15) = "250" : fuera(16) = "120" : fuera(19) = "11" : fuera(20) = "0" : fuera(21) = "200" : fuera(25) = "3"
        Assert.Empty(Responder(Sub() MMB02_ProcesarConfirmacionLectura("$MMB02,02,,,0,42," & String.Join(",", fuera))))

        ' These are the values the form displays for the altered inputs, with some replaced or
        ' capped; 150 becomes 0, 250 becomes 240 and 120 becomes 99. Three of the fields are also
        ' turned red.
        Assert.Equal({"0", "240", "99", "0", "1000", "3"}, Textos("nudActualizacionHoraria", "nudResetModulosIridium", "nudTimeoutIridium", "nudFiltroDeteccionDia", "nudDireccionCnode", "cboxCantidadTramasD1"))
        Assert.Equal({Color.Red, Color.Red, Color.Red}, EnUi(Function() {Principal.nudActualizacionHoraria.ForeColor, Principal.nudFiltroDeteccionDia.ForeColor, Principal.nudDireccionCnode.ForeColor}))

        ' A unit whose memory is all zero.
        Assert.Empty(Responder(Sub() MMB02_ProcesarConfirmacionLectura("$MMB02,02,,,0,42," & String.Join(",", Enumerable.Repeat("0", 42)))))
        ' A memory of all zeros raises no message and shows 0 for the clock update.
        Assert.Equal({"0"}, Textos("nudActualizacionHoraria"))
    End Sub

    ''' <summary>Runs accion with one try of half a second a frame, the least the form allows.</summary>
    Private Function ConReintentoCorto(ByVal accion As Action) As List(Of String)
        ' One try with a 500 ms timeout makes a failed read end quickly.
        EnUi(Sub()
                 Principal.nudMaxReintentos.Value = 1
                 Principal.nudTimeOut.Value = 500
             End Sub)
        Try
            Return Responder(accion)
        Finally
            ' The Finally block restores two tries and 1500 ms, even if accion throws, so later
            ' tests that share the form start from those values.
            EnUi(Sub()
                     Principal.nudMaxReintentos.Value = 2
                     Principal.nudTimeOut.Value = 1500
                 End Sub)
        End Try
    End Function
End Class
