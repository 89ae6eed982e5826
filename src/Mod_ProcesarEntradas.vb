''' <summary>
''' Normalizes each incoming text frame and routes MMB02 replies into shared state that the sending
''' loop polls. ProcesarTrama_Entrada logs the raw frame, strips CR and LF, pads empty fields,
''' checks the checksum and cuts the frame at "*". It then uses the code in field 1 to store the
''' frame in a reply string or to raise a flag. Each stored reply overwrites the previous one of its
''' kind until a reader clears it.
''' </summary>
Module Mod_ProcesarEntradas
    Public BalizaInexistente As Boolean = False

    Public FalloxTimeOut As Boolean = False

    Public FalloXTimeOut_MMB02 As Boolean = False
    Public BalizaOcupada_MMB02 As Boolean = False
    Public TramaMMB02_BalizaOcupada As String = ""
    Public TramaMMB02_RespuestaLecturaParametro As String = ""
    Public TramaMMB02_RespuestaEscrituraParametro As String = ""
    Public TramaMMB02_RespuestaEstadoBaliza As String = ""
    Public TramaMMB02_RespuestaEstadoBalizaMemoria As String = ""

    Public TramaMMB02_RespuestaParametrosVisibles As String = ""
    Public TramaMMB02_RespuestaTelemando As String = ""

    Public TramaMMB02_RespuestaCambioNumeroRed As String = ""

    Public Sub ProcesarTrama_Entrada(ByVal trama As String)
        Dim TramaAuxiliar As String = trama

        Logear("   << IN <<    " & TramaAuxiliar)

        'Normalizar Trama
        'Eliminar retornos de carro
        trama = trama.Replace(vbCr, "")
        trama = trama.Replace(vbLf, "")
        trama = trama.Replace(vbCrLf, "")

        ' The checksum is checked on this copy, which still holds "*" and the checksum but has no
        ' line breaks or padding.
        TramaAuxiliar = trama
        'Rellenar los campos vacíos de la trama
        trama = trama.Replace(",,", ", ,")
        trama = trama.Replace(",,", ", ,")

        ' InStr is 1-based, so this keeps the text before "*". A frame with no "*" has no
        ' checksum and is dropped.
        If InStr(trama, "*") = 0 Then Exit Sub
        trama = trama.Substring(0, InStr(trama, "*") - 1)

        'Ver el tipo de trama que ha entrado
        Dim split() As String = trama.Split(",")

        If split.Length > 0 Then
            If ComprobarChecksum(TramaAuxiliar) = True Then
                Select Case split(0)
                    Case "$MMB02"

                        ' Codes 1 to 3 fill the reply strings, and codes 6 and 8 set the busy and
                        ' timeout flags. Any other code is ignored.
                        Select Case CInt(split(1))
                            Case 1 'RESPUESTA_MMB02_AL_ESTADODEBALIZA
                                TramaMMB02_RespuestaEstadoBaliza = trama

                            Case 2 ' RESPUESTA_MMB02_AL_LEER_PARAMETROS (ENVIO)
                                TramaMMB02_RespuestaLecturaParametro = trama

                            Case 3 ' RESPUESTA_MMB02_AL_ESCRIBIR_PARAMETROS (RECEPCION)
                                TramaMMB02_RespuestaEscrituraParametro = trama
                            Case 6
                                BalizaOcupada_MMB02 = True
                                TramaMMB02_BalizaOcupada = trama
                            Case 8
                                FalloXTimeOut_MMB02 = True
                        End Select

                End Select
            End If
        End If
    End Sub

End Module
