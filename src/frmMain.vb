Imports System
Imports System.Threading
Imports System.IO
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The Windows Forms designer regenerates the declarations in this region. Add, rename or
    ''' remove controls through the designer so that its setup code and the Handles clauses in the
    ''' other part of this partial class stay in step.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' For a WithEvents field, assigning a new instance detaches the Handles-clause handlers from
    ''' the old object and attaches them to the new one. Assigning Nothing leaves the events
    ''' unhandled.
    ''' </summary>
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is never Nothing, because assigning Nothing stores an empty string. CInt("")
    ''' throws InvalidCastException, while Val("") returns 0, so converting an empty box needs a
    ''' guard or a fallback.
    ''' </summary>
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while nothing is selected, so code reading
    ''' these combo boxes must handle an empty selection.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' With the DropDown style the user can type text that matches no entry in Items, so Text and
    ''' SelectedItem can disagree. With DropDownList, Text always equals the selected entry's text.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' Items accepts duplicate entries. FindStringExact returns the index of the first match only,
    ''' or -1 when nothing matches, so a lookup by text cannot tell which duplicate is meant.
    ''' </summary>
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal kept between Minimum and Maximum. Assigning a value outside that range
    ''' from code throws ArgumentOutOfRangeException instead of clamping it, so loaded settings
    ''' should be checked first.
    ''' </summary>
    Friend WithEvents nudResetModulosIridium As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' What Text returns depends on TextMaskFormat. By default it keeps the mask's literal
    ''' characters and leaves out prompt characters, so a partly filled mask gives a shorter string.
    ''' </summary>
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons that share a parent control form one exclusive group. CheckedChanged fires
    ''' both for the button that becomes checked and for the one that is cleared, so a handler
    ''' should test Checked.
    ''' </summary>
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Setting Enabled to False on a container disables every control inside it. Each child's own
    ''' Enabled property still reads True, even though the user cannot reach it.
    ''' </summary>
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label313 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label375 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox14 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label376 As System.Windows.Forms.Label
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label377 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox15 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label378 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox16 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label379 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox17 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label380 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox18 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label381 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox19 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label382 As System.Windows.Forms.Label
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label383 As System.Windows.Forms.Label
    Friend WithEvents Label384 As System.Windows.Forms.Label
    Friend WithEvents Label385 As System.Windows.Forms.Label
    Friend WithEvents Label386 As System.Windows.Forms.Label
    Friend WithEvents Label387 As System.Windows.Forms.Label
    Friend WithEvents Label388 As System.Windows.Forms.Label
    Friend WithEvents Label389 As System.Windows.Forms.Label
    Friend WithEvents Label390 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox20 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox21 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox22 As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' CInt rounds a Decimal to the nearest even integer on a tie. For example, CInt(2.5D) gives 2
    ''' and CInt(3.5D) gives 4, which matters when DecimalPlaces is above zero.
    ''' </summary>
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MaskedTextBox23 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label391 As System.Windows.Forms.Label
    Friend WithEvents Label392 As System.Windows.Forms.Label
    Friend WithEvents Label393 As System.Windows.Forms.Label
    Friend WithEvents Label394 As System.Windows.Forms.Label
    Friend WithEvents Label395 As System.Windows.Forms.Label
    Friend WithEvents Label396 As System.Windows.Forms.Label
    Friend WithEvents Label397 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaskCompleted is False while any required mask position is still empty. Reading Text alone
    ''' does not show that an entry is incomplete.
    ''' </summary>
    Friend WithEvents txtResetMF12 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtResetIridium2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' This value and the one below are separate controls, so a combined time must be built from
    ''' both. Each raises its own ValueChanged, and a handler for one reads whatever the other
    ''' currently holds.
    ''' </summary>
    Friend WithEvents nudHoraEnvioD0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMinutoEnvioD0 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Radio buttons placed directly in this group box are exclusive only among themselves. Moving
    ''' a button into another container moves it into that container's group.
    ''' </summary>
    Friend WithEvents gboxTipoConexion As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' When the user types a number beyond Minimum or Maximum, validation replaces it with the
    ''' nearest bound. The stored Value never leaves the range, though it may differ from what was
    ''' typed.
    ''' </summary>
    Friend WithEvents nudTimeOut As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' AppendText adds to the end and scrolls to the caret. Text &amp;= copies the whole string on
    ''' every call and resets the caret, which gets slower as the log grows. MaxLength limits typing
    ''' only, not text set from code.
    ''' </summary>
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A loop such as For i = 1 To CInt(nudMaxReintentos.Value) runs zero times when Value is 0. A
    ''' value of 3 gives three passes.
    ''' </summary>
    Friend WithEvents nudMaxReintentos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires when code assigns Checked as well as when the user clicks. Loading
    ''' settings into this box therefore runs the same handler as a user change.
    ''' </summary>
    Friend WithEvents chkActivarLog As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Click handlers run on the UI thread, so any blocking work inside one freezes painting and
    ''' input until it returns.
    ''' </summary>
    Friend WithEvents btnLimpiarLog As System.Windows.Forms.Button
    ''' <summary>
    ''' Click is raised for a mouse press and also for Space or Enter while the button has focus, so
    ''' every way of pressing it goes through the same handler.
    ''' </summary>
    Friend WithEvents btnConectar As System.Windows.Forms.Button
    ''' <summary>
    ''' Items holds objects, and each entry is shown through its ToString. Items.Clear sets
    ''' SelectedIndex back to -1, so refreshing the list drops the user's choice unless it is
    ''' restored afterwards.
    ''' </summary>
    Friend WithEvents JCBoxComs As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents nudTimeoutIridium As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    ''' <summary>
    ''' Double.Parse and CDbl use the current culture's decimal separator. The same text "3,5" reads
    ''' as 3.5 on a machine that uses commas and as 35 on one that uses points, unless a culture is
    ''' given.
    ''' </summary>
    Friend WithEvents txtAlarmaBateriaBaja As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unless the designer changes them, Minimum is 0 and Maximum is 100. Assigning a larger number
    ''' from code throws.
    ''' </summary>
    Friend WithEvents nudMaxmensajesDia As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' SelectedIndexChanged fires when code sets SelectedIndex too, including setting it to -1. A
    ''' handler must therefore allow for having no selection.
    ''' </summary>
    Friend WithEvents cboxCantidadTramasD1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents nudActualizacionHoraria As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnEscribirFicheroIridium As System.Windows.Forms.Button
    Friend WithEvents btnLeerFicheroIridium As System.Windows.Forms.Button
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' ThousandsSeparator and DecimalPlaces change only how the number is displayed. Value keeps
    ''' its full Decimal precision.
    ''' </summary>
    Friend WithEvents nudTMaxSinIridium As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' Characters in text assigned from code that do not fit the mask are dropped, and
    ''' MaskInputRejected is raised. A value loaded from elsewhere can therefore show up shortened.
    ''' </summary>
    Friend WithEvents txtAlarmaSobrecorriente As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtResetHIPAP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtResetAIS As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' CByte(Value) throws OverflowException when Value is above 255, and CByte(2.5D) rounds to 2,
    ''' so packing this number into a single byte depends on Maximum and DecimalPlaces.
    ''' </summary>
    Friend WithEvents nudDireccionCnode As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents nudTMaxSinrecibirCnode As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label101 As System.Windows.Forms.Label
    ''' <summary>
    ''' The group box's Text is its caption. Radio buttons inside it form a group separate from
    ''' those in GroupBox2 and GroupBox3.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Increment sets the step for the arrow keys and spin buttons. A typed value is not rounded to
    ''' a multiple of Increment.
    ''' </summary>
    Friend WithEvents nudFiltroDeteccionDia As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents nudMinutosTimeoutTelemando As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Decimal holds 0.1 exactly, but CDbl(0.1D) becomes the nearest binary double. Converting to
    ''' Double and back can therefore change the last digits of a fractional value.
    ''' </summary>
    Friend WithEvents nudGradosLatitudOrigen As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents nudMetrosBorneo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents nudGradosLongitudOrigen As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFrecEnvioAlarma As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents nudFrecPrimeraHoraAlarma As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value cannot be Nothing. When the box is left empty, validation puts the previous value
    ''' back, so reading Value always yields a number inside the range.
    ''' </summary>
    Friend WithEvents nudRadioBorneoMaximo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label75 As System.Windows.Forms.Label

