Imports System.IO

Module Mod_Funciones


    Public Tipo_Conexion As Integer
    Public Const PUERTO_COM As Integer = 0
    Public Const PUERTO_TCPIP As Integer = 1

    ''' <summary>
    ''' While this is Nothing, Logear writes to the screen only. Once set, every logged line is also
    ''' appended to this file.
    ''' </summary>
    Public RutaFicheroLog As String

#Region "CHECKSUM"

    ''' <summary>
    ''' Devuelve la cadena checksum en hexadecimal 
    ''' </summary>
    ''' <param name="Trama"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckSum(ByVal Trama As String) As String
        ' XOR of every character after the first, returned as "*" plus two uppercase hex digits.
        ' For example, "$AB" gives &H41 Xor &H42 = &H03, so the result is "*03". Any exception
        ' returns an empty string.
        Try
            ' Carriage returns are removed before the XOR so a trailing vbCr does not change the
            ' result.
            Trama = Trama.Replace(Microsoft.VisualBasic.vbCr, "")

            Dim FCS As Integer = 0

            For i As Integer = 2 To Len(Trama)
                FCS = FCS Xor Asc(Mid(Trama, i, 1)) 'Xor
            Next
            CheckSum = Hex(FCS)
            ' Hex drops leading zeros. Padding keeps the checksum two characters wide, which
            ' ComprobarChecksum relies on.
            If CheckSum.Length = 1 Then
                CheckSum = "0" & CheckSum
            End If
            CheckSum = "*" & CheckSum

        Catch ex As Exception
            CheckSum = ""
        End Try
    End Function

    ''' <summary>
    ''' Devuev True si checksum correcto.
    ''' </summary>
    ''' <param name="trama">Trama a comprobar.</param>
    ''' <remarks></remarks>
    Public Function ComprobarChecksum(ByVal trama As String) As Boolean
        Try
            Dim cs_in As String = ""
            Dim cs_real As String = ""
            ' The frame must end in "*HH". The last two characters are the received checksum, and
            ' the three-character tail is left out of the recomputed one.
            cs_in = Mid(trama, Len(trama) - 1, Len(trama))

            cs_real = CheckSum(Mid(trama, 1, trama.Length - 3))
            cs_real = Replace(cs_real, "*", "")
            ' The comparison is case-sensitive, and Hex produces uppercase digits.
            If cs_real = cs_in Then
                Return True
            Else
                Logear("Error de Checksum en '" & trama & "' " & cs_real & " <> " & cs_in)
                Return False
            End If
        Catch ex As Exception
            ' Frames shorter than three characters make Mid throw and end here as False.
            Return False
        End Try
    End Function

#End Region

    Public Sub MostrarBarraProgreso(ByVal Mostrar As Boolean)
        Try
            If Mostrar = True Then
                ' Centres the panel on the form, 100 pixels above the middle. Hiding also moves it
                ' past the right edge.
                frmMain.pnlBarraProgreso.Left = frmMain.Width / 2 - frmMain.pnlBarraProgreso.Width / 2
                frmMain.pnlBarraProgreso.Top = frmMain.Height / 2 - frmMain.pnlBarraProgreso.Height / 2 - 100
                frmMain.lblTextoProgreso.Text = ""
            Else
                frmMain.pnlBarraProgreso.Left = frmMain.Width + 200
            End If
            frmMain.pnlBarraProgreso.BringToFront()
            frmMain.pnlBarraProgreso.Visible = Mostrar
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Devuelve cadena binario de tamaño multiplo de 8 del numero entrado por parametros
    ''' </summary>
    ''' <param name="numero">Entero a convertir</param>
    ''' <returns>Cadena binaria</returns>
    ''' <remarks></remarks>
    Public Function IntegerToBinaryString(ByVal numero As Integer) As String
        Try
            Dim strBinario As String = ""
            Dim n As Integer = numero
            Do
                ' Bits are prepended, so the string reads most significant bit first. The loop
                ' runs at least once, so 0 yields "0".
                strBinario = (n Mod 2) & strBinario
                n = n \ 2
            Loop Until n = 0


            Dim numbytes As Decimal = CDec(Len(strBinario) / 8)
            ' Rounded up to whole bytes. 300 is 9 bits, "100101100", and is padded to 16 as
            ' "0000000100101100".
            numbytes = Math.Ceiling(numbytes)
            strBinario = strBinario.PadLeft(CInt(numbytes * 8), "0")
            Return strBinario
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error en IntegerToBinaryString")
            Return ""
        End Try
    End Function



    ''' <summary>
    ''' Devuelve el numero integer a partir de la cadena binaria entrada por parametros
    ''' </summary>
    ''' <param name="strBinario">cadena Binaria</param>
    ''' <returns>Numero convertido</returns>
    ''' <remarks></remarks>
    Public Function BinaryStringToInteger(ByVal strBinario As String) As Integer
        Try
            Dim i As Integer
            Dim dec As Integer

            For i = 1 To Len(strBinario)
                ' Character i, counted from the right, has weight 2^(i-1), so "00000101" gives 4+1
                ' = 5. An empty string yields 0. A result beyond Integer throws and returns -1.
                dec = dec + Val(Mid(strBinario, Len(strBinario) - i + 1, 1)) * (2 ^ (i - 1))
            Next i

            Return dec
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error en BinaryStringToInteger")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Devuelve el caracter que se encuentre en la posicion pos-1.
    ''' </summary>
    ''' <param name="Cadena">Cadena de entrada.</param>
    ''' <param name="Cero_pos">Posicion en la cual es comienzo a 0.</param>
    ''' <returns>Caracter</returns>
    ''' <remarks></remarks>
    Public Function CharAt(ByVal Cadena As String, ByVal Cero_pos As Integer) As String
        Try
            ' Zero-based. An index out of range or a Nothing string gives "" instead of an
            ' exception.
            Return Cadena.Substring(Cero_pos, 1)

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Convierte Double con decimales en punto ó coma a cadena de entero
    ''' (Para Sonar)
    ''' </summary>
    ''' <param name="Num"></param>
    ''' <param name="Num_Enteros"></param>
    ''' <param name="Num_Decimales"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConvertirDecimalEntero(ByVal Num As String, ByVal Num_Enteros As Integer, ByVal Num_Decimales As Integer) As String
        Try
            Dim Entero, decimales, datos As String
            datos = ""
            ' The separator is first changed to the current culture's, so which branch below
            ' matches depends on the machine.
            Num = Trim(CorreccionDecimal(Num))

            If InStr(Num, ".") Then
                Dim trozos() As String = Split(Num, ".")
                ' Padding never truncates. "12.5" with 2 and 2 gives "1250", "3.5" with 2 and 1
                ' gives "035", and extra digits are kept as typed.
                Entero = trozos(0).PadLeft(Num_Enteros, "0")
                decimales = trozos(1).PadRight(Num_Decimales, "0")
                datos = Entero & decimales
            ElseIf InStr(Num, ",") Then
                Dim trozos() As String = Split(Num, ",")
                Entero = trozos(0).PadLeft(Num_Enteros, "0")
                decimales = trozos(1).PadRight(Num_Decimales, "0")
                datos = Entero & decimales
            Else
                ' Without a separator the text is returned unpadded, with no decimal digits added.
                datos = Num
            End If
            Return datos

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al converir en entero")
            Return Num
        End Try
    End Function

    ''' <summary>
    ''' Convierte un entero en cadena de decimales con punto.
    ''' </summary>
    ''' <param name="Num">Numero a convertir.</param>
    ''' <param name="NumEnteros">Numero de enteros.</param>
    ''' <param name="NumDecimales">Numero de decimales.</param>
    ''' <returns>Devuelve la cadena con formato decimal</returns>
    ''' <remarks>Para frecuencias de Sonar</remarks>
    Public Function ConvertirEnteroDecimal(ByVal Num As Integer, ByVal NumEnteros As Integer, ByVal NumDecimales As Integer) As String
        Try
            Dim cadena As String
            cadena = Num
            If cadena.Length < (NumEnteros + NumDecimales) Then
                cadena = cadena.PadLeft(NumEnteros + NumDecimales, "0")
            End If
            ' Only the rightmost NumEnteros+NumDecimales digits survive. With 2 and 2, 1250 gives
            ' "12.50", 5 gives "00.05" and 12345 gives "23.45".
            cadena = cadena.Substring(cadena.Length - (NumEnteros + NumDecimales))
            cadena = cadena.Substring(0, NumEnteros) + "." + cadena.Substring(cadena.Length - NumDecimales)
            Return cadena
        Catch ex As Exception
            MsgBox("Error de conversión. " & Err.Description, MsgBoxStyle.Critical)
            Return "00.00"
        End Try
    End Function

    ''' <summary>
    ''' Corrige el numero decimal entrado al formato del ordenador
    ''' </summary>
    ''' <param name="Entrada">Numero a corregir</param>
    ''' <returns>Numero corregido segun el formato del ordenador</returns>
    ''' <remarks></remarks>
    Public Function CorreccionDecimal(ByVal Entrada As String) As String
        Try
            Dim Separador_decimal As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim Entrada_Separador As String

            ' A "." in the input marks it as the separator; otherwise "," is assumed. With neither
            ' present, nothing is replaced.
            If InStr(Entrada, ".") > 0 Then
                Entrada_Separador = "."
            Else
                Entrada_Separador = ","
            End If

            If Entrada_Separador <> Separador_decimal Then
                Return Replace(Entrada, Entrada_Separador, Separador_decimal)
            Else
                Return Entrada
            End If
        Catch ex As Exception
            Return Entrada
        End Try
    End Function

    ''' <summary>
    ''' Escribe en el campo Log del formuilario principal
    ''' </summary>
    ''' <param name="DatosIn">Cadena a insertar.</param>
    ''' <remarks></remarks>
    Public Sub Logear(ByVal DatosIn As String)
        Try

            ' Both the screen log and the file log depend on this checkbox.
            If frmMain.chkActivarLog.Checked = True Then
                frmMain.txtLog.AppendText(vbCrLf & Now & "  " & DatosIn)
                If Not RutaFicheroLog Is Nothing Then
                    ' The file is opened in append mode and closed on every call, so each line is
                    ' on disk before the next one is written.
                    Using sw As New StreamWriter(RutaFicheroLog, True)
                        sw.WriteLine(Now & " " & DatosIn)
                    End Using
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al escribir en Fichero Log")
        End Try
    End Sub

End Module
