' Implements a line-based TCP client and the form's button and menu handlers. ConectarTcp opens
' tcpClnt and its stream Stm, then starts tcpThd running LeerSocket. LeerSocket appends incoming
' text to StringsRecibidasXtcpip and uses DeterminarTrama to cut out "$"-prefixed, CR-terminated
' frames. It raises each frame as DatosRecibidos, whose handler passes it to ProcesarTrama_Entrada
' on the UI thread. EnviarDatosTcp writes CRLF-terminated ASCII to the same Stm. The handlers wrap
' device, file and Iridium operations, mostly between MostrarBarraProgreso(True) and
' MostrarBarraProgreso(False), and some ask for confirmation first.
Imports System.IO
Imports System.Threading
Imports System.Net.Sockets


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' Declaraciones para la comunicación con el DSP

    '********************************************************************************************************
    '*** Código Socket Tcp cliente en VB.net
    '********************************************************************************************************


    Public Delegate Sub DatosRecibidosEventHandler(ByVal datos As String)
    Public Delegate Sub Delegate_ProcesarTrama_Entrada(ByVal Cadena As String)
    Public Delegate Sub Delegate_ProcesarTrama_EntradaCOM(ByVal Cadena As String)


    Public Function ConectarTcp(ByVal IpHost As String, ByVal PuertoHost As Integer) As Boolean
        Try
            ' When a connected client already exists, the function exits and returns the Boolean
            ' default False without opening a second socket.
            If (tcpClnt IsNot Nothing) AndAlso tcpClnt.Connected Then
                Exit Function
            End If
            tcpClnt = New System.Net.Sockets.TcpClient()
            tcpClnt.Connect(IpHost, PuertoHost)
            Stm = tcpClnt.GetStream()

            ' The reader thread starts only after Stm is assigned, because LeerSocket reads from
            ' Stm straight away.
            tcpThd = New Thread(Sub() LeerSocket())
            tcpThd.Start()

            Return True
        Catch ex As Exception
            ' On failure, any partly created client is closed, the error is shown and logged, and
            ' the caller receives False.
            If (tcpClnt IsNot Nothing) Then tcpClnt.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error en Conectar")
            Mod_Funciones.Logear("No se ha podido establecer conexión con el puerto TCP/IP, causa: " & ex.Message & vbCrLf)
            Return False
        End Try
    End Function

    Public Sub DesconectarTcp()
        Try
            ' The reader thread is stopped before the client and stream are closed, and any
            ' exception here is swallowed.
            If (tcpThd IsNot Nothing) Then tcpThd.Abort()
            If (tcpClnt IsNot Nothing) Then tcpClnt.Close()
            If (Stm IsNot Nothing) Then Stm.Close()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub EnviarDatosTcp(ByVal Datos As String)
        ' Every outgoing message gets CRLF appended, and Encoding.ASCII turns non-ASCII characters
        ' into "?".
        Datos = Datos & vbCrLf
        Dim bdatos() As Byte = System.Text.Encoding.ASCII.GetBytes(Datos)
        If (Stm IsNot Nothing) Then Stm.Write(bdatos, 0, bdatos.Length)
    End Sub
    Private Sub LeerSocket()

        Dim datos() As Byte
        Dim cadena As String = ""
        Dim i As Long = 0
        Dim trama As String = " "


        Try
            Do While True

                ' ReDim allocates 3001 zeroed bytes on every pass. A Read result of 0 means the
                ' peer closed the connection, which ends the loop.
                ReDim datos(3000)
                If Stm.Read(datos, 0, datos.Length) = 0 Then Exit Do

                cadena = ""
                ' The whole buffer is scanned, but the zero bytes past the read count fail the
                ' filter. Only printable ASCII and CR are kept, so LF is dropped and CR alone ends
                ' a frame.
                For i = 0 To datos.Length - 1
                    If ((datos(i) >= 32) And (datos(i) <= 126)) Or (datos(i) = 13) Then
                        cadena = cadena & Chr(datos(i))
                    End If
                Next


                ' Text accumulates in the shared buffer, so a frame split across two reads is
                ' completed on a later pass.
                StringsRecibidasXtcpip = StringsRecibidasXtcpip & cadena

                'comprobamos si hay trama en el dato leido
                trama = DeterminarTrama(StringsRecibidasXtcpip)

                ' All complete frames in the buffer are drained here, because each DeterminarTrama
                ' call shortens the buffer through ByRef.
                Do While (trama <> "")
                    RaiseEvent DatosRecibidos(trama)
                    trama = DeterminarTrama(StringsRecibidasXtcpip)
                Loop
            Loop

        Catch ex As ThreadAbortException
            If (tcpClnt IsNot Nothing) Then tcpThd.Abort()

        Catch ex As Exception

        End Try

        ' Whatever ends the loop, the stream and the client are closed here.
        If (Stm IsNot Nothing) Then Stm.Close()
        If (tcpClnt IsNot Nothing) Then tcpClnt.Close()


    End Sub
    '********************************************************************************************************
    Private Sub frmMain_DatosRecibidos(ByVal datos As String) Handles Me.DatosRecibidos
        ' The event is raised on the reader thread, so the frame is queued to the UI thread with
        ' BeginInvoke, and the reader does not wait for processing.
        If Me.InvokeRequired Then
            Dim d As New Delegate_ProcesarTrama_Entrada(AddressOf ProcesarTrama_Entrada)
            Me.BeginInvoke(d, New Object() {datos})
        Else
            ProcesarTrama_Entrada(datos)
        End If
    End Sub
    ''' <summary>
    ''' Example: with buffer "xx$A1" &amp; CR &amp; "$B2", the CR is at position 6 and the last "$"
    ''' before it is at position 3. The call returns "$A1" and leaves "$B2". The next call finds no
    ''' CR, keeps "$B2" and returns "".
    ''' </summary>
    Private Function DeterminarTrama(ByRef DatosIn As String) As String
        Dim j As Long = 0
        Dim FindTerminator As Long = 0
        Dim AuxDato As String = ""

        Try
            ' InStr is 1-based, and a result of 0 means no CR is buffered yet.
            FindTerminator = InStr(DatosIn, Chr(13))

            If (FindTerminator = 0) Then
                j = InStrRev(DatosIn, "$")
                If (j = 0) Then
                    ' With no CR and no "$", nothing can start a frame, so the whole buffer is
                    ' discarded.
                    DatosIn = ""
                    Return ("")
                Else
                    ' Only the text from the last "$" onward is kept, as the start of a frame that
                    ' may complete later.
                    DatosIn = Mid(DatosIn, j)
                    Return ("")
                End If
            Else
                AuxDato = Mid(DatosIn, 1, FindTerminator - 1)
                j = InStrRev(AuxDato, "$")

                DatosIn = Mid(DatosIn, FindTerminator + 1)
                ' A CR-terminated segment without "$" is consumed, and the search goes on in the
                ' rest, so a frame behind it still ends up in the caller's frame loop.
                If (j > 0) Then
                    Return (Mid(AuxDato, j))
                Else
                    Return (DeterminarTrama(DatosIn))
                End If

            End If

        Catch ex As Exception
            ' Any exception yields no frame for this call.
            DeterminarTrama = ""
        End Try

    End Function

    Private Sub btnMMBLeerParametros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMMBLeerParametros.Click
        Call MostrarBarraProgreso(True)
        Call MMB02_LeerMemoria()
        Call MostrarBarraProgreso(False)
    End Sub

    Private Sub btnmmbEscribirMemoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmmbEscribirMemoria.Click

        Dim answer As Integer

        ' Only an explicit No cancels; Yes continues to the memory write.
        answer = MsgBox("Se va a sobreescribir la memoria del dispositivo. ¿Realmente desea continuar?", MsgBoxStyle.YesNo, "Sobreescribir")

        If answer = MsgBoxResult.No Then Exit Sub

        Call MostrarBarraProgreso(True)
        Call MMB02_EscribirMemoria()
        Call MostrarBarraProgreso(False)

    End Sub

    Private Sub btnGuardarFicheroMMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarFicheroMMB02.Click

        ' A failed form check does not block saving if the user confirms.
        If MMB02_ComprobarFormulario() = False Then

            If MsgBox("¿Desea continuar guardando el fichero?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Call MostrarBarraProgreso(True)
        Call EscribirParametrosEnArchivo()
        Call MostrarBarraProgreso(False)
    End Sub

    Private Sub btnAbrirFicheroMMB02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrirFicheroMMB02.Click

        Call MostrarBarraProgreso(True)
        ' The button calls the same file reader as mnuAbrir_Click, passing False where the menu
        ' passes True.
        Call LeerParametrosDeArchivo(False)
        Call MostrarBarraProgreso(False)
    End Sub

    Private Sub mnuSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalir.Click
        Me.Close()
    End Sub

    Private Sub mnuNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNuevo.Click
        Try
            ' The form is cleared only after confirmation, and any error while clearing is
            ' swallowed.
            If MsgBox("¿Esta seguro de que desea borrar la información de todas las pestañas?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            Else
                Borrar_Formulario()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbrir.Click
        Call MostrarBarraProgreso(True)
        Call LeerParametrosDeArchivo(True)
        Call MostrarBarraProgreso(False)
    End Sub

    Private Sub mnuGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGuardar.Click
        ' Applies the same validate-then-confirm gate as btnGuardarFicheroMMB02_Click before
        ' saving.
        If MMB02_ComprobarFormulario() = False Then
            If MsgBox("¿Desea continuar almacenando el fichero?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Call MostrarBarraProgreso(True)
        Call EscribirParametrosEnArchivo()
        Call MostrarBarraProgreso(False)
    End Sub

    Private Sub AcercadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AcercadeToolStripMenuItem.Click
        AcercaDe.ShowDialog()
    End Sub


    Private Sub btnLimpiarLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarLog.Click
        Me.txtLog.Text = ""
    End Sub

    Private Sub btnLeerFicheroIridium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeerFicheroIridium.Click
        Call LeerFicheroIridium()
    End Sub

    Private Sub btnEscribirFicheroIridium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscribirFicheroIridium.Click
        Call EscribirFicheroIridium()
    End Sub


End Class