#End Region
    ''' <summary>
    ''' Dim at class level makes the field Private. An array declared without bounds stays Nothing
    ''' until it is assigned, for example by Split or ReDim, so mDatos.Length throws
    ''' NullReferenceException before that. Split always returns at least one element, even for an
    ''' empty string.
    ''' </summary>
    Dim mDatos() As String
    ''' <summary>
    ''' Stream and TcpClient are both IDisposable. Closing either one ends reads and writes on the
    ''' link, and a read pending on another thread then fails with an exception instead of returning
    ''' data.
    ''' </summary>
    Dim Stm As Stream
    ''' <summary>
    ''' The field stays Nothing until a client is created, so any Close or Dispose call must check
    ''' for Nothing first. Connected reports the state as of the last read or write, not the live
    ''' state of the link.
    ''' </summary>
    Dim tcpClnt As System.Net.Sockets.TcpClient
    ''' <summary>
    ''' Controls on this form may only be touched from the thread that created them, so code running
    ''' on this thread must marshal through Invoke or BeginInvoke. A Thread is a foreground thread
    ''' unless IsBackground is set, and a foreground thread keeps the process alive after the form
    ''' closes until it returns.
    ''' </summary>
    Dim tcpThd As Threading.Thread
    ''' <summary>
    ''' In VB, RaiseEvent with no handlers attached does nothing. Handlers run on whichever thread
    ''' raises the event, so if it is raised from the reading thread, subscribers that update
    ''' controls must marshal to the UI thread.
    ''' </summary>
    Public Event DatosRecibidos As DatosRecibidosEventHandler

    ''' <summary>
    ''' This is a public field, so any code can replace it without synchronization. A reader sees
    ''' only the last value assigned, not a queue of everything received.
    ''' </summary>
    Public StringsRecibidasXtcpip As String

End Class
