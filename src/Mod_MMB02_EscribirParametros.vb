''' <summary>
''' Builds one comma-separated write-parameters frame from the main form's controls and passes it to
''' the shared MMB02 send routine. MMB02_EscribirMemoria is the entry point: it checks that the port
''' is open and that the form validates, and only then calls MMB02_EscribirMemoriaTransceiver.
''' Fields are appended in a fixed order, so each one's position in the frame depends on everything
''' before it. Two-byte values are split into high and low parts, and the origin coordinates are
''' sent as the four bytes of a single-precision float.
''' </summary>
Module Mod_MMB02_EscribirParametros

    ''' <summary>
    ''' Funcion para la escritura de memoria
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MMB02_EscribirMemoria()
        Try
            ' The port is checked first, so an unconnected session stops with a message and no
            ' frame is built.
            If frmMain.ComActivo.IsOpen = False Then
                MsgBox("Primero realice una conexión.", MsgBoxStyle.Information, "Sin Conexión")
                Exit Sub
            End If
            ' Form validation happens in Mod_MMB02_Main. A False result returns here without a
            ' message of its own, so any message to the user is left to that function.
            If Mod_MMB02_Main.MMB02_ComprobarFormulario() = False Then
                Exit Sub
            End If

            MMB02_EscribirMemoriaTransceiver()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Funcion de escritura en la memoria del Transceiver
    ''' </summary>
    ''' <remarks></remarks>
    Sub MMB02_EscribirMemoriaTransceiver()
        Try
            ' Two slots are declared, but only slot 0 is filled before the array is passed to the
            ' send routine.
            Dim TramasTX(1) As String
            Dim Password_Pas As String = ""
            Dim Password_Act As String = ""
            Dim ParteAlta As String = ""
            Dim ParteBaja As String = ""

            'A la hora de editar, tenemos que tener en cuenta el tema de las palabras de 2 bytes (necesitan 2 enteros).

            With frmMain
                ' Both password variables stay empty, so the frame begins as "$MTUPC,03,,," and
                ' the parameter fields follow.
                TramasTX(0) = "$MTUPC,03," & Password_Pas & "," & Password_Act & ","

                TramasTX(0) += "0," 'Power Saving
                TramasTX(0) += "42,"
                TramasTX(0) += CStr(frmMain.nudActualizacionHoraria.Value) & ","
                ' The text becomes a fixed-point integer with two integer and two decimal digits.
                ' For example, "12.5" becomes "1250", which is sent as high 4 (1250 \ 256) and low
                ' 226 (1250 Mod 256).
                Dim l_AlarmaBateriaBaja As Integer = CInt(ConvertirDecimalEntero(.txtAlarmaBateriaBaja.Text, 2, 2))
                ParteAlta = l_AlarmaBateriaBaja \ 256 'Parte Alta
                ParteBaja = l_AlarmaBateriaBaja Mod 256 'Parte baja
                TramasTX(0) += ParteAlta & "," & ParteBaja & ","

                Dim l_AlarmaSobrecorriente = CInt(ConvertirDecimalEntero(.txtAlarmaSobrecorriente.Text, 2, 2))
                ParteAlta = l_AlarmaSobrecorriente \ 256
                ParteBaja = l_AlarmaSobrecorriente Mod 256
                TramasTX(0) += ParteAlta & "," & ParteBaja & ","

                ' The reset fields keep one decimal digit, so "3.5" becomes "035", that is 35,
                ' which is sent as 0 and 35.
                Dim l_ResetIridium1 = CInt(ConvertirDecimalEntero(.txtResetIridium1.Text, 2, 1))
                ParteAlta = l_ResetIridium1 \ 256
                ParteBaja = l_ResetIridium1 Mod 256
                TramasTX(0) += ParteAlta & "," & ParteBaja & ","

                Dim l_ResetIridium2 = CInt(ConvertirDecimalEntero(.txtResetIridium2.Text, 2, 1))
                ParteAlta = l_ResetIridium2 \ 256
                ParteBaja = l_ResetIridium2 Mod 256
                TramasTX(0) += ParteAlta & "," & ParteBaja & ","

                Dim l_ResetMF12 = CInt(ConvertirDecimalEntero(.txtResetMF12.Text, 2, 1))
                ParteAlta = l_ResetMF12 \ 256
                ParteBaja = l_ResetMF12 Mod 256
                TramasTX(0) += ParteAlta & "," & ParteBaja & ","

                Dim l_ResetAIS = CInt(ConvertirDecimalEntero(.txtResetAIS.Text, 2, 1))
                ParteAlta = l_ResetAIS \ 256
                ParteBaja = l_ResetAIS Mod 256
                TramasTX(0) += ParteAlta & "," & ParteBaja & ","

                Dim l_ResetHIPAP = CInt(ConvertirDecimalEntero(.txtResetHIPAP.Text, 2, 1))
                ParteAlta = l_ResetHIPAP \ 256
                ParteBaja = l_ResetHIPAP Mod 256
                TramasTX(0) += ParteAlta & "," & ParteBaja & ","

                TramasTX(0) += CStr(.nudResetModulosIridium.Value) & ","
                TramasTX(0) += CStr(.nudTimeoutIridium.Value) & ","

                TramasTX(0) += CStr(.nudTMaxSinIridium.Value) & ","
                TramasTX(0) += CStr(.nudMaxmensajesDia.Value) & ","
                TramasTX(0) += CStr(.nudFiltroDeteccionDia.Value) & ","

                ' Plain numeric controls go through Convert.ToInt32 and are split the same way. A
                ' high/low pair of bytes represents only 0 to 65535.
                Dim l_DireccionCnode = Convert.ToInt32(.nudDireccionCnode.Value)
                ParteAlta = l_DireccionCnode \ 256
                ParteBaja = l_DireccionCnode Mod 256
                TramasTX(0) += ParteAlta & "," & ParteBaja & ","
                TramasTX(0) += CStr(.nudTMaxSinrecibirCnode.Value) & ","
                TramasTX(0) += CStr(.nudHoraEnvioD0.Value) & ","
                TramasTX(0) += CStr(.nudMinutoEnvioD0.Value) & ","

                TramasTX(0) = TramasTX(0) & frmMain.cboxCantidadTramasD1.SelectedItem & ","
                TramasTX(0) += CStr(frmMain.nudMinutosTimeoutTelemando.Value) & ","
                Dim myfloat As Decimal
                ' An empty latitude box sends 91, a value beyond any real latitude; the longitude
                ' below does the same with 181.
                If frmMain.nudGradosLatitudOrigen.Text.Length = 0 Then
                    myfloat = 91
                Else
                    myfloat = frmMain.nudGradosLatitudOrigen.Value
                End If

                ' The Decimal is narrowed to Single, and its four bytes are written in the order
                ' BitConverter returns them, which follows the machine's byte order.
                Dim myBytes() As Byte = BitConverter.GetBytes(CSng(myfloat))
                TramasTX(0) += CStr(myBytes(0)) & "," & CStr(myBytes(1)) & "," & CStr(myBytes(2)) & "," & CStr(myBytes(3)) & ","

                If frmMain.nudGradosLongitudOrigen.Text.Length = 0 Then
                    myfloat = 181
                Else
                    myfloat = frmMain.nudGradosLongitudOrigen.Value
                End If

                myBytes = BitConverter.GetBytes(CSng(myfloat))
                TramasTX(0) += CStr(myBytes(0)) & "," & CStr(myBytes(1)) & "," & CStr(myBytes(2)) & "," & CStr(myBytes(3)) & ","
                Dim l_Borneo = Convert.ToInt32(frmMain.nudMetrosBorneo.Value)
                ParteAlta = l_Borneo \ 256
                ParteBaja = l_Borneo Mod 256

                TramasTX(0) += ParteAlta & "," & ParteBaja & ","
                TramasTX(0) += CStr(frmMain.nudFrecPrimeraHoraAlarma.Value) & ","

                Dim l_Frec_Envio_Alarma = Convert.ToInt32(frmMain.nudFrecEnvioAlarma.Value)
                ParteAlta = l_Frec_Envio_Alarma \ 256
                ParteBaja = l_Frec_Envio_Alarma Mod 256
                TramasTX(0) += ParteAlta & "," & ParteBaja & ","

                Dim l_Radio_Borneo_Maximo = Convert.ToInt32(frmMain.nudRadioBorneoMaximo.Value)
                ParteAlta = l_Radio_Borneo_Maximo \ 256
                ParteBaja = l_Radio_Borneo_Maximo Mod 256
                ' This last field has no trailing comma, so it ends the frame body.
                TramasTX(0) += ParteAlta & "," & ParteBaja

                ' Sending is left to the shared routine, which receives the frame array together
                ' with the MMB02_ESCRIBIR_PARAMETROS constant.
                MMB02_Enviar_VectorTramasYProcesarRespuesta(TramasTX, MMB02_ESCRIBIR_PARAMETROS)
            End With


        Catch ex As Exception
            ' A conversion failure, such as non-numeric text reaching CInt, ends up here before
            ' the send call, so nothing is sent on that attempt.
            MsgBox("Error en la escritura de memoria: " & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub


End Module
