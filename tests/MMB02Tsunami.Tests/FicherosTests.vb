Imports System.IO

<Collection("Programa")>
Public Class FicherosTests
    ''' <summary>
    ''' Parametros followed by Informacion: the controls whose texts must survive a save and a
    ''' reopen.
    ''' </summary>
    Private ReadOnly Todos() As String = Parametros.Concat(Informacion).ToArray()

    Private Shared Function Ruta(ByVal extension As String) As String
        ' A fresh name in the temp folder on each call, so no test finds an earlier file there and
        ' a missing file means nothing was written.
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>The form filled, with Información and the log check box too, and its texts.</summary>
    Private Function Rellenar() As String()
        RellenarFormulario()
        EnUi(Sub()
                 ' These texts reappear as bytes 4, 9, 1, 44, 12, 3 in the .sbd export: 300 is 1 ×
                 ' 256 + 44, and 12-3 splits into 12 and 3.
                 Principal.txtVersionHardware.Text = "4" : Principal.txtVersionFirmware.Text = "9"
                 Principal.txtNumSerie.Text = "300" : Principal.txtmmbFechaFabricacion.Text = "12-3"
             End Sub)
        Return Textos(Todos)
    End Function

    Private Shared Sub Vaciar()
        EnUi(Sub() Borrar_Formulario())
    End Sub

    ''' <summary>
    ''' A successful save answers the Save As dialog, then shows the success message box.
    ''' </summary>
    Private Shared ReadOnly Guardado() As String = {"Save As", "Fichero almacenado correctamente"}

    <Fact>
    Public Sub EscribirFicheroYGuardarEscribenLaVersionYUnValorPorControl()
        Rellenar()
        Dim porBoton = Ruta(".mmbtsk"), porMenu = Ruta(".mmbtsk")
        Assert.Equal(Guardado, Responder(Sub() Principal.btnGuardarFicheroMMB02.PerformClick(), porBoton))
        Assert.Equal(Guardado, Responder(Sub() Principal.mnuGuardar.PerformClick(), porMenu))

        Dim lineas = File.ReadAllLines(porBoton).Where(Function(l) l <> "").ToArray()
        Assert.Equal("Version: 1.2", lineas(0))
        ' Blank lines are dropped, and after the version line exactly 33 value lines remain.
        Assert.Equal(33, lineas.Length - 1)
        Assert.All(lineas.Skip(1), Sub(l) Assert.StartsWith("#", l))
        ' 5000 and 70 belong to neighbouring fields in Parametros, so their lines sit next to each
        ' other in field order.
        Assert.Contains("#5000" & vbCrLf & "#70" & vbCrLf, File.ReadAllText(porBoton))
        Assert.Contains("#12-3" & vbCrLf, File.ReadAllText(porBoton))
        ' The button and the menu item write the same bytes.
        Assert.Equal(File.ReadAllBytes(porBoton), File.ReadAllBytes(porMenu))
    End Sub

    <Fact>
    Public Sub AbrirFicheroYAbrirDevuelvenCadaControlAlValorGuardado()
        Dim antes = Rellenar()
        ' Checked before saving, so each open must bring the check back. It is unset at the end so
        ' the tests that follow start unchecked.
        EnUi(Sub() Principal.chkActivarLog.Checked = True)
        Dim fichero = Ruta(".mmbtsk")
        Responder(Sub() Principal.btnGuardarFicheroMMB02.PerformClick(), fichero)

        For Each abrir In {Sub() Principal.btnAbrirFicheroMMB02.PerformClick(), Sub() Principal.mnuAbrir.PerformClick()}
            ' The form is cleared first, so matching texts can only have come from the file.
            Vaciar()
            Assert.Equal({"Open"}, Responder(abrir, fichero))
            Assert.Equal(antes, Textos(Todos))
            Assert.True(EnUi(Function() Principal.chkActivarLog.Checked))
        Next
        EnUi(Sub() Principal.chkActivarLog.Checked = False)
    End Sub

    <Fact>
    Public Sub UnFicheroDeOtraVersionPreguntaAntesDeImportar()
        Dim antes = Rellenar()
        Dim fichero = Ruta(".mmbtsk")
        Responder(Sub() Principal.btnGuardarFicheroMMB02.PerformClick(), fichero)
        ' Only the version header differs, which makes the open ask before importing.
        File.WriteAllText(fichero, File.ReadAllText(fichero).Replace("Version: 1.2", "Version: 1.1"))
        Vaciar()
        Dim vacio = Textos(Todos)

        ' No leaves the cleared form as it was. Yes, below, imports the values anyway.
        Dim pregunta = Responder(Sub() Principal.btnAbrirFicheroMMB02.PerformClick(), fichero, "No")
        Assert.StartsWith("El archivo que trata de importar no se corresponde", pregunta.Last())
        Assert.Equal(vacio, Textos(Todos))
        Responder(Sub() Principal.btnAbrirFicheroMMB02.PerformClick(), fichero, "Yes")
        Assert.Equal(antes, Textos(Todos))
    End Sub

    <Fact>
    Public Sub CancelarUnDialogoNoEscribeNiCambiaNada()
        Dim antes = Rellenar()
        ' With no answers given, each dialog is cancelled, so nothing is written or read.
        Assert.Equal({"Save As"}, Responder(Sub() Principal.btnGuardarFicheroMMB02.PerformClick()))
        Assert.Equal({"Save As"}, Responder(Sub() Principal.btnEscribirFicheroIridium.PerformClick()))
        Assert.Equal({"Open"}, Responder(Sub() Principal.mnuAbrir.PerformClick()))
        Assert.Equal(antes, Textos(Todos))
    End Sub

    <Fact>
    Public Sub EscribirFicheroSbdEscribeCabeceraParametrosYChecksum()
        Rellenar()
        Dim fichero = Ruta(".sbd")
        Assert.Equal(Guardado, Responder(Sub() Principal.btnEscribirFicheroIridium.PerformClick(), fichero))

        Dim b = File.ReadAllBytes(fichero)
        ' The final byte, b(132), holds the checksum of the 132 bytes before it.
        Assert.Equal(133, b.Length)
        Assert.Equal("PMT", Text.Encoding.ASCII.GetString(b, 0, 3))
        ' The checksum starts from 255 and XORs in every earlier byte.
        Assert.Equal(CInt(b(132)), b.Take(132).Aggregate(255, Function(x, y) x Xor y))
        ' Parameter n is file byte n + 3: two-byte values high byte first, floats as BitConverter has them.
        Assert.Equal(New Byte() {12, 1125 \ 256, 1125 Mod 256}, b.Skip(3).Take(3))
        ' Parameter 20 is 5000: high byte 19, low byte 136, since 19 × 256 + 136 = 5000. In bytes
        ' 3 to 5 above, 12 is followed by the text 11,25 stored as 1125, that is 4 and 101.
        Assert.Equal(New Byte() {5000 \ 256, 5000 Mod 256}, b.Skip(23).Take(2))
        ' Parameter 25 is the one-byte choice 6 of cboxCantidadTramasD1.
        Assert.Equal(6, b(28))
        ' Parameters 27 to 34 hold the two origin coordinates as four-byte floats.
        Assert.Equal(BitConverter.GetBytes(40.25F).Concat(BitConverter.GetBytes(-3.5F)), b.Skip(30).Take(8))
        Assert.Equal(New Byte() {4, 9, 1, 44, 12, 3}, b.Skip(125).Take(6))
    End Sub

    <Fact>
    Public Sub UnCampoQueNoCabeEnSuByteNoDejaExportar()
        Rellenar()
        ' 300 is above 255, so the hardware version no longer fits its single byte.
        EnUi(Sub() Principal.txtVersionHardware.Text = "300")
        Dim fichero = Ruta(".sbd")

        Assert.EndsWith("Uno de los parámetros no esta correctamente configurado", Responder(Sub() Principal.btnEscribirFicheroIridium.PerformClick(), fichero).Last())
        ' The refused export leaves no file behind.
        Assert.False(File.Exists(fichero))
    End Sub

    <Fact>
    Public Sub AbrirFicheroSbdDevuelveLosValoresExportados()
        Dim antes = Rellenar()
        Dim formulario = Ruta(".mmbtsk"), fichero = Ruta(".sbd")
        Responder(Sub() Principal.btnGuardarFicheroMMB02.PerformClick(), formulario)
        Responder(Sub() Principal.btnEscribirFicheroIridium.PerformClick(), fichero)
        ' Each box shows another value before the form is opened, and Nuevo then clears it.
        EnUi(Sub()
                 ' Only numeric boxes are reset, and each name must match exactly one control.
                 For Each campo In Parametros.Select(Function(n) Principal.Controls.Find(n, True).Single()).OfType(Of NumericUpDown)()
                     campo.Value = campo.Minimum
                 Next
             End Sub)
        Responder(Sub() Principal.btnAbrirFicheroMMB02.PerformClick(), formulario)
        Responder(Sub() Principal.mnuNuevo.PerformClick(), "Yes")

        Assert.Equal({"Open"}, Responder(Sub() Principal.btnLeerFicheroIridium.PerformClick(), fichero))
        Assert.Equal(antes, Textos(Todos))
    End Sub

    <Fact>
    Public Sub UnFicheroSbdConOtraCabeceraOCambiadoNoSeImporta()
        Rellenar()
        Dim bueno = Ruta(".sbd"), cabecera = Ruta(".sbd"), cambiado = Ruta(".sbd")
        Responder(Sub() Principal.btnEscribirFicheroIridium.PerformClick(), bueno)
        Dim b = File.ReadAllBytes(bueno)
        ' Changes parameter 0 from 12 to 13 without updating the checksum.
        b(3) = 13
        File.WriteAllBytes(cambiado, b)
        ' The header file also carries the changed byte, yet the header error is the one reported,
        ' not the checksum error.
        b(0) = AscW("X"c)
        File.WriteAllBytes(cabecera, b)
        Vaciar()
        Dim vacio = Textos(Todos)

        Assert.Equal({"Open", "El fichero no es compatible o no lleva la cabecera esperada"}, Responder(Sub() Principal.btnLeerFicheroIridium.PerformClick(), cabecera))
        Assert.Equal({"Open", "Error de checksum"}, Responder(Sub() Principal.btnLeerFicheroIridium.PerformClick(), cambiado))
        ' Neither rejected file touches the cleared fields.
        Assert.Equal(vacio, Textos(Todos))
    End Sub
End Class
