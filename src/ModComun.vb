''' <summary>
''' Saves, loads and resets the input values on frmMain, in two file formats. The text format has a
''' "Version: " line followed by one "#"-prefixed line per input control. The binary format is a
''' fixed block of device parameters between three header bytes and one XOR checksum byte. The
''' clearing routine, the text writer and the text reader all walk frmMain in the same nested order:
''' top-level controls, group boxes, the pages of a tab control inside a group box, and panels on
''' those pages. The text reader relies on that order and on the per-type checks to match each line
''' with the control that wrote it. The binary reader clears the form before filling the controls it
''' knows, and the binary writer fills the same byte positions in the opposite direction.
''' </summary>
Module ModComun
    ''' <summary>
    ''' Resets the input controls to blank, unticked, unselected or zero. Controls named
    ''' chkActivarLog, txtLog, JCBoxComs, nudTimeOut and nudMaxReintentos keep their values wherever
    ''' a name check appears. DataGridView rows are cleared only for grids placed directly on the
    ''' form.
    ''' </summary>
    Public Sub Borrar_Formulario()
        Try
            ' Ctl and the nested loop variables come from untyped control collections, so members
            ' such as checked, text and selecteditem are resolved at run time. A misspelt member
            ' therefore fails only when it is reached, and it ends in the Catch.
            For Each Ctl In frmMain.Controls
                ' Group boxes are opened to walk their children. Every other top-level control
                ' goes to the ElseIf chain at the bottom, so a top-level control is handled as at
                ' most one type.
                If TypeOf Ctl Is GroupBox Then
                    For Each Ctl2 In Ctl.Controls
                        If TypeOf Ctl2 Is CheckBox And Ctl2.name <> "chkActivarLog" Then
                            Ctl2.checked = False
                        End If
                        If TypeOf Ctl2 Is TextBox And Ctl2.name <> "txtLog" Then
                            Ctl2.text = ""
                        End If
                        If TypeOf Ctl2 Is MaskedTextBox Then
                            Ctl2.text = ""
                        End If
                        If TypeOf Ctl2 Is ComboBox And Ctl2.name <> "JCBoxComs" Then
                            Ctl2.selecteditem = Nothing
                        End If
                        If TypeOf Ctl2 Is RadioButton Then
                            Ctl2.checked = False
                        End If
                        If TypeOf Ctl2 Is NumericUpDown And Ctl2.name <> "nudTimeOut" And Ctl2.name <> "nudMaxReintentos" Then
                            ' Numeric boxes are reset through their Text property rather than
                            ' Value, here and at every deeper level.
                            Ctl2.text = 0
                        End If
                        ' A tab control's children are its pages, so Ctl3 is a page and Ctl4 is
                        ' each control on it. Panels on a page are opened one more level, and
                        ' nothing deeper than that is visited.
                        If TypeOf Ctl2 Is TabControl Then
                            For Each Ctl3 In Ctl2.controls
                                For Each Ctl4 In Ctl3.controls
                                    If TypeOf Ctl4 Is RadioButton Then
                                        Ctl4.checked = False
                                    End If
                                    If TypeOf Ctl4 Is NumericUpDown And Ctl4.name <> "nudTimeOut" And Ctl4.name <> "nudMaxReintentos" Then
                                        Ctl4.text = 0
                                    End If
                                    If TypeOf Ctl4 Is CheckBox And Ctl4.name <> "chkActivarLog" Then
                                        Ctl4.checked = False
                                    End If
                                    If TypeOf Ctl4 Is TextBox And Ctl4.name <> "txtLog" Then
                                        Ctl4.text = ""
                                    End If
                                    If TypeOf Ctl4 Is MaskedTextBox Then
                                        Ctl4.text = ""
                                    End If
                                    If TypeOf Ctl4 Is ComboBox And Ctl4.name <> "JCBoxComs" Then
                                        Ctl4.selecteditem = Nothing
                                    End If
                                    If TypeOf Ctl4 Is Panel Then
                                        For Each Ctl5 In Ctl4.controls
                                            If TypeOf Ctl5 Is RadioButton Then
                                                Ctl5.checked = False
                                            End If
                                            If TypeOf Ctl5 Is CheckBox And Ctl5.name <> "chkActivarLog" Then
                                                Ctl5.checked = False
                                            End If
                                            If TypeOf Ctl5 Is TextBox And Ctl5.name <> "txtLog" Then
                                                Ctl5.text = ""
                                            End If
                                            If TypeOf Ctl5 Is MaskedTextBox Then
                                                Ctl5.text = ""
                                            End If
                                            ' Inside a panel, numeric boxes are zeroed with no
                                            ' name exceptions, unlike at the levels above.
                                            If TypeOf Ctl5 Is NumericUpDown Then
                                                'no seteamos el control porque luego tendría que leerlo con un if
                                                Ctl5.text = 0
                                            End If
                                        Next
                                    End If
                                Next
                            Next
                        End If
                    Next
                Else
                    ' The top level also clears DataGridView rows, which no deeper level does and
                    ' which neither file format stores.
                    If TypeOf Ctl Is CheckBox And Ctl.name <> "chkActivarLog" Then
                        Ctl.checked = False
                    ElseIf TypeOf Ctl Is TextBox And Ctl.name <> "txtLog" Then
                        Ctl.text = ""
                    ElseIf TypeOf Ctl Is MaskedTextBox Then
                        Ctl.text = ""
                    ElseIf TypeOf Ctl Is ComboBox And Ctl.name <> "JCBoxComs" Then
                        Ctl.selecteditem = Nothing
                    ElseIf TypeOf Ctl Is RadioButton Then
                        Ctl.checked = False
                    ElseIf TypeOf Ctl Is NumericUpDown And Ctl.name <> "nudTimeOut" And Ctl.name <> "nudMaxReintentos" Then
                        Ctl.text = 0
                    ElseIf TypeOf Ctl Is DataGridView Then
                        Ctl.rows.clear()
                    End If
                End If
            Next
        Catch ex As Exception
            ' An exception stops the walk part-way, so controls visited before the failure stay
            ' cleared and the rest keep their values.
            MsgBox(ex.Message, , "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the form to a text file that LeerParametrosDeArchivo can read back. It returns True
    ''' after writing and False after a caught error. Cancelling the dialog leaves through Exit
    ''' Function, which also yields False, the default for Boolean.
    ''' </summary>
    Function EscribirParametrosEnArchivo() As Boolean
        Try
            Const cEXTENSION As String = "mmbtsk"
            Dim Ruta As String = ""
            frmMain.SaveFileDialog1.FileName = ""
            frmMain.SaveFileDialog1.Filter = "txt files (*." & cEXTENSION & ")|*." & cEXTENSION & "|All files (*.*)|*.*"
            ' The dialog starts in the user's desktop folder; the same folder is used when
            ' reading.
            frmMain.SaveFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            If frmMain.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                Ruta = frmMain.SaveFileDialog1.FileName
            Else
                Exit Function
            End If

            ' The first line carries the program's Version value, which VersionValidaDeFichero
            ' compares when the file is loaded. Each control then adds exactly one line: a ticked
            ' box gives "#True", and a numeric box showing 5 gives "#5".
            Dim cadena As String = "Version: " & Version & vbCrLf
            ' Constructing the StreamWriter with a path creates the chosen file, or overwrites it
            ' if it already exists.
            Dim sw As New IO.StreamWriter(Ruta)
            For Each Ctl In frmMain.Controls
                If TypeOf Ctl Is GroupBox Then
                    For Each Ctl2 In Ctl.Controls
                        ' Lines are matched to controls only by position. Adding, removing or
                        ' reordering a control on the form, or changing a type check here without
                        ' the same change in the reader, shifts every later value onto the wrong
                        ' control.
                        If TypeOf Ctl2 Is CheckBox Then
                            cadena = cadena & "#" & Ctl2.checked.ToString & vbCrLf
                        End If
                        ' At group-box level txtLog is left out. The reader skips it at this level
                        ' too, so both sides stay aligned here.
                        If TypeOf Ctl2 Is TextBox AndAlso Ctl2.name <> "txtLog" Then
                            cadena = cadena & "#" & Ctl2.Text & vbCrLf
                        End If
                        If TypeOf Ctl2 Is MaskedTextBox Then
                            cadena = cadena & "#" & Ctl2.text & vbCrLf
                        End If
                        If TypeOf Ctl2 Is ComboBox Then
                            ' A combo with nothing selected gives Nothing. Concatenated into the
                            ' text, that becomes an empty string, so the line is just "#".
                            cadena = cadena & "#" & Ctl2.selecteditem & vbCrLf
                        End If
                        If TypeOf Ctl2 Is RadioButton Then
                            cadena = cadena & "#" & Ctl2.checked.ToString & vbCrLf
                        End If
                        If TypeOf Ctl2 Is NumericUpDown Then
                            cadena = cadena & "#" & Ctl2.text & vbCrLf
                        End If
                        ' On tab pages and inside panels, text boxes are written without a name
                        ' check.
                        If TypeOf Ctl2 Is TabControl Then
                            For Each Ctl3 In Ctl2.controls
                                For Each Ctl4 In Ctl3.controls
                                    If TypeOf Ctl4 Is RadioButton Then
                                        cadena = cadena & "#" & Ctl4.checked.ToString & vbCrLf
                                    End If
                                    If TypeOf Ctl4 Is NumericUpDown Then
                                        cadena = cadena & "#" & Ctl4.text & vbCrLf
                                    End If
                                    If TypeOf Ctl4 Is TextBox Then
                                        cadena = cadena & "#" & Ctl4.text & vbCrLf
                                    End If
                                    If TypeOf Ctl4 Is MaskedTextBox Then
                                        cadena = cadena & "#" & Ctl4.text & vbCrLf
                                    End If
                                    If TypeOf Ctl4 Is ComboBox Then
                                        cadena = cadena & "#" & Ctl4.selecteditem & vbCrLf
                                    End If
                                    If TypeOf Ctl4 Is Panel Then
                                        For Each Ctl5 In Ctl4.controls
                                            If TypeOf Ctl5 Is RadioButton Then
                                                cadena = cadena & "#" & Ctl5.checked.ToString & vbCrLf
                                            End If
                                            If TypeOf Ctl5 Is TextBox Then
                                                cadena = cadena & "#" & Ctl5.text & vbCrLf
                                            End If
                                            If TypeOf Ctl5 Is MaskedTextBox Then
                                                cadena = cadena & "#" & Ctl5.text & vbCrLf
                                            End If
                                            If TypeOf Ctl5 Is ComboBox Then
                                                cadena = cadena & "#" & Ctl5.selecteditem & vbCrLf
                                            End If
                                            If TypeOf Ctl5 Is NumericUpDown Then
                                                cadena = cadena & "#" & Ctl5.text & vbCrLf
                                            End If
                                        Next
                                    End If
                                Next
                            Next
                        End If
                    Next

                Else
                    ' Top-level controls go through an ElseIf chain in the same type order as the
                    ' reader's chain.
                    If TypeOf Ctl Is CheckBox Then
                        cadena = cadena & "#" & Ctl.checked.ToString & vbCrLf
                    ElseIf TypeOf Ctl Is TextBox Then
                        cadena = cadena & "#" & Ctl.Text & vbCrLf
                    ElseIf TypeOf Ctl Is MaskedTextBox Then
                        cadena = cadena & "#" & Ctl.text & vbCrLf
                    ElseIf TypeOf Ctl Is ComboBox Then
                        cadena = cadena & "#" & Ctl.selecteditem & vbCrLf
                    ElseIf TypeOf Ctl Is RadioButton Then
                        cadena = cadena & "#" & Ctl.checked.ToString & vbCrLf
                    ElseIf TypeOf Ctl Is NumericUpDown Then
                        cadena = cadena & "#" & Ctl.text & vbCrLf
                    End If
                End If
            Next
            ' WriteLine adds one more line break after the final vbCrLf, so the file ends with an
            ' empty line. The reader's Split turns that into a trailing entry that no control
            ' consumes.
            sw.WriteLine(cadena)
            sw.Close()
            MsgBox("Fichero almacenado correctamente", MsgBoxStyle.Information)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, , "Error al guardar los datos en fichero.")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads a file written by EscribirParametrosEnArchivo back into the form. It returns True only
    ''' when every control has been assigned. It yields False when the dialog is cancelled, when the
    ''' version check refuses the file, and, through the Boolean default, when an exception is
    ''' caught.
    ''' </summary>
    Function LeerParametrosDeArchivo(Optional ByVal LlamadaMenu As Boolean = False) As Boolean
        Dim Ruta As String
        Try
            Ruta = ""
            frmMain.OpenFileDialog1.Filter = "Leer (*.mmbtsk)|*.mmbtsk|All files (*.*)|*.*"
            frmMain.OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            frmMain.OpenFileDialog1.FileName = ""
            If frmMain.OpenFileDialog1.ShowDialog = DialogResult.OK Then
                Ruta = frmMain.OpenFileDialog1.FileName
            Else
                Return False
            End If

            ' The version check opens the file separately and may ask the user whether to
            ' continue. A No skips the whole load.
            If VersionValidaDeFichero(Ruta) Then
                Dim sr As New IO.StreamReader(Ruta)
                ' Every "#" is removed, not only the line prefixes, so a "#" typed inside a text
                ' value does not come back. The text is then split on CRLF, giving one entry per
                ' line.
                Dim aux() As String = Split(sr.ReadToEnd.Replace("#", ""), vbCrLf)
                sr.Close()

                Dim i As Integer = 0
                ' When the first entry is the version line, reading starts at entry 1. For
                ' example, "Version: 2", "#True" gives aux(1) = "True" for the first control. A
                ' file without that line starts at entry 0.
                If InStr(aux(0), "Version:") > 0 Then
                    i += 1
                End If
                For Each Ctl In frmMain.Controls
                    If TypeOf Ctl Is GroupBox Then
                        For Each Ctl2 In Ctl.Controls
                            If TypeOf Ctl2 Is CheckBox Then
                                ' Assigning the string "True" or "False" to checked relies on
                                ' run-time conversion to Boolean. A line that cannot convert
                                ' raises an exception and ends in the Catch.
                                Ctl2.checked = aux(i)
                                i += 1
                            End If
                            If TypeOf Ctl2 Is TextBox AndAlso (Ctl2.name <> "txtLog") Then
                                Ctl2.text = aux(i)
                                i += 1
                            End If
                            If TypeOf Ctl2 Is MaskedTextBox Then
                                Ctl2.text = aux(i)
                                i += 1
                            End If
                            If TypeOf Ctl2 Is ComboBox Then
                                ' The saved text is assigned as the selected item and is matched
                                ' against the combo's entries.
                                Ctl2.selecteditem = aux(i)
                                i += 1
                            End If
                            If TypeOf Ctl2 Is RadioButton Then
                                Ctl2.checked = aux(i)
                                i += 1
                            End If
                            If TypeOf Ctl2 Is NumericUpDown Then
                                Ctl2.text = aux(i)
                                i += 1
                            End If
                            If TypeOf Ctl2 Is TabControl Then
                                For Each Ctl3 In Ctl2.controls
                                    For Each Ctl4 In Ctl3.controls
                                        If TypeOf Ctl4 Is RadioButton Then
                                            Ctl4.checked = aux(i)
                                            i += 1
                                        End If
                                        If TypeOf Ctl4 Is NumericUpDown Then
                                            Ctl4.text = aux(i)
                                            i += 1
                                        End If
                                        ' At tab-page level the reader skips txtLog, while the
                                        ' writer's tab-page loop has no such check. Both sides
                                        ' must agree at every level for later lines to land on the
                                        ' right controls.
                                        If TypeOf Ctl4 Is TextBox AndAlso (Ctl4.name <> "txtLog") Then
                                            Ctl4.text = aux(i)
                                            i += 1
                                        End If
                                        If TypeOf Ctl4 Is MaskedTextBox Then
                                            Ctl4.text = aux(i)
                                            i += 1
                                        End If
                                        If TypeOf Ctl4 Is ComboBox Then
                                            Ctl4.selecteditem = aux(i)
                                            i += 1
                                        End If
                                        If TypeOf Ctl4 Is Panel Then
                                            For Each Ctl5 In Ctl4.controls
                                                If TypeOf Ctl5 Is RadioButton Then
                                                    Ctl5.checked = aux(i)
                                                    i += 1
                                                End If
                                                ' Inside panels no names are excluded, which mirrors
                                                ' the writer's panel loop.
                                                If TypeOf Ctl5 Is TextBox Then
                                                    Ctl5.text = aux(i)
                                                    i += 1
                                                End If
                                                If TypeOf Ctl5 Is MaskedTextBox Then
                                                    Ctl5.text = aux(i)
                                                    i += 1
                                                End If
                                                If TypeOf Ctl5 Is ComboBox Then
                                                    Ctl5.selecteditem = aux(i)
                                                    i += 1
                                                End If
                                                If TypeOf Ctl5 Is NumericUpDown Then
                                                    Ctl5.text = aux(i)
                                                    i += 1
                                                End If
                                            Next
                                        End If
                                    Next
                                Next
                            End If
                        Next

                    Else
                        ' The top-level ElseIf chain consumes one entry per matching control, in
                        ' the writer's order.
                        If TypeOf Ctl Is CheckBox Then
                            Ctl.checked = aux(i)
                            i += 1
                        ElseIf TypeOf Ctl Is TextBox Then
                            Ctl.text = aux(i)
                            i += 1
                        ElseIf TypeOf Ctl Is MaskedTextBox Then
                            Ctl.text = aux(i)
                            i += 1
                        ElseIf TypeOf Ctl Is ComboBox Then
                            Ctl.selecteditem = aux(i)
                            i += 1
                        ElseIf TypeOf Ctl Is RadioButton Then
                            Ctl.checked = aux(i)
                            i += 1
                        ElseIf TypeOf Ctl Is NumericUpDown Then
                            Ctl.text = aux(i)
                            i += 1
                        End If
                    End If
                Next
                ' Entries left over after the last control, such as the trailing empty line, are
                ' ignored. A file with fewer lines than controls makes aux(i) go out of range; the
                ' Catch then reports it, and the controls assigned before that point keep their
                ' new values.
                Return True
            Else
                'Si no es válida la versión no continuamos leyendo
            End If
        Catch ex As Exception
            ' After this message the function ends without a Return, so it yields False.
            MsgBox(ex.Message, , "Error al leer los datos de fichero.")
        End Try
    End Function
    ''' <summary>
    ''' Reads only the first line of the file and strips the "Version: " text. For example,
    ''' "Version: 1.0" becomes "1.0", which is then compared with the program's Version. It returns
    ''' True on a match or when the user accepts a mismatch, and False when the user declines. It
    ''' also yields False, through the Boolean default, when reading fails. An empty file makes
    ''' ReadLine return Nothing, so the Replace call fails and lands in the Catch.
    ''' </summary>
    Function VersionValidaDeFichero(ByVal File As String) As Boolean
        Try
            Dim sr As New IO.StreamReader(File)
            Dim NumVersion As String = sr.ReadLine
            sr.Close()
            ' Only the exact text "Version: " is removed. A first line without it is compared
            ' whole, so the user is asked whether to continue.
            NumVersion = NumVersion.Replace("Version: ", "")
            If NumVersion <> Version Then
                If MsgBox("El archivo que trata de importar no se corresponde con la versión actual del programa. Pueden producirse conflictos. ¿Desea continuar importando?", vbYesNo + vbInformation) = vbYes Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "Error al determinar si la versión del fichero es válida.")
        End Try
    End Function
    ''' <summary>
    ''' Loads a binary parameter file laid out as three header bytes, the parameter block and one
    ''' checksum byte. Files produced by EscribirFicheroIridium are 133 bytes long, which leaves a
    ''' 129-byte block. The header and checksum are checked before any control is touched.
    ''' </summary>
    Public Sub LeerFicheroIridium()
        Try
            Dim Ruta As String = ""
            Dim val As Integer
            Dim checksumCalculado As Integer
            Dim checksum As Integer
            Dim MiFloat As Single
            frmMain.OpenFileDialog1.Filter = "Files (*.sbd)|*.sbd|All files (*.*)|*.*"
            frmMain.OpenFileDialog1.FileName = ""
            If frmMain.OpenFileDialog1.ShowDialog = DialogResult.OK Then
                Ruta = frmMain.OpenFileDialog1.FileName
            Else
                ' A cancelled dialog is reported as a wrong file, and nothing is changed.
                MsgBox("Seleccione un fichero correcto .sbd", vbInformation)
                Exit Sub
            End If
            'Copio el fichero sobre un vector
            Dim openStream As IO.Stream = IO.File.OpenRead(Ruta)
            Dim FileLength As Long = FileLen(Ruta)
            Dim lector As New IO.BufferedStream(openStream)
            ' The byte array is sized to the file length reported by FileLen, and the whole file
            ' is read into it in one Read call.
            Dim BytesFichero(FileLength - 1) As Byte
            lector.Read(BytesFichero, 0, FileLength)
            lector.Close()

            ' The parameter block starts after the header and stops before the checksum, so its
            ' length is FileLength - 4. For a 133-byte file that means file bytes 3..131, with
            ' ParametersVector(0) being file byte 3.
            Dim ParametersVector() As Byte = ExtraerSubVector(BytesFichero, 3, (FileLength - 3 - 1))

            ' The first three bytes, read as ASCII, must match the expected header text, or the
            ' file is rejected.
            If System.Text.Encoding.ASCII.GetString(ExtraerSubVector(BytesFichero, 0, 3)) <> "PMT" Then
                MsgBox("El fichero no es compatible o no lleva la cabecera esperada", vbInformation)
                Exit Sub
            End If
            'Compruebo el checksum del fichero
            checksum = BytesFichero(FileLength - 1)
            checksumCalculado = 255 'valor inicial que luego se va haceindo XOR
            ' The checksum runs over every byte except the last one, header included, starting
            ' from 255. For example, bytes 0x01 and 0x02 give 0xFF Xor 0x01 = 0xFE, and then 0xFE
            ' Xor 0x02 = 0xFC.
            For val = 0 To FileLength - 2
                checksumCalculado = checksumCalculado Xor BytesFichero(val)
            Next
            ' A mismatch stops the load before Borrar_Formulario runs, so the form keeps its
            ' current values.
            If checksumCalculado <> checksum Then
                MsgBox("Error de checksum", vbInformation)
                Exit Sub
            End If
            'Si llego aquí, el fichero es válido y el checksum correcto

            '####Recupero los parámetros del vector
            'Veo si existe algún parámetro que aún no se ha configurado. Normalmente sucede si se actualiza la aplicación.
            Borrar_Formulario()
            ' Single-byte fields are clamped to a limit before assignment. A value outside a
            ' control's own Minimum..Maximum still throws, which ends in the Catch with the
            ' earlier fields already set and the later ones left cleared.
            With frmMain
                'Actualización horaria D5
                If ParametersVector(0) > 99 Then .nudActualizacionHoraria.Value = 99 Else .nudActualizacionHoraria.Value = ParametersVector(0)
                'Alarma de batería baja D9
                val = ParametersVector(1) * 256 + ParametersVector(2)
                ' Two-byte fields are big-endian, high byte first. For example, 0x27 and 0x10 give
                ' 39*256 + 16 = 10000, which is clamped to 9999.
                If val > 9999 Then val = 9999
                ' The writer converts this text back with ConvertirDecimalEntero using the same
                ' (2, 2) arguments. Each field's argument pair must stay identical on both sides.
                .txtAlarmaBateriaBaja.Text = Mod_Funciones.ConvertirEnteroDecimal(val, 2, 2)
                'Alarmas de sobrecorriente D11
                val = ParametersVector(3) * 256 + ParametersVector(4)
                If val > 999 Then val = 999
                .txtAlarmaSobrecorriente.Text = Mod_Funciones.ConvertirEnteroDecimal(val, 2, 2)
                'Reset modulo Iridium - Alarmas D12
                val = ParametersVector(5) * 256 + ParametersVector(6)
                If val > 999 Then val = 999
                ' The reset fields use the (2, 1) argument pair here and in the writer.
                .txtResetIridium1.Text = Mod_Funciones.ConvertirEnteroDecimal(val, 2, 1)
                val = ParametersVector(7) * 256 + ParametersVector(8)
                If val > 999 Then val = 999
                .txtResetIridium2.Text = Mod_Funciones.ConvertirEnteroDecimal(val, 2, 1)
                'resets modems tsunami D13
                val = ParametersVector(9) * 256 + ParametersVector(10)
                If val > 999 Then val = 999
                .txtResetMF12.Text = Mod_Funciones.ConvertirEnteroDecimal(val, 2, 1)

                val = ParametersVector(11) * 256 + ParametersVector(12)
                If val > 999 Then val = 999
                .txtResetAIS.Text = Mod_Funciones.ConvertirEnteroDecimal(val, 2, 1)

                val = ParametersVector(13) * 256 + ParametersVector(14)
                If val > 999 Then val = 999
                .txtResetHIPAP.Text = Mod_Funciones.ConvertirEnteroDecimal(val, 2, 1)

                'resets módulos Iridium - Manual D14
                If ParametersVector(15) > 240 Then .nudResetModulosIridium.Value = 240 Else .nudResetModulosIridium.Value = ParametersVector(15)
                'Timeout modulo Iridium D15
                If ParametersVector(16) > 99 Then .nudTimeoutIridium.Value = 99 Else .nudTimeoutIridium.Value = ParametersVector(16)
                'Tiempo máximo sin comunicación modulo Iridium D16
                If ParametersVector(17) > 99 Then .nudTMaxSinIridium.Value = 99 Else .nudTMaxSinIridium.Value = ParametersVector(17)
                'Máxima cantidad de mensajes por día Iridium D17
                If ParametersVector(18) > 99 Then .nudMaxmensajesDia.Value = 99 Else .nudMaxmensajesDia.Value = ParametersVector(18)
                'Filtro de detección primer modem Tsunami D18
                If ParametersVector(19) > 10 Then .nudFiltroDeteccionDia.Value = 10 Else .nudFiltroDeteccionDia.Value = ParametersVector(19)
                'Dirección modem Tsunami D19
                val = ParametersVector(20) * 256 + ParametersVector(21)
                ' An address outside 1000..65535 is replaced by 1000 and shown in red, so the
                ' substitution is visible. A valid address sets the colour back to black, undoing
                ' a red left by an earlier load.
                If val < 1000 Or val > 65535 Then
                    val = 1000 : .nudDireccionCnode.ForeColor = Color.Red
                Else
                    .nudDireccionCnode.ForeColor = Color.Black
                End If
                .nudDireccionCnode.Value = val
                'Tiempo máximo sin recibir datos modem Tsunami D20
                If ParametersVector(22) > 99 Then .nudTMaxSinrecibirCnode.Value = 99 Else .nudTMaxSinrecibirCnode.Value = ParametersVector(22)
                'Hora Envío Datos D22
                If ParametersVector(23) < 24 Then .nudHoraEnvioD0.Value = ParametersVector(23) Else .nudHoraEnvioD0.Value = 0
                'Minuto Envío Datos D27
                If ParametersVector(24) < 60 Then .nudMinutoEnvioD0.Value = ParametersVector(24) Else .nudMinutoEnvioD0.Value = 0
                'Cantidad de Tramas que se recuperan mediante el Telemando D28
                If ParametersVector(25) <= 1 Then .cboxCantidadTramasD1.SelectedIndex = ParametersVector(25) Else .cboxCantidadTramasD1.SelectedIndex = If(ParametersVector(25) = 3, 0, 1)
                'Minutos de Timeout de un Telemando D29
                .nudMinutosTimeoutTelemando.Value = ParametersVector(26)
                'Latitud de Origen Grados Sexagesimales D30
                Dim miVector(3) As Byte
                ' Bytes 27..30 are copied into a four-byte array and decoded by
                ' BitConverter.ToSingle in the machine's byte order. This matches the
                ' BitConverter.GetBytes call in the writer.
                miVector(0) = ParametersVector(27)
                miVector(1) = ParametersVector(28)
                miVector(2) = ParametersVector(29)
                miVector(3) = ParametersVector(30)
                MiFloat = BitConverter.ToSingle(miVector, 0)
                ' A latitude above 90 blanks the control instead of setting it. The writer turns a
                ' blank latitude into the default &H5B, which is 91, so such a value reads back as
                ' blank again. Only the upper limit is checked here.
                If MiFloat > 90 Then .nudGradosLatitudOrigen.ResetText() Else .nudGradosLatitudOrigen.Value = MiFloat
                'Longitud de Origen Grados Sexagesimales D31
                miVector(0) = ParametersVector(31)
                miVector(1) = ParametersVector(32)
                miVector(2) = ParametersVector(33)
                miVector(3) = ParametersVector(34)
                MiFloat = BitConverter.ToSingle(miVector, 0)
                ' The same rule applies to longitude with a limit of 180. The writer's blank
                ' default is &HB5, which is 181, so it also reads back as blank.
                If MiFloat > 180 Then .nudGradosLongitudOrigen.ResetText() Else .nudGradosLongitudOrigen.Value = MiFloat
                'Radio del Borneo en Metros D32
                .nudMetrosBorneo.Value = ParametersVector(35) * 256 + ParametersVector(36)
                'Frecuencia Máxima de Envíos de Tramas de Alarma por Hora D33
                .nudFrecPrimeraHoraAlarma.Value = ParametersVector(37)
                'Frecuencia Máxima de Envíos de Tramas de Alarma por Hora D34
                .nudFrecEnvioAlarma.Value = ParametersVector(38) * 256 + ParametersVector(39)
                'Radio del Borneo Máximo (Metros) D35
                .nudRadioBorneoMaximo.Value = ParametersVector(40) * 256 + ParametersVector(41)

                ' Bytes 122..127 hold the hardware version, the firmware version, a big-endian
                ' serial number and a date made of two bytes joined with "-". For example, bytes 3
                ' and 21 show as "3-21". Bytes 42..121 are not read.
                .txtVersionHardware.Text = ParametersVector(122)
                .txtVersionFirmware.Text = ParametersVector(123)
                val = ParametersVector(124) * 256 + ParametersVector(125)
                .txtNumSerie.Text = val
                .txtmmbFechaFabricacion.Text = ParametersVector(126) & "-" & ParametersVector(127)
            End With
        Catch ex As Exception
            ' The exception text is appended to the message. Fields assigned before the failure
            ' keep their new values.
            MsgBox("El formato de fichero no válido" & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the 133-byte binary file that LeerFicheroIridium reads. The same byte positions and
    ''' two-byte splits are used on both sides.
    ''' </summary>
    Public Sub EscribirFicheroIridium()
        Try
            Dim Ruta As String = ""
            Dim val As Integer
            frmMain.SaveFileDialog1.FileName = ""
            frmMain.SaveFileDialog1.Filter = "txt files (*.sbd)|*.sbd|All files (*.*)|*.*"
            If frmMain.SaveFileDialog1.ShowDialog = DialogResult.OK Then
                Ruta = frmMain.SaveFileDialog1.FileName
            Else
                Exit Sub
            End If
            ' miVector(128) declares 129 bytes, indices 0..128. Only bytes 0..41 and 122..127 are
            ' filled; every other byte stays zero.
            Dim miVector(128) As Byte 'Longitud típica de la trama en parámetros
            With frmMain
                '##### Trama ordenada según el nuevo programa  
                'D5 Actualización horaria (1 byte hexadecimal)
                miVector(0) = .nudActualizacionHoraria.Value
                'D9 Alarma de batería Baja (4 digitos fijos BCD)
                val = Mod_Funciones.ConvertirDecimalEntero(.txtAlarmaBateriaBaja.Text, 2, 2)
                ' Each two-byte field is split as high = val \ 256 and low = val Mod 256. For
                ' example, 1000 becomes 3 and 232, which the reader rebuilds as 3*256 + 232.
                ' Storing a part above 255 in a Byte throws, which ends in the Catch.
                miVector(1) = val \ 256
                miVector(2) = val Mod 256
                'D11 Alarmas de sobrecorriente (4 digitos fijos BCD)
                val = Mod_Funciones.ConvertirDecimalEntero(.txtAlarmaSobrecorriente.Text, 2, 2)
                miVector(3) = val \ 256
                miVector(4) = val Mod 256
                'D12 Reset modulo Iridium - Alarmas (4 digitos fijos BCD)
                val = Mod_Funciones.ConvertirDecimalEntero(.txtResetIridium1.Text, 2, 1)
                miVector(5) = val \ 256
                miVector(6) = val Mod 256

                val = Mod_Funciones.ConvertirDecimalEntero(.txtResetIridium2.Text, 2, 1)
                miVector(7) = val \ 256
                miVector(8) = val Mod 256
                'D13 resets modems tsunami (4 Bytes)
                val = Mod_Funciones.ConvertirDecimalEntero(.txtResetMF12.Text, 2, 1)
                miVector(9) = val \ 256
                miVector(10) = val Mod 256

                val = Mod_Funciones.ConvertirDecimalEntero(.txtResetAIS.Text, 2, 1)
                miVector(11) = val \ 256
                miVector(12) = val Mod 256

                val = Mod_Funciones.ConvertirDecimalEntero(.txtResetHIPAP.Text, 2, 1)
                miVector(13) = val \ 256
                miVector(14) = val Mod 256
                'D14 resets módulos Iridium - Manual (1 byte)
                miVector(15) = .nudResetModulosIridium.Value
                'D15 Timeout modulo Iridium (1 byte)
                miVector(16) = .nudTimeoutIridium.Value
                'D16 Tiempo máximo sin comunicación modulo Iridium (1 byte)
                miVector(17) = .nudTMaxSinIridium.Value
                'D17 Máxima cantidad de mensajes por día Iridium (1 byte)
                miVector(18) = .nudMaxmensajesDia.Value
                'D18 Filtro de detección primer modem Tsunami (1 byte)
                miVector(19) = .nudFiltroDeteccionDia.Value
                'D19 Dirección modem Tsunami (2 bytes)
                miVector(20) = .nudDireccionCnode.Value \ 256
                ' Numeric values stored in single bytes or byte halves go through a
                ' Decimal-to-Byte conversion. A value above 255 throws OverflowException, and a
                ' fractional value is rounded.
                miVector(21) = .nudDireccionCnode.Value Mod 256
                'D20 Tiempo máximo sin recibir datos modem Tsunami (1 byte)
                miVector(22) = .nudTMaxSinrecibirCnode.Value
                'D22 Hora Envío Datos (1 byte)
                miVector(23) = .nudHoraEnvioD0.Value
                'D27 Minuto Envío Datos (1 byte)
                miVector(24) = .nudMinutoEnvioD0.Value
                'D28 Cantidad de Tramas que se recuperan mediante el Telemando (1 byte)
                miVector(25) = .cboxCantidadTramasD1.SelectedItem
                'D29 Minutos de Timeout de un Telemando (1 byte)
                miVector(26) = .nudMinutosTimeoutTelemando.Value
                'D30 Latitud de Origen Grados Sexagesimales (4 bytes)
                Dim MiFloat As Single
                Dim bytArr As Byte()
                Dim MiDec As Decimal
                ' A blank latitude box, as the reader leaves it for values over 90, is written as
                ' the default instead of a Value.
                If .nudGradosLatitudOrigen.Text.Length = 0 Then
                    MiDec = &H5B 'DEFAULT
                Else
                    MiDec = .nudGradosLatitudOrigen.Value
                End If
                ' The Decimal is narrowed to Single, a four-byte float, before its bytes are taken
                ' in machine order for bytes 27..30.
                MiFloat = MiDec
                bytArr = BitConverter.GetBytes(MiFloat)
                miVector(27) = bytArr(0)
                miVector(28) = bytArr(1)
                miVector(29) = bytArr(2)
                miVector(30) = bytArr(3)

                'D31 Longitud de Origen Grados Sexagesimales (4 bytes)
                If .nudGradosLongitudOrigen.Text.Length = 0 Then
                    MiDec = &HB5 'DEFAULT
                Else
                    MiDec = .nudGradosLongitudOrigen.Value
                End If
                MiFloat = MiDec
                bytArr = BitConverter.GetBytes(MiFloat)
                miVector(31) = bytArr(0)
                miVector(32) = bytArr(1)
                miVector(33) = bytArr(2)
                miVector(34) = bytArr(3)
                'D32 Radio del Borneo en Metros (2 bytes)
                miVector(35) = .nudMetrosBorneo.Value \ 256
                miVector(36) = .nudMetrosBorneo.Value Mod 256
                'D33 Frecuencia Máxima de Envíos de Tramas de Alarma por Hora (1 byte)
                miVector(37) = .nudFrecPrimeraHoraAlarma.Value
                'D34 Frecuencia Máxima de Envíos de Tramas de Alarma por Hora (2 bytes)
                miVector(38) = .nudFrecEnvioAlarma.Value \ 256
                miVector(39) = .nudFrecEnvioAlarma.Value Mod 256
                'D35 Radio del Borneo Máximo (Metros) (2 bytes)
                miVector(40) = .nudRadioBorneoMaximo.Value \ 256
                miVector(41) = .nudRadioBorneoMaximo.Value Mod 256

                ' Each of bytes 122..127 is filled only when its box holds numeric text; otherwise
                ' it stays zero. Numeric text above 255 still fails in the Byte conversion.
                If IsNumeric(.txtVersionHardware.Text) Then miVector(122) = .txtVersionHardware.Text
                If IsNumeric(.txtVersionFirmware.Text) Then miVector(123) = .txtVersionFirmware.Text
                ' In a single-line If, every statement after the colons also depends on the
                ' condition, so the serial number is split only when it is numeric.
                If IsNumeric(.txtNumSerie.Text) Then val = .txtNumSerie.Text : miVector(124) = val \ 256 : miVector(125) = val Mod 256
                ' InStr returns the position of "-", and any nonzero position counts as True. The
                ' first two parts go to bytes 126 and 127, so "3-21" becomes 3 and 21; any further
                ' parts are dropped.
                If InStr(.txtmmbFechaFabricacion.Text, "-") Then
                    Dim f() = Split(.txtmmbFechaFabricacion.Text, "-")
                    miVector(126) = f(0)
                    miVector(127) = f(1)
                End If
            End With

            Dim ComandoConCabecera() As Byte
            Dim indice As Integer
            Dim miComando() As Byte = {&H50, &H4D, &H54} 'Cabecera de los bytes hexadecimales
            ' ReDim(2 + 129 + 1) gives 133 elements. The three header bytes take indices 0..2, the
            ' block takes 3..131, and the checksum takes 132.
            ReDim ComandoConCabecera(2 + miVector.Length + 1)
            Array.Copy(miComando, 0, ComandoConCabecera, 0, 3)
            Array.Copy(miVector, 0, ComandoConCabecera, 3, miVector.Length)
            'Calculamos el checksum, se hace mediante XOR entre los datos+Cabecera
            Dim XORr As Integer
            ' The checksum uses the reader's rule: 255 XORed with bytes 0..131, header included.
            ' XOR of byte values never exceeds 255, so the result fits in the last byte.
            XORr = 255
            For indice = 0 To ComandoConCabecera.Length - 2
                XORr = XORr Xor ComandoConCabecera(indice)
            Next
            ComandoConCabecera(ComandoConCabecera.Length - 1) = XORr 'Asignamos el Checksum al ultimo byte del comando

            'Primero escribimos el fichero en el disco duro
            Dim flujo As New IO.FileStream(Ruta, IO.FileMode.Create, IO.FileAccess.Write)
            Dim br As New IO.BinaryWriter(flujo)
            ' BinaryWriter.Write with a Byte writes exactly one byte, so the file is the 133 bytes
            ' of the array and nothing more.
            For index As Integer = 0 To ComandoConCabecera.Length - 1
                br.Write(ComandoConCabecera(index))
            Next
            br.Close()
            flujo.Close()
            MsgBox("Fichero almacenado correctamente", vbInformation)
        Catch ex As Exception

            ' Err.Description carries the same text as ex.Message. The added wording blames a
            ' parameter for every failure, including errors while writing the file.
            MsgBox(Err.Description & vbCrLf & "Uno de los parámetros no esta correctamente configurado", vbInformation)
        End Try
    End Sub
    ''' <summary>
    ''' Copies LongOrigen bytes starting at inicioOr into a new array; for example, (bytes, 0, 3)
    ''' returns the first three bytes. Any failure, such as a range past the end of the source,
    ''' returns Nothing instead of raising an exception.
    ''' </summary>
    Public Function ExtraerSubVector(ByVal bOrigen() As Byte, ByVal inicioOr As Integer, ByVal LongOrigen As Integer) As Byte()
        Dim bDestino() As Byte
        Try
            ReDim bDestino(LongOrigen - 1)
            Array.Copy(bOrigen, inicioOr, bDestino, 0, LongOrigen)
            Return bDestino
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Module
