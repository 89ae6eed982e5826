Imports System.Threading

''' <summary>
''' Reads the unit's parameter memory and copies each returned field into the controls of frmMain.
''' </summary>
Module Mod_MMB02_LeerParametros
    'Código para leer los parámetros de un equipo
    ''' <summary>
    ''' Revisado 02/11/2017
    ''' </summary>
    Public Sub MMB02_LeerMemoria()
        ' Sends two read requests, one per memory block, and lets the shared send loop parse each
        ' reply as it matches.
        Try
            Dim Telegramas() As String
            Dim MensajeBasico As String = ""
            Dim MensajeEnvioEstado As String = ""
            Borrar_Formulario()

            ' Field 4 of each request is the start position and field 5 is the count: 42 values
            ' from 0, then 6 values from 122. The replies echo both fields, and the send loop
            ' matches on field 4. Both middle fields are empty, so the first request reads
            ' "$MTUPC,02,,,0,42".
            ReDim Telegramas(0 To 1)
            Telegramas(0) = "$MTUPC,02," & MensajeBasico & "," & MensajeEnvioEstado & ",0,42"
            Telegramas(1) = "$MTUPC,02," & MensajeBasico & "," & MensajeEnvioEstado & ",122,6"

            ' Clears any earlier reply so a leftover frame cannot be taken as the answer to the
            ' first request.
            TramaMMB02_RespuestaLecturaParametro = ""
            MMB02_Enviar_VectorTramasYProcesarRespuesta(Telegramas, MMB02_LEER_PARAMETROS)
        Catch ex As Exception
            MsgBox("Error al leer la memoria", MsgBoxStyle.Critical, "Error en la transmisión")
            MostrarBarraProgreso(False)
        End Try
    End Sub

    ''' <summary>
    ''' Revisado 02/11/2017
    ''' </summary>
    Public Sub MMB02_ProcesarConfirmacionLectura(ByVal tramaIn As String)
        ' Parses one reply frame, and field 4 selects the block. Any exception ends parsing at
        ' that field, so later controls keep what they held. This includes a value outside a
        ' NumericUpDown's range or a field that is not a number.
        Try
            'Respuesta Tipo.
            '$MMB02,02,4047,2584,0,42,9,1,244,1,244,1,3,1,3,1,3,1,3,6,6,8,8,2,2,1,0,1,0,0,100,1,8,0*39
            '$MMB02,02,4047,2584,122,6,0,1,1000,170*48
            Dim NumTramaActual As Integer = 0
            Dim Split() As String

            Split = tramaIn.Split(",")
            NumTramaActual = Split(4)

            Dim Byte1 As Integer = 0
            Dim Byte2 As Integer = 0
            Dim ValorEnteroFinal As Integer = 0

            Select Case NumTramaActual
                Case 0
                    ' A count of 42 means data fields 6 to 47, since 6 + 42 - 1 = 47.
                    If CInt(Split(5)) <> 42 Then MsgBox("Nº de parametros incorrecto", MsgBoxStyle.Information, "") : Exit Sub

                    '2.6.2. Actualización horaria
                    'El coordinador enviará la marca de tiempo a los MMB02 registrados, identificando
                    'al esclavo de acuerdo a su rack y carro. La actualización horaria a los MMB02 se
                    'hace cada hora punto.
                    'Rango: 01 hora hasta 99 horas
                    'Por defecto 24 horas
                    If IsNumeric(Split(6)) = True Then
                        ' Non-numeric text and values of 100 or more are shown as 0 in red. An
                        ' empty field arrives padded to a single space, which counts as
                        ' non-numeric.
                        If CInt(Split(6)) < 100 Then
                            frmMain.nudActualizacionHoraria.Value = CInt(Split(6))
                            frmMain.nudActualizacionHoraria.ForeColor = Color.Black
                        Else
                            frmMain.nudActualizacionHoraria.Value = 0
                            frmMain.nudActualizacionHoraria.ForeColor = Color.Red
                        End If
                    Else
                        frmMain.nudActualizacionHoraria.Value = 0
                        frmMain.nudActualizacionHoraria.ForeColor = Color.Red
                    End If

                    '2.6.3. Tiempo de alarma batería baja
                    'El MMB02 notificará al coordinador en el caso de que un baliza equipada con batería
                    'de Ni-MH presente una tensión de alimentación inferior a 10,5 V durante un cierto
                    'tiempo. Si se detecta este estado se producirá una notificación segmentada con la
                    'marca codificada, durante la primera hora y una notificación cada minuto transcurrido
                    'el primer segmento de alarma, se permite una tolerancia de 1 minuto.
                    'Rango: 1 minuto hasta 999 minutos
                    'Por defecto 10 minutos
                    Byte1 = Split(7)
                    Byte2 = Split(8)
                    ' Two-byte values arrive high byte first: fields 1 and 244 give 1 * 256 + 244
                    ' = 500.
                    ValorEnteroFinal = (Byte1 * &H100) + Byte2

                    frmMain.txtAlarmaBateriaBaja.Text = ConvertirEnteroDecimal(ValorEnteroFinal, 2, 2)

                    '2.6.4. Tiempo de alarma sobrecorriente
                    'El MMB02 detectará si una medida de corriente está por debajo de 5 mA durante un
                    'tiempo superior al definido por este campo.
                    'Rango: 1 minuto hasta 999 minutos
                    'Por defecto 30 minutos
                    Byte1 = Split(9)
                    Byte2 = Split(10)
                    ValorEnteroFinal = (Byte1 * &H100) + Byte2

                    frmMain.txtAlarmaSobrecorriente.Text = ConvertirEnteroDecimal(ValorEnteroFinal, 2, 2)

                    '2.6.5. Parámetro secreto de resetear módulo iridium (a partir de MMB02 hasta ficha
                    '2370 ver código del manual).
                    'Hasta ficha 2370 el valor se debe introducir expresado en minutos.
                    'Rango: 1 minuto hasta 99 minutos

                    'Parámetro secreto de resetear módulo iridium (a partir de ficha 2370) el valor se
                    'debe introducir expresado en horas.
                    'Rango: 1 hora hasta 99 horas
                    'Por defecto 24

                    Byte1 = Split(11)
                    Byte2 = Split(12)
                    ValorEnteroFinal = (Byte1 * &H100) + Byte2

                    frmMain.txtResetIridium1.Text = ConvertirEnteroDecimal(ValorEnteroFinal, 2, 1)

                    Byte1 = Split(13)
                    Byte2 = Split(14)
                    ValorEnteroFinal = (Byte1 * &H100) + Byte2

                    frmMain.txtResetIridium2.Text = ConvertirEnteroDecimal(ValorEnteroFinal, 2, 1)

                    '2.6.6. Parámetro secreto de resetear módulo MF/HF (1/2)
                    'Este parámetro es oculto, y la interfaz puede que no sepa diferenciar ante este tipo de
                    'balizas, por lo que se muestran dos valores (1) y (2), a pesar de que su función es la
                    'misma.
                    'El MMB02, cuando detecte que no se puede comunicar con el coordinador en más
                    'de 7 días, reseteará el módulo. De esta forma, para comprobar el estado en el que
                    'reside el MMB02, podemos bajar este parámetro temporalmente a 1 minuto, provocar
                    'que reinicie por fallo de comunicación y restaurar el valor a 7 días.

                    'Rango: 1 minuto hasta 99 minutos
                    'Por defecto 10080 minutos (7 días)

                    Byte1 = Split(15)
                    Byte2 = Split(16)
                    ValorEnteroFinal = (Byte1 * &H100) + Byte2

                    frmMain.txtResetMF12.Text = ConvertirEnteroDecimal(ValorEnteroFinal, 2, 1)

                    Byte1 = Split(17)
                    Byte2 = Split(18)
                    ValorEnteroFinal = (Byte1 * &H100) + Byte2

                    frmMain.txtResetAIS.Text = ConvertirEnteroDecimal(ValorEnteroFinal, 2, 1)

                    Byte1 = Split(19)
                    Byte2 = Split(20)
                    ValorEnteroFinal = (Byte1 * &H100) + Byte2

                    frmMain.txtResetHIPAP.Text = ConvertirEnteroDecimal(ValorEnteroFinal, 2, 1)

                    '2.6.7. Parámetro secreto de resetear módulo iridium
                    'Este parámetro es oculto, y la interfaz puede que no sepa diferenciar ante este tipo de
                    'balizas, por lo que se muestran dos valores (1) y (2), a pesar de que su función es la
                    'misma.
                    'El MMB02, cuando detecte que no se puede comunicar con el coordinador durante
                    'un tiempo superior al indicado en este parámetro, reseteará el módulo.
                    '2.6.8. Parámetro secreto de minutos para el timeout al comunicarse con el módulo
                    'iridium
                    'Si al enviar un mensaje al coordinador transcurre un periodo superior a éste, el
                    'MMB02 reseteará el módulo.
                    'Rango: 1 minuto hasta 99 minutos
                    If CInt(Split(21)) > 240 Then Split(21) = 240
                    ' Values above 240 were overwritten with 240 in the array just before this
                    ' line, so this control shows at most 240.
                    frmMain.nudResetModulosIridium.Value = CInt(Split(21))

                    ' Values above 99 are displayed as 99 without a red flag. The next two fields
                    ' read this way follow the same rule.
                    If CInt(Split(22)) <= 99 Then
                        frmMain.nudTimeoutIridium.Value = CInt(Split(22))
                    Else
                        frmMain.nudTimeoutIridium.Value = 99
                    End If

                    '2.6.9. Tiempo máximo sin iridium (minutos)
                    'Es el número de minutos máximo que el MMB02 puede estar sin recibir respuesta del
                    'coordinador para que el MMB02 se resetee (modifica el parámetro 7) y comunique
                    'por el sistema MF/HF la falta de comunicación.
                    'Otra función de este parámetro, es que si el tiempo es igual o superior a 500 minutos,
                    'el MMB02 directamente se iniciará en modo AIS, sin preguntar al coordinador en qué
                    'modo iniciarse.
                    'Rango: 1 minuto hasta 999 minutos
                    'Por defecto 500 minutos

                    If CInt(Split(23)) <= 99 Then
                        frmMain.nudTMaxSinIridium.Value = CInt(Split(23))
                    Else
                        frmMain.nudTMaxSinIridium.Value = 99
                    End If

                    '2.6.10. Número máximo de mensajes al día
                    'Es el número máximo de mensajes que cada MMB02 puede enviar al día al
                    'coordinador, en días no festivos. El código de mensaje es el tipo 0xD0 (la sincronía),
                    'se manda cada hora y el primer mensaje se manda a una hora seleccionada (la
                    'dirección IP) de manera aleatoria.
                    'Si el valor de este campo está entre el mínimo literal y el máximo en minutos, los
                    'mensajes pueden gestionarse de manera manual por el Portal Web.
                    'Rango: 1 mensaje hasta 99 mensajes
                    'Por defecto 2 mensajes

                    If CInt(Split(24)) <= 99 Then
                        frmMain.nudMaxmensajesDia.Value = CInt(Split(24))
                    Else
                        frmMain.nudMaxmensajesDia.Value = 99
                    End If

                    '2.6.11. Valor de referencia para filtro de detección diurna
                    '2.6.12. Cnode (Id. coordinador MF/HF)
                    'Cnode es un identificador de 16 bits que define el número de identificación del
                    'coordinador.
                    'Rango: 1000 hasta 9999
                    'Valor (hexadecimal): 3A98 (15000)

                    If CInt(Split(25)) <= 10 And CInt(Split(25)) >= 0 Then
                        ' Only 0 to 10 is accepted; anything else is shown as 0 in red.
                        frmMain.nudFiltroDeteccionDia.Value = CInt(Split(25))
                        frmMain.nudFiltroDeteccionDia.ForeColor = Color.Black
                    Else
                        frmMain.nudFiltroDeteccionDia.Value = 0
                        frmMain.nudFiltroDeteccionDia.ForeColor = Color.Red
                    End If

                    Byte1 = Split(26)
                    Byte2 = Split(27)
                    ValorEnteroFinal = (Byte1 * &H100) + Byte2

                    ' Below 1000 the value is replaced with 1000 and flagged red. The listed value
                    ' 0x3A98 would arrive as 58 and 152, and 58 * 256 + 152 = 15000.
                    If ValorEnteroFinal < 1000 Or ValorEnteroFinal > 65535 Then
                        ValorEnteroFinal = 1000
                        frmMain.nudDireccionCnode.ForeColor = Color.Red
                    Else
                        frmMain.nudDireccionCnode.ForeColor = Color.Black
                    End If

                    frmMain.nudDireccionCnode.Value = ValorEnteroFinal

                    '2.6.13. Tiempo máximo sin recibir Cnode (minutos)
                    'El es el número de minutos que el MMB02 puede estar sin recibir el mensajeat del
                    'coordinador.
                    'Rango: 1 minuto hasta 999 minutos
                    'Por defecto 500 minutos

                    If CInt(Split(28)) <= 99 Then
                        frmMain.nudTMaxSinrecibirCnode.Value = CInt(Split(28))
                    Else
                        frmMain.nudTMaxSinrecibirCnode.Value = 99
                    End If

                    '2.6.14. Hora de envío del mensaje diurno
                    'Es un número de 0 a 23 que identifica la hora en la que está previsto que el MMB02
                    'despierte y envíe un mensaje al coordinador. La hora se selecciona de manera
                    'aleatoria a partir del número máximo de mensajes diurnos al día y del filtro diurno
                    'diario.
                    If CInt(Split(29)) < 24 Then frmMain.nudHoraEnvioD0.Value = CInt(Split(29))

                    '2.6.15. Minuto de envío del mensaje diurno
                    'Es un número de 0 a 59 que identifica el minuto (junto con el parámetro anterior) en la
                    'que el MMB02 está programado para enviar el mensaje diurno. El minuto se
                    'selecciona de manera aleatoria durante el primer encendido.
                    If CInt(Split(30)) < 60 Then frmMain.nudMinutoEnvioD0.Value = CInt(Split(30))

                    '2.6.16. Número máximo de tramas al día
                    'Es el número máximo de mensajes que se podrán enviar durante día.
                    'Rango: 1 mensaje hasta 99 mensajes
                    'Por defecto 9 mensajes

                    If CInt(Split(31)) = 0 Or CInt(Split(31)) = 1 Then
                        ' Codes 0 and 1 are used directly as the list index. Code 3 maps to index
                        ' 0, and 6, like any other code, maps to index 1.
                        frmMain.cboxCantidadTramasD1.SelectedIndex = Split(31)
                    ElseIf CInt(Split(31)) = 3 Then
                        frmMain.cboxCantidadTramasD1.SelectedIndex = 0
                    ElseIf CInt(Split(31)) = 6 Then
                        frmMain.cboxCantidadTramasD1.SelectedIndex = 1
                    Else
                        frmMain.cboxCantidadTramasD1.SelectedIndex = 1
                    End If

                    '2.6.17. Minutos para el timeout al recibir un telemando
                    'El MMB02, al recibir un telemando, permanecerá despierto y activo este tiempo, si en
                    'este tiempo no recibe un nuevo telemando se auto apagará.
                    'Rango: 1 minuto hasta 60 minutos
                    'Por defecto 5 minutos
                    frmMain.nudMinutosTimeoutTelemando.Value = CInt(Split(32))

                    '2.6.18. Precisión en latitud del origen
                    Dim ValorDecimal As Single
                    ' The same four-byte buffer is reused for latitude and then longitude.
                    Dim BytesArray(3) As Byte


                    ' Assigning a field above 255 to a Byte throws, which ends parsing here.
                    If IsNumeric(Split(33)) = True And IsNumeric(Split(34)) = True And IsNumeric(Split(35)) = True And IsNumeric(Split(36)) = True Then
                        BytesArray(0) = Split(33)
                        BytesArray(1) = Split(34)
                        BytesArray(2) = Split(35)
                        BytesArray(3) = Split(36)

                        ' BitConverter uses the machine's byte order, which is little-endian on
                        ' Windows, so field 33 is the lowest byte: 0, 0, 128, 63 decodes to 1.0.
                        ValorDecimal = BitConverter.ToSingle(BytesArray, 0)
                        ' Above 90 only the text is reset, and the colour and Value are left as
                        ' they were.
                        If ValorDecimal > 90 Then
                            frmMain.nudGradosLatitudOrigen.ResetText()
                        Else
                            frmMain.nudGradosLatitudOrigen.Value = ValorDecimal
                            frmMain.nudGradosLatitudOrigen.ForeColor = Color.Black
                        End If
                    Else
                        ' Non-numeric bytes flag the control red and then blank its text.
                        frmMain.nudGradosLatitudOrigen.Value = 0
                        frmMain.nudGradosLatitudOrigen.ForeColor = Color.Red
                        frmMain.nudGradosLatitudOrigen.ResetText()
                    End If

                    '2.6.19. Precisión en longitud del origen
                    If IsNumeric(Split(37)) = True And IsNumeric(Split(38)) = True And IsNumeric(Split(39)) = True And IsNumeric(Split(40)) = True Then
                        BytesArray(0) = Split(37)
                        BytesArray(1) = Split(38)
                        BytesArray(2) = Split(39)
                        BytesArray(3) = Split(40)

                        ValorDecimal = BitConverter.ToSingle(BytesArray, 0)
                        ' Longitude uses the same decoding, and above 180 only the text is reset.
                        If ValorDecimal > 180 Then
                            frmMain.nudGradosLongitudOrigen.ResetText()
                        Else
                            frmMain.nudGradosLongitudOrigen.Value = ValorDecimal
                            frmMain.nudGradosLongitudOrigen.ForeColor = Color.Black
                        End If
                    Else
                        frmMain.nudGradosLongitudOrigen.Value = 0
                        frmMain.nudGradosLongitudOrigen.ForeColor = Color.Red
                    End If

                    '2.6.20. Radio de alerta de proximidad
                    'El MMB02 enviará un mensaje de urgencia si está a menos de este radio (unidad 1
                    'metro) con respecto al origen, o por el contrario se aleja de él. El MMB02 enviará un
                    'nuevo mensaje cada hora hasta que vuelva a cumplirse la misma condición o revierta
                    '(despierta y descubre que está dentro del radio de alerta).
                    'El criterio a adoptar cuando un MMB02 está muy cerca del coordinador (menos de 90
                    'minutos) y por su proximidad debería enviar un mensaje de urgencia, es que deberá
                    'enviar el mensaje de igual manera, siempre que no se debió a una automedida inválida
                    'o anómala (velocidad excesiva).
                    'Rango: 1 metros hasta 999 metros
                    'Por defecto 100 metros
                    frmMain.nudMetrosBorneo.Value = CInt(Split(41)) * &H100 + CInt(Split(42))

                    '2.6.21. Ventana de tiempo en horas en el que se envia la primera trama de urgencia
                    'Ventana de tiempo (en horas) en el que se envía la primera trama de urgencia para el
                    'envio de fallo de comunicacion con la boya.
                    'Rango: 01 horas hasta 240 horas
                    'Valor Defecto: 24 horas
                    frmMain.nudFrecPrimeraHoraAlarma.Value = CInt(Split(43))

                    '2.6.22. Frecuencia de envio de tramas de Urgencia
                    'frecuencia con la que se envia la trama de urgencia, a no ser que se produzca un esvento en el que antes
                    'se envia una trama de urgencia.
                    'Rango: 01 horas hasta 999 horas
                    'Valor Defecto: 5 horas
                    frmMain.nudFrecEnvioAlarma.Value = CInt(Split(44)) * &H100 + CInt(Split(45))

                    '2.6.23. Radio borneo Maximo
                    'Valor máximo de radio para activar el envío de alarmas de F1 y F2
                    'Se envían cada hora cada vez que hay una nueva medida
                    frmMain.nudRadioBorneoMaximo.Value = CInt(Split(46)) * &H100 + CInt(Split(47))


                ' The second block holds the hardware and firmware version, serial number and
                ' manufacturing date in fields 6 to 11.
                Case 122 '0x7A
                    ' A wrong count exits with no message, unlike block 0.
                    If CInt(Split(5)) <> 6 Then Exit Sub

                    frmMain.txtVersionHardware.Text = Split(6)
                    frmMain.txtVersionFirmware.Text = Split(7)

                    Byte1 = Split(8)
                    Byte2 = Split(9)
                    ValorEnteroFinal = (Byte1 * &H100) + Byte2

                    ' The serial is two bytes, high byte first: 10 and 20 give 10 * 256 + 20 =
                    ' 2580.
                    frmMain.txtNumSerie.Text = ValorEnteroFinal

                    ' The date is shown as the two raw fields joined by a hyphen.
                    frmMain.txtmmbFechaFabricacion.Text = Split(10) & "-" & Split(11)


            End Select

        Catch ex As Exception
            ' Err.Description reports the exception caught here.
            MsgBox("Error al procesar la confirmación de lectura: " & Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub


End Module
