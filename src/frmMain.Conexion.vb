Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        'Descargar la comunicación USB si existe
        If ComActivo.IsOpen = True Then

            ' While the port is open the button reads "Desconectar", so the handler takes its
            ' close branch.
            btnConectar_Click(Nothing, Nothing)

        End If

    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        For Each comm As String In My.Computer.Ports.SerialPortNames
            JCBoxComs.Items.Add(comm)
        Next

        InicializarFormulario()
    End Sub


    Private Sub InicializarFormulario()
        Dim ResolucionPantalla As Size
        Dim ResoluX As Integer
        Dim ResoluY As Integer

        Try
            Version = "1.2"

            Me.Text = "MMB Tsunami Ixmebex" & Version

            ResolucionPantalla = SystemInformation.PrimaryMonitorSize

            ResoluY = ResolucionPantalla.Height
            ResoluX = ResolucionPantalla.Width

            ' The window shrinks only on screens shorter than 780 or narrower than 1023 pixels.
            If ResoluY < 780 Then
                Me.Height = ResoluY
            End If

            If ResoluX < 1023 Then
                Me.Width = ResoluX
            End If

            ' Defaults to 2 when no setting is stored. A stored value outside the control's range
            ' throws and is silently ignored.
            nudMaxReintentos.Value = GetSetting("TecnoTransceiver", "Config", "Reintentos", 2)


        Catch ex As Exception
        End Try

    End Sub

    Public Function EnviarTrama(Trama As String) As Boolean

        Try

            ' Both serial and TCP sends require ComActivo to be open.
            If ComActivo.IsOpen = True Then

                ' An empty frame counts as sent without touching the port or the flags.
                If Trama.Length = 0 Then
                    Return (True)
                End If
                'Inicializar flags de baliza

                BalizaInexistente = False
                BalizaOcupada_MMB02 = False


                ' The checksum is computed on the bare frame and appended before the terminator.
                ' The log below shows it, without CR LF.
                Trama += CheckSum(Trama)
                'Puerto serie

                If Tipo_Conexion = PUERTO_COM Then
                    ComActivo.Write(Trama)
                    ComActivo.Write(vbCr)
                    ComActivo.Write(vbLf)
                End If

                'Puertos TCP
                If Tipo_Conexion = PUERTO_TCPIP Then
                    EnviarDatosTcp(Trama)
                End If


                Logear("  >> OUT >>  " & Trama)
                Return (True)

            Else
                MsgBox("No existe conexión con el destinatario.", vbInformation, "Sin Conexión")
                MostrarBarraProgreso(False)
                Return (False)
            End If

        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, "Error Enviando")
            Return (False)
        End Try
    End Function


    Private Sub btnConectar_Click(sender As Object, e As EventArgs) Handles btnConectar.Click


        Try

            'Si el tipo de conexión es puerto Serie o USB

            If btnConectar.Text = "Conectar" Then

                ' Forced to PUERTO_COM, so the serial branch below always runs when connecting.
                Tipo_Conexion = PUERTO_COM

                If Tipo_Conexion = PUERTO_COM Then
                    If Len(JCBoxComs.SelectedItem) = 0 Then
                        MsgBox("Debe seleccionar un puerto serie válido", vbInformation, Nothing)
                        Exit Sub
                    End If
                    ComActivo.PortName = JCBoxComs.SelectedItem
                    ComActivo.BaudRate = 38400
                    ' With these timeouts, a blocking read or write throws after one second
                    ' instead of hanging.
                    ComActivo.ReadTimeout = 1000
                    ComActivo.WriteTimeout = 1000
                    ComActivo.Open()

                    JCBoxComs.Enabled = False
                    btnConectar.Text = "Desconectar"
                    Logear(" -- Conexión abierta en puerto COM " & JCBoxComs.SelectedItem)
                End If

                ' The form is cleared only after Open succeeds. If Open throws, the button stays
                ' on "Conectar".
                Borrar_Formulario()
            Else
                ' The UI is reset before Close, so it shows disconnected even if Close throws.
                btnConectar.Text = "Conectar"
                JCBoxComs.Enabled = True
                If Tipo_Conexion = PUERTO_COM Then
                    ComActivo.Close()
                    Logear(" \r\n Conexión cerrada en puerto COM")
                End If

            End If

        Catch ex As Exception
            MsgBox("Error en la conexión:" & Err.Description, vbCritical, Nothing)
        End Try

    End Sub

    Private Sub ComActivo_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles ComActivo.DataReceived
        Dim Mensaje As String = ""
        Dim PosicionCabecera As Integer = 0

        ' This handler runs on a serial worker thread, so DatosRecibidos subscribers are not on
        ' the UI thread. ReadLine waits for NewLine, up to the 1000 ms ReadTimeout. A line not
        ' ended by then, or a port closed during the read, leaves nothing to forward.
        Try
            Mensaje = ComActivo.ReadLine
        Catch ex As Exception
            Exit Sub
        End Try

        ' InStr is 1-based and returns 0 when absent, so lines without "$" are dropped.
        PosicionCabecera = InStr(Mensaje, "$")

        If PosicionCabecera > 0 Then

            ' The frame runs from "$" through the two checksum characters after the first "*"
            ' behind it. Without "*" only two characters from "$" are kept.
            Mensaje = Mid(Mensaje, PosicionCabecera)
            Mensaje = Mid(Mensaje, 1, InStr(Mensaje, "*") + 2)
            RaiseEvent DatosRecibidos(Mensaje)
        End If

    End Sub


End Class
