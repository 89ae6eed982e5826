' Sends a list of request frames to an MMB02 beacon and waits for each reply, retrying each frame
' when it times out. MMB02_Enviar_VectorTramasYProcesarRespuesta sends each frame through
' frmMain.EnviarTrama and then polls in a loop while pumping UI events. Meanwhile the
' incoming-frame handler fills the shared TramaMMB02_* reply strings and error flags.
' MMB02_ComprobarRespuestaTrama matches a stored reply to the pending request and consumes it.
' MMB02_ComprobarCondicionesParaContinuar turns the not-found and timeout flags into a prompt that
' can abort the whole sequence.
Imports System.Threading
Module Mod_MMB02_Main
    'Código MMB02 general
    Public Version As String

    Public Const TRANSCEIVER As Integer = 0
    Public Const MTU300 As Integer = 1

    'Definiciones generales del código del fichero
    Public Const MMB02_PETICION_ESTADO As String = "01"
    ''' <summary>
    ''' Request codes go in field 1 of a request, and replies carry the same number in field 1. The
    ''' read and write codes are also passed as TipoTrama, where they arrive as the integers 2 and
    ''' 3.
    ''' </summary>
    Public Const MMB02_LEER_PARAMETROS As String = "02"
    Public Const MMB02_ESCRIBIR_PARAMETROS As String = "03"

    Public Const MMB02_LECTURA_PARAMETROSVISIBLES As String = "82"
    Public Const MMB02_CAMBIO_NUMERORED As String = "80"


    Public Sub MMB02_Enviar_VectorTramasYProcesarRespuesta(ByVal VectorTramasMMB02 As String(), ByVal TipoTrama As Integer)
        Try
            'Retrasmite los comandos de acuerdo al tiempo de timeout y número de reintentos definidos
            'El primer reintento se envía al mismo tiempo que el timeout
            Dim TimeOut As Long = 0
            Dim TimeOutFin As String = ""
            Dim MaxReintentos As Integer = 0
            Dim NumReintento As Integer = 0
            Dim OkReceived As Boolean = False
            Dim i As Integer
            Dim IntentosMaximosAlcanzados As Integer = 0

            'Resetear Valores Errores
            TramaMMB02_BalizaOcupada = ""

            ' A timeout flag left set by an earlier exchange would otherwise make the first poll
            ' report a failure and prompt the user.
            FalloXTimeOut_MMB02 = False
            BalizaOcupada_MMB02 = False

            ' The timeout is in milliseconds per attempt. If MaxReintentos is 0 the inner loop
            ' never runs, so nothing is sent and no loss is counted.
            TimeOut = CLng(frmMain.nudTimeOut.Value)
            MaxReintentos = CInt(frmMain.nudMaxReintentos.Value)
            MostrarBarraProgreso(True)
            For i = 0 To VectorTramasMMB02.Length - 1
                For NumReintento = 0 To (MaxReintentos - 1)
                    ' Empty or missing entries are skipped without sending anything or counting a
                    ' loss.
                    If (VectorTramasMMB02(i) Is Nothing) OrElse (VectorTramasMMB02(i).Length = 0) Then Exit For
                    frmMain.EnviarTrama(VectorTramasMMB02(i))
                    OkReceived = False
                    frmMain.lblTextoProgreso.Text = "Solicitando petición " & i + 1 & "\" & VectorTramasMMB02.Length & ". Reintento " & NumReintento + 1 & "\" & MaxReintentos
                    ' The deadline is kept as a fixed-width timestamp string, so the string
                    ' comparison below orders times correctly. For example, ...09:59:59.900 sorts
                    ' before ...10:00:00.100.
                    TimeOutFin = Now.AddMilliseconds(TimeOut).ToString("yyyy/MM/dd HH:mm:ss.fff")
                    Do While OkReceived = False
                        ' DoEvents lets queued event handlers run while waiting. The check below
                        ' only succeeds once a matching reply has been stored.
                        My.Application.DoEvents()
                        If MMB02_ComprobarRespuestaTrama(VectorTramasMMB02(i), TipoTrama) Then
                            OkReceived = True
                            ' Exit For leaves the retry loop, so a matched frame is not resent and
                            ' the next frame is sent instead.
                            Exit For
                        End If
                        If MMB02_ComprobarCondicionesParaContinuar() = False Then
                            If MsgBox("No se puede proseguir con la solicitud. ¿Desea esperar para continuar?", MsgBoxStyle.YesNo, "Petición en espera") = MsgBoxResult.Yes Then
                                ' Yes restarts the wait for the current attempt. No abandons the
                                ' remaining frames and skips the loss summary.
                                TimeOutFin = Now.AddMilliseconds(TimeOut).ToString("yyyy/MM/dd HH:mm:ss.fff")
                            Else
                                MostrarBarraProgreso(False)
                                Exit Sub
                            End If
                        End If
                        ' On expiry, OkReceived is set only to break the wait, and the retry loop
                        ' then resends the same frame. Only expiry on the last attempt counts as a
                        ' lost reply.
                        If Now().ToString("yyyy/MM/dd HH:mm:ss.fff") > TimeOutFin And OkReceived = False Then
                            Logear("Salgo por timeout")

                            If NumReintento = MaxReintentos - 1 Then
                                IntentosMaximosAlcanzados += 1
                            End If
                            OkReceived = True
                        End If
                    Loop
                Next
            Next
            MostrarBarraProgreso(False)
            If IntentosMaximosAlcanzados > 0 Then
                MsgBox("Se han producido errores en la transmisión." & vbCrLf & _
                       "Se han perdido " & IntentosMaximosAlcanzados & " tramas de respuesta." & vbCrLf & _
                       "Revise los resultados obtenidos.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MostrarBarraProgreso(False)
            MsgBox("Error en la retrasmisión de comandos MMB02: " & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Error de transmisión")
        End Try
    End Sub

    Private Function MMB02_ComprobarCondicionesParaContinuar() As Boolean
        Try
            'Baliza Inexistente
            If BalizaInexistente = True Then
                MsgBox("Baliza Inexistente en el registro del coordinador", MsgBoxStyle.Information, "Baliza Inexistete")
                BalizaInexistente = False
                Return False
            End If

            'Baliza fallo por timeout
            If FalloXTimeOut_MMB02 = True Then
                FalloXTimeOut_MMB02 = False
                MsgBox("Respuesta de transmisión fallida por timeout.", MsgBoxStyle.Critical, "Fallo por Timeout")
                Return False
            End If

            Return True

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    Private Function MMB02_ComprobarRespuestaTrama(ByVal Trama As String, ByVal TipoTrama As Integer) As Boolean
        Try
            Dim split As String()
            Dim NumTramaActual As Integer = 0

            If Trama.Length = 0 Then Return False

            'Rellenar los campos vacíos de la trama
            Trama = Trama.Replace(",,", ", ,")
            ' Replace does not re-scan overlapping matches, so ",,," becomes ", ,," after one pass
            ' and ", , ," after the second.
            Trama = Trama.Replace(",,", ", ,")
            ' For the read request $MTUPC,02,,,0,42, field 4 becomes "0" after the split.
            split = Trama.Split(",")

            ' A reply is matched to the request by the number in field 4, not by the order in
            ' which replies arrive.
            Select Case TipoTrama
                Case MMB02_LEER_PARAMETROS
                    'Si no tenemos la trama, no buscamos más.
                    If TramaMMB02_RespuestaLecturaParametro.Length = 0 Then Return False

                    'Si existe trama y es la que buscábamos, o saltamos a otra trama. Procesamos
                    NumTramaActual = split(4)
                    Dim VectorRespuestaLeer As String = TramaMMB02_RespuestaLecturaParametro
                    Dim NumTramaEntrante As Integer = VectorRespuestaLeer.Split(",")(4)
                    If NumTramaActual = NumTramaEntrante Then
                        frmMain.lblTextoProgreso.Text = "Procesando datos de entrada..."

                        ' The reply is cleared before processing so a later poll cannot process it
                        ' twice. A reply with a different field 4 is left in place.
                        TramaMMB02_RespuestaLecturaParametro = ""
                        Call MMB02_ProcesarConfirmacionLectura(VectorRespuestaLeer)
                        Return True
                    Else
                        Return False
                    End If
                Case MMB02_ESCRIBIR_PARAMETROS
                    Dim NumTramaActual1 As Integer = split(4)
                    Dim VectorRespuestaEscribir As String = ""
                    'Si no tenemos la trama, no buscamos más.
                    VectorRespuestaEscribir = TramaMMB02_RespuestaEscrituraParametro
                    If VectorRespuestaEscribir.Length = 0 Then Return False

                    Dim Split2 As String() = VectorRespuestaEscribir.Split(",")
                    Dim NumTramaActual2 As Integer = Split2(4)

                    'Si existe trama y es la que buscábamos, o saltamos a otra trama. Procesamos
                    If NumTramaActual1 = NumTramaActual2 Then
                        frmMain.lblTextoProgreso.Text = "Procesando datos de entrada..."
                        ' Only a reply whose field 6 is 1 confirms the write. Any other value
                        ' leaves the reply stored, and the caller keeps waiting until timeout.
                        If CInt(Split2(6)) = 1 Then 'Escritura correcta
                            TramaMMB02_RespuestaEscrituraParametro = ""
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
            End Select
        Catch ex As Exception
            ' Short or non-numeric frames throw on indexing or conversion and count as no match. A
            ' TipoTrama other than 2 or 3 also returns False, the Function default.
            Return False
        End Try
    End Function


    Public Function MMB02_ComprobarFormulario() As Boolean
        Return True
    End Function

End Module
