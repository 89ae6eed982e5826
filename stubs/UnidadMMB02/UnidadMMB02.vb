' Stand-in for the MMB02 unit (a device, not rebuilt here). It keeps the unit's parameter memory,
' positions 0 to 127, and answers the program's read ($MTUPC,02) and write ($MTUPC,03) frames read
' line by line on standard input, on standard output. iniciar-unidad.sh joins it to a serial port.
Module UnidadMMB02
    Private ReadOnly Memoria(127) As Integer

    Sub Main(ByVal args() As String)
        ' An .sbd file holds the same layout as the memory from its byte 3 on.
        If args.Length > 0 Then
            Dim fichero() As Byte = IO.File.ReadAllBytes(args(0))
            For i As Integer = 0 To 127
                Memoria(i) = fichero(i + 3)
            Next
        End If
        Dim linea As String = Console.ReadLine()
        Do While linea IsNot Nothing
            Dim respuesta As String = Responder(linea)
            If respuesta IsNot Nothing Then
                Console.Out.Write("$" & respuesta & "*" & Suma(respuesta) & vbCrLf)
                Console.Out.Flush()
            End If
            linea = Console.ReadLine()
        Loop
    End Sub

    ''' <summary>The reply's body, without "$" and checksum, or Nothing for a frame left unanswered.</summary>
    Private Function Responder(ByVal linea As String) As String
        Dim inicio As Integer = linea.IndexOf("$"c)
        Dim fin As Integer = linea.LastIndexOf("*"c)
        If inicio < 0 OrElse fin < inicio OrElse linea.Length < fin + 3 Then Return Nothing
        Dim cuerpo As String = linea.Substring(inicio + 1, fin - inicio - 1)
        If linea.Substring(fin + 1, 2) <> Suma(cuerpo) Then Return Nothing

        Dim campos() As String = cuerpo.Split(","c)
        If campos.Length < 6 OrElse campos(0) <> "MTUPC" Then Return Nothing
        Dim posicion As Integer = CInt(campos(4))
        Dim cantidad As Integer = CInt(campos(5))
        Dim cabecera As String = "MMB02," & String.Join(",", campos, 1, 5)
        Select Case campos(1)
            Case "02"
                Dim valores(cantidad - 1) As String
                For i As Integer = 0 To cantidad - 1
                    valores(i) = CStr(Memoria(posicion + i))
                Next
                Return cabecera & "," & String.Join(",", valores)
            Case "03"
                For i As Integer = 0 To cantidad - 1
                    Memoria(posicion + i) = CInt(Val(campos(6 + i)))
                Next
                Return cabecera & ",1"
        End Select
        Return Nothing
    End Function

    ''' <summary>Two upper-case hex digits of the XOR of the characters of texto.</summary>
    Private Function Suma(ByVal texto As String) As String
        Dim resultado As Integer = 0
        For Each c As Char In texto
            resultado = resultado Xor AscW(c)
        Next
        Return resultado.ToString("X2")
    End Function
End Module
