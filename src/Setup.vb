Imports System.IO
Imports System.Net.Sockets
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Net.NetworkInformation
Imports System.Data.SQLite
Imports DigitalExpress.MainWindow

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Setup
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents so Handles clauses elsewhere in this partial class can bind to
    ''' them. Assigning a new control to one of these fields detaches the handlers from the old
    ''' instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' TabPage1, TabPage2 and DatabaseTab are Friend, so any code in the same assembly can reach
    ''' these controls directly through a Setup instance. It can do so without going through a
    ''' property of the form.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text3 and Slider1 are separate controls, so a value shown in the text box and the slider
    ''' position can differ unless code copies one into the other after each change.
    ''' </summary>
    Friend WithEvents Text3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TrackBar.Value must lie between Minimum and Maximum. Assigning a number outside that range,
    ''' for example 120 when Maximum is 100, throws ArgumentOutOfRangeException, so a value read
    ''' from Text3 has to be clamped first.
    ''' </summary>
    Friend WithEvents Slider1 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These text boxes hold frequencies as String. CInt("abc") throws InvalidCastException.
    ''' CInt("1500.5") gives 1500 and CInt("1501.5") gives 1502, because VB rounds a half to the
    ''' nearest even Integer.
    ''' </summary>
    Friend WithEvents OtherSpectUpperFrq As System.Windows.Forms.TextBox
    Friend WithEvents OtherSpectLowerFrq As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    ''' <summary>
    ''' The RTTY pair and the Other pair are separate text boxes. Nothing in their declarations
    ''' keeps the lower value below the upper one, so any such ordering rule lives in the code that
    ''' reads them.
    ''' </summary>
    Friend WithEvents RTTYSpectUpperFrq As System.Windows.Forms.TextBox
    Friend WithEvents RTTYSpectLowerFrq As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents AFCSR As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' HScrollBar.Value accepts Minimum to Maximum from code, but dragging the thumb reaches only
    ''' Maximum minus LargeChange plus 1. With Maximum 100 and LargeChange 10, the user can reach at
    ''' most 91.
    ''' </summary>
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' AFCSlider is a TrackBar, not a scroll bar. Unlike HScrollBar1, its user range reaches
    ''' Maximum itself, so the two controls cover different end values even with the same Minimum
    ''' and Maximum.
    ''' </summary>
    Friend WithEvents AFCSlider As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' chkKeyingLineDTR and chkKeyingLineRTS are check boxes, not radio buttons, so both can be
    ''' checked at once or both left clear.
    ''' </summary>
    Friend WithEvents chkKeyingLineDTR As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeyingLineRTS As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing while no entry is chosen. Code
    ''' that reads cmbMMVARIFSKPortType or the other combo boxes must handle that case before
    ''' indexing into its items.
    ''' </summary>
    Friend WithEvents cmbMMVARIFSKPortType As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' With AutoCheck on, checking one RadioButton clears the others only when they share the same
    ''' parent container. RBKeyingTypeFSK and RBKeyingTypeAFSK exclude each other only if they sit
    ''' in the same group box.
    ''' </summary>
    Friend WithEvents RBKeyingTypeFSK As System.Windows.Forms.RadioButton
    Friend WithEvents RBKeyingTypeAFSK As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' CMBPTTPorts offers port choices as list items. The SerialPort field is a separate object,
    ''' and changing the selection here does not by itself change the port it opens.
    ''' </summary>
    Friend WithEvents CMBPTTPorts As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' MMVARIAlignFreqOther and MMVARIAlignFreqRtty are edited as text. They are separate from the
    ''' Alignfreq Integer field below, so a typed value reaches that field only when code converts
    ''' and assigns it.
    ''' </summary>
    Friend WithEvents MMVARIAlignFreqOther As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MMVARIAlignFreqRtty As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' DefaultColors is a Button whose Click event can be bound through a Handles clause because
    ''' the field is declared WithEvents.
    ''' </summary>
    Friend WithEvents DefaultColors As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' MColor0 to MColor3, SColor0 to SColor5 and WColor0 to WColor7 are separate fields, not a
    ''' control array. Code that walks them by number has to list each one or find them by name.
    ''' </summary>
    Friend WithEvents MColor3 As System.Windows.Forms.Label
    Friend WithEvents MColor2 As System.Windows.Forms.Label
    Friend WithEvents MColor1 As System.Windows.Forms.Label
    Friend WithEvents MColor0 As System.Windows.Forms.Label
    Friend WithEvents SColor5 As System.Windows.Forms.Label
    Friend WithEvents SColor4 As System.Windows.Forms.Label
    Friend WithEvents SColor3 As System.Windows.Forms.Label
    Friend WithEvents SColor2 As System.Windows.Forms.Label
    Friend WithEvents SColor1 As System.Windows.Forms.Label
    Friend WithEvents SColor0 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents WColor7 As System.Windows.Forms.Label
    Friend WithEvents WColor6 As System.Windows.Forms.Label
    Friend WithEvents WColor5 As System.Windows.Forms.Label
    Friend WithEvents WColor4 As System.Windows.Forms.Label
    Friend WithEvents WColor3 As System.Windows.Forms.Label
    Friend WithEvents WColor2 As System.Windows.Forms.Label
    Friend WithEvents WColor1 As System.Windows.Forms.Label
    Friend WithEvents WColor0 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' pictlevel is a PictureBox. Anything drawn on it through CreateGraphics is wiped at its next
    ''' repaint, while an Image assigned to it or drawing done in its Paint event survives.
    ''' </summary>
    Friend WithEvents pictlevel As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents MMVARISoundSettings As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' HScrollBar20 and HScrollBar10 are two scroll bars with their own Minimum, Maximum and Value,
    ''' so each needs its own range checks when code assigns Value.
    ''' </summary>
    Friend WithEvents HScrollBar20 As System.Windows.Forms.HScrollBar
    Friend WithEvents HScrollBar10 As System.Windows.Forms.HScrollBar
    ''' <summary>
    ''' TXOffset holds text. Converting it with CInt throws InvalidCastException for non-numeric
    ''' input, and CShort overflows above 32,767.
    ''' </summary>
    Friend WithEvents TXOffset As System.Windows.Forms.TextBox
    Friend WithEvents CMBRXFreq As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' cmbTXFIFO and cmbRXFIFO are independent lists, so the transmit and receive choices can be
    ''' set to different entries.
    ''' </summary>
    Friend WithEvents cmbTXFIFO As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbRXFIFO As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' CMBOutputSound and CMBInputSound are separate lists, so the input and output device choices
    ''' are made and stored independently.
    ''' </summary>
    Friend WithEvents CMBOutputSound As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' rbIC1 to rbIC3 are numbered from 1, not 0, unlike the other numbered controls on this form.
    ''' </summary>
    Friend WithEvents rbIC3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbIC2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbIC1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CMBInputSound As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' HPF is a two-state CheckBox unless ThreeState is set. In that case Checked stays True for
    ''' both Checked and Indeterminate, and only CheckState tells them apart.
    ''' </summary>
    Friend WithEvents HPF As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents Check9 As System.Windows.Forms.CheckBox
    Friend WithEvents Check8 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' btnSetTXFont and btnSetRXFont share the single FontDialog field, so a font chosen for one
    ''' window stays in that dialog's Font property when it is opened for the other.
    ''' </summary>
    Friend WithEvents btnSetTXFont As System.Windows.Forms.Button
    Friend WithEvents txtTXFontName As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TXWindowTextColor As System.Windows.Forms.Label
    ''' <summary>
    ''' The four RX colour buttons and the two TX colour buttons all share the single ColorDialog
    ''' field. Its Color property keeps the last choice until code sets it again.
    ''' </summary>
    Friend WithEvents btnTXWindowTextColor As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnTXWindowBackColor As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnRXWindowMycallColor As System.Windows.Forms.Button
    Friend WithEvents btnRXWindowCallColor As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnSetRXFont As System.Windows.Forms.Button
    Friend WithEvents txtRXFontName As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnRXWindowTextColor As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnRXWindowBackColor As System.Windows.Forms.Button
    ''' <summary>
    ''' These two fields have the same names as their types, so inside this class the bare name
    ''' means the field. A new instance of the type needs the full System.Windows.Forms name.
    ''' </summary>
    Friend WithEvents FontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' One ToolTip component serves every control. Each control's tip text is attached with
    ''' ToolTip1.SetToolTip rather than stored on the control itself.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The field name matches its type, so the type must be written as System.IO.Ports.SerialPort
    ''' here. Windows lets only one handle hold a COM port open, so Open throws
    ''' UnauthorizedAccessException if another program already has it.
    ''' </summary>
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMyIOTA As System.Windows.Forms.TextBox
    Friend WithEvents txtMyCQZ As System.Windows.Forms.TextBox
    Friend WithEvents txtMyGrid As System.Windows.Forms.TextBox
    Friend WithEvents txtMyName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The station details are plain text boxes with the default MaxLength of 32,767 characters
    ''' unless set otherwise. Nothing in these declarations limits their format, such as the length
    ''' of a grid square.
    ''' </summary>
    Friend WithEvents txtMyCall As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtMyQTH As System.Windows.Forms.TextBox
    Friend WithEvents txtMyCounty As System.Windows.Forms.TextBox
    Friend WithEvents txtMyState As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDefaultRST As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' rbUdpPort, rbTextFile and rbNone exclude one another automatically only if all three share
    ''' one parent container. Otherwise more than one can be checked.
    ''' </summary>
    Friend WithEvents rbUdpPort As System.Windows.Forms.RadioButton
    Friend WithEvents rbTextFile As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' txtTCPPort is text. A port above 65,535 is outside the range that IPEndPoint accepts and
    ''' raises ArgumentOutOfRangeException when the endpoint is built.
    ''' </summary>
    Friend WithEvents txtTCPPort As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtIPAddress is free text. IPAddress.Parse throws FormatException on text that is not a
    ''' valid address, so a typed value can fail when converted.
    ''' </summary>
    Friend WithEvents txtIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' txtPathtoLogFile holds a path as typed. Whether the file exists or can be written is only
    ''' known when a file operation on that path runs.
    ''' </summary>
    Friend WithEvents txtPathtoLogFile As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' The field name matches its type, so creating a new dialog here needs the qualified type
    ''' name.
    ''' </summary>
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtMyITUZ As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtMySTXString As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIsSerialContest As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsZoneContest As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' txtStartingNr is text. A starting number for serial contests has to be converted to a number
    ''' before it can be incremented, and non-numeric text fails that conversion.
    ''' </summary>
    Friend WithEvents txtStartingNr As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MiscExchLogging As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' The form has two MenuStrips, but Form.MainMenuStrip can point to only one of them. Only that
    ''' strip takes part in MDI menu merging and Alt key activation for the form.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents DatabaseTab As System.Windows.Forms.TabPage
    Friend WithEvents chkIsSectionContest As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' ChkDupe0 to ChkDupe4 are five separate fields, not an array. Indexing them by number needs
    ''' an explicit list or a lookup by name.
    ''' </summary>
    Friend WithEvents ChkDupe4 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDupe3 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDupe2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDupe1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDupe0 As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' Each menu item's Click event can be bound through a Handles clause because the item is
    ''' declared WithEvents, and the same applies to the items below it.
    ''' </summary>
    Friend WithEvents mnuDatabaseOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDownloadWLFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportWLFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkColorBackground As System.Windows.Forms.CheckBox
    Friend WithEvents chkColorForeground As System.Windows.Forms.CheckBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    ''' <summary>
    ''' DataGridView1 has CurrentRow Nothing when it has no rows or no current cell, so code that
    ''' reads the selected record must test for that first.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExportAllQsos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExportQsosByDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteAllQsos As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The text boxes from here on show fields of one logged record. They hold copies as text, so
    ''' edits reach the data only when code writes them back.
    ''' </summary>
    Friend WithEvents txtFreq As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtCallsign As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtTS As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtMode As System.Windows.Forms.TextBox
    Friend WithEvents txtBand As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lblQsoTotal As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtITUZone As System.Windows.Forms.TextBox
    Friend WithEvents txtCQZone As System.Windows.Forms.TextBox
    Friend WithEvents txtIota As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtGridSquare As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtDXCCId As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents txtCounty As System.Windows.Forms.TextBox
    Friend WithEvents txtMySTXStringText As System.Windows.Forms.TextBox
    Friend WithEvents txtMyNameText As System.Windows.Forms.TextBox
    Friend WithEvents txtMyGridText As System.Windows.Forms.TextBox
    Friend WithEvents txtMyCQZone As System.Windows.Forms.TextBox
    Friend WithEvents txtMyIotaText As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents txtMyStateText As System.Windows.Forms.TextBox
    Friend WithEvents txtMyCntyText As System.Windows.Forms.TextBox
    Friend WithEvents txtMyQTHtext As System.Windows.Forms.TextBox
    Friend WithEvents txtMyITUZone As System.Windows.Forms.TextBox
    Friend WithEvents txtMyCallsign As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtCountryPrefix As System.Windows.Forms.TextBox
    Friend WithEvents txtRSTRcvd As System.Windows.Forms.TextBox
    Friend WithEvents txtRSTSent As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents txtMiscExchLoggingString As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txtMiscExch As System.Windows.Forms.TextBox
    Friend WithEvents txtRcvNr As System.Windows.Forms.TextBox
    Friend WithEvents txtSentNr As System.Windows.Forms.TextBox
    Friend WithEvents txtQsoDateOff As System.Windows.Forms.TextBox
    Friend WithEvents txtQsoDate As System.Windows.Forms.TextBox
    Friend WithEvents txtTimeOff As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtTimeOn As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtQTH As System.Windows.Forms.TextBox
    ''' <summary>
    ''' btnRecordUpdate, btnRecordDelete and btnRecordCancel act on the record currently shown in
    ''' the text boxes above, and txtID holds that record's identifier as text.
    ''' </summary>
    Friend WithEvents btnRecordCancel As System.Windows.Forms.Button
    Friend WithEvents btnRecordDelete As System.Windows.Forms.Button
    Friend WithEvents btnRecordUpdate As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    ''' <summary>
    ''' DataUpdate and ProgressBar1 are items hosted in a status strip, not standalone controls.
    ''' Setting ProgressBar1.Value outside its Minimum to Maximum range throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents DataUpdate As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' SaveFileDialog1 is a second save dialog, separate from SaveFileDialog. Each keeps its own
    ''' FileName and Filter between uses.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuImportADIF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    ''' <summary>
    ''' The field name matches its type, so the bare name here refers to this field, not the
    ''' OpenFileDialog class.
    ''' </summary>
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' cmbExch0 to cmbExch3 are four separate fields. Any code that treats them as a numbered set
    ''' has to name each one.
    ''' </summary>
    Friend WithEvents cmbExch3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbExch2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbExch1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbExch0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents rbNone As System.Windows.Forms.RadioButton
    Friend WithEvents chkUseRightClick As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseESM As System.Windows.Forms.CheckBox
    Friend WithEvents txtSRXString As System.Windows.Forms.TextBox
    Friend WithEvents txtContinent As System.Windows.Forms.TextBox
    Friend WithEvents txtWPXPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents txtSection As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    ''' <summary>
    ''' BtnFirst, BtnUp1, BtnDown1 and BtnLast are four separate buttons with their own Click
    ''' events. Each has to check the row count of the grid it moves through, or it can step past
    ''' the last row.
    ''' </summary>
    Friend WithEvents BtnUp1 As System.Windows.Forms.Button
    Friend WithEvents BtnFirst As System.Windows.Forms.Button
    Friend WithEvents BtnLast As System.Windows.Forms.Button
    Friend WithEvents BtnDown1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents btnFormColor As System.Windows.Forms.Button
    Friend WithEvents btnESMColor As System.Windows.Forms.Button
    Friend WithEvents Label101 As System.Windows.Forms.Label

#Region "Data members to hold/save user defined setup information"
    'General stuff first
    ''' <summary>
    ''' Typed as Object, so any member used through it is late bound. The compiler checks nothing,
    ''' and a wrong member name or a Nothing value only fails at run time.
    ''' </summary>
    Private Hostform As Object
    ''' <summary>
    ''' Short holds only -32,768 to 32,767. Converting a larger number into it with CShort throws
    ''' OverflowException.
    ''' </summary>
    Public MyInterfacenr As Short
#End Region

    ''' <summary>
    ''' Long is 64-bit in VB.NET. Narrowing these into an Integer with CInt throws OverflowException
    ''' once a value passes 2,147,483,647.
    ''' </summary>
    Private base1 As Long
    Private base12 As Long
#Region "Data members for MMVARI Signal level display"

    ''' <summary>
    ''' SigLevel0 to SigLevel5 are six separate Integers, each 0 until assigned, and together with
    ''' indicator they are reachable only inside Setup because they are Private.
    ''' </summary>
    Private SigLevel0 As Integer
    Private SigLevel1 As Integer
    Private SigLevel2 As Integer
    Private SigLevel3 As Integer
    Private SigLevel4 As Integer
    Private SigLevel5 As Integer
    Private indicator As Integer


    ''' <summary>
    ''' Alignfreq and ReceiveFreq are Public fields, so any code holding a Setup reference can write
    ''' any Integer value into them without a range check.
    ''' </summary>
    Public Alignfreq As Integer ''Center frequency for Alignment
    Public ReceiveFreq As Integer '' center frequency for QSO'ing

    ''' <summary>
    ''' These four Integers are 0 until assigned, so each lower and upper pair reads 0 and 0 before
    ''' it is set.
    ''' </summary>
    Public RTTYSpectrumUBoundry As Integer
    Public RTTYSpectrumLBoundry As Integer
    Public OtherSpectrumUBoundry As Integer
    Public OtherSpectrumLBoundry As Integer

    ''' <summary>
    ''' dblF1 and dblF2 start at 0.0. Double division by zero gives Infinity or NaN instead of
    ''' throwing, so a bad constant shows up only as a wrong result.
    ''' </summary>
    Public dblF1 As Double 'Point slope equation constants for MMVARI Signal level
    Public dblF2 As Double

    'Database variables, these variables are for DataGridView1.
    ''' <summary>
    ''' DateTime is a value type, so this field is never Nothing and Is Nothing cannot be applied to
    ''' it. Until assigned it holds DateTime.MinValue, which compares earlier than any other
    ''' DateTime.
    ''' </summary>
    Public TimeStamp As DateTime
#End Region

End Class
