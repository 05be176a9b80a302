' Declares a Windows Forms window: its menu strip and menu items, tab pages, buttons, labels,
' picture boxes, list boxes and numeric inputs, plus two ANSI user32 entry points and private
' state kept between event handlers. The DesignerGenerated attribute marks this as the form
' designer's half of the partial class Rahmen, so every field here is shared with the class's
' other parts. Controls declared WithEvents can be tied to handlers through Handles clauses. The
' plain fields for colours, strings, arrays, flags and sizes start at their type defaults until
' assigned. Importing the class System.Object makes its Shared members, such as ReferenceEquals,
' callable without qualification.
Imports System.Object
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Management

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Rahmen
Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' A Declare without Ansi, Unicode or Auto marshals strings as ANSI, which matches the
  ''' FindWindowA entry point named in the Alias. Passing Nothing for either argument drops that
  ''' criterion from the match. Win32 returns zero when no window matches, so callers must check for
  ''' IntPtr.Zero before using the handle, which is pointer-sized like the native return.
  ''' </summary>
  Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" ( _
    ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr

  ''' <summary>
  ''' Like FindWindow, this Declare names no character set, so it binds to the ANSI SendMessageA
  ''' entry point. The handle is pointer-sized, but wParam and lParam are plain Integers, so this
  ''' signature suits messages whose parameters are numbers rather than pointers to buffers. The
  ''' Integer result means whatever the sent message defines.
  ''' </summary>
  Public Declare Function SendMessage_Scroll Lib "user32" Alias "SendMessageA" ( _
    ByVal hWnd As IntPtr, ByVal wMsg As Integer, _
    ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public rather than Friend and declared without WithEvents, so code outside the assembly can
    ''' reach this tooltip, but no Handles clause can bind to its events.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Each WithEvents field moves its Handles-bound handlers along with its value: assigning a new
    ''' control detaches the handlers from the old one and attaches them to the new one, and setting
    ''' the field to Nothing leaves no handler attached.
    ''' </summary>
    Friend WithEvents m_BildshowLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_KopieErzeugen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Linie1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_Speichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_TestenB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Testen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_linie4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_Beenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Datei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_BildimportLst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Verschieben As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Löschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_linie3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_Zusammenstellung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Parameter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Gliederung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Bearbeiten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Linie5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_linie6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_Extras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Lizenz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Hilfe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Information As System.Windows.Forms.ToolStripMenuItem
  ''' <summary>
  ''' The m_ items and separators above are ToolStripMenuItem and ToolStripSeparator objects, the
  ''' item types a MenuStrip such as this one holds in its item tree.
  ''' </summary>
  Friend WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Friend WithEvents _Register_TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents _Register_TabPage1 As System.Windows.Forms.TabPage
  Friend WithEvents HS1 As System.Windows.Forms.PictureBox
  Friend WithEvents Label02 As System.Windows.Forms.Label
  Friend WithEvents Papierkorb As System.Windows.Forms.PictureBox
  Friend WithEvents Label01 As System.Windows.Forms.Label
  Friend WithEvents Frame5 As System.Windows.Forms.Panel
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents Frame6 As System.Windows.Forms.Panel
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents Frame4 As System.Windows.Forms.Panel
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents Frame8 As System.Windows.Forms.Panel
  Friend WithEvents Label26 As System.Windows.Forms.Label
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents Picture3 As System.Windows.Forms.PictureBox
  Friend WithEvents Picture4 As System.Windows.Forms.PictureBox
  Friend WithEvents Picture5 As System.Windows.Forms.PictureBox
  Friend WithEvents Label32 As System.Windows.Forms.Label
  Friend WithEvents Label31 As System.Windows.Forms.Label
  Friend WithEvents Label334 As System.Windows.Forms.Label
  Friend WithEvents Label33 As System.Windows.Forms.Label
  Friend WithEvents Hinweis3 As System.Windows.Forms.Label
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents OptionD1 As System.Windows.Forms.RadioButton
  Friend WithEvents OptionD0 As System.Windows.Forms.RadioButton
  Friend WithEvents Testen As System.Windows.Forms.Button
  Friend WithEvents TestenB As System.Windows.Forms.Button
  Friend WithEvents Speichern As System.Windows.Forms.Button
  Friend WithEvents Löschen As System.Windows.Forms.Button
  Friend WithEvents Verschieben As System.Windows.Forms.Button
  Friend WithEvents B_Einblenden As System.Windows.Forms.Button
  Friend WithEvents B_Dokument As System.Windows.Forms.Button
  Friend WithEvents B_Panorama As System.Windows.Forms.Button
  Friend WithEvents B_Teilbilder As System.Windows.Forms.Button
  Friend WithEvents B_Animation As System.Windows.Forms.Button
  Friend WithEvents B_Sound As System.Windows.Forms.Button
  Friend WithEvents B_Kommentar As System.Windows.Forms.Button
  Friend WithEvents B_Textspot As System.Windows.Forms.Button
  Friend WithEvents B_Video As System.Windows.Forms.Button
  Friend WithEvents B_Massentext As System.Windows.Forms.Button
  Friend WithEvents Freischalten As System.Windows.Forms.Button
  Friend WithEvents Titelfarbe As System.Windows.Forms.Button
  Friend WithEvents Schriftfarbe As System.Windows.Forms.Button
  Friend WithEvents Anordnen As System.Windows.Forms.Button
  Friend WithEvents MenuA1 As System.Windows.Forms.Label
  Friend WithEvents MenuA4 As System.Windows.Forms.Label
  Friend WithEvents MenuA3 As System.Windows.Forms.Label
  Friend WithEvents MenuA2 As System.Windows.Forms.Label
  Friend WithEvents P_Kommentar As System.Windows.Forms.Label
  Friend WithEvents P_TextSpot As System.Windows.Forms.Label
  Friend WithEvents P_Video As System.Windows.Forms.Label
  Friend WithEvents P_Massentext As System.Windows.Forms.Label
  Friend WithEvents P_Dokument As System.Windows.Forms.Label
  Friend WithEvents P_Panorama As System.Windows.Forms.Label
  Friend WithEvents P_Teilbilder As System.Windows.Forms.Label
  Friend WithEvents P_Animation As System.Windows.Forms.Label
  Friend WithEvents P_Sound As System.Windows.Forms.Label
  Friend WithEvents P_Maske As System.Windows.Forms.Label
  Friend WithEvents m_AndereShow As System.Windows.Forms.ToolStripMenuItem
  ''' <summary>
  ''' NumericUpDown keeps Value, a Decimal, within Minimum and Maximum. Setting Value in code
  ''' outside that range throws ArgumentOutOfRangeException rather than clamping, so with a Maximum
  ''' of 10, assigning 11 fails.
  ''' </summary>
  Friend WithEvents BildNr As System.Windows.Forms.NumericUpDown
  Friend WithEvents P_Vpos As System.Windows.Forms.NumericUpDown
  Friend WithEvents Frame3 As System.Windows.Forms.Panel
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
  Friend WithEvents Frame7 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents m_NeueBildShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_WählenBildShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_AktuelleBildShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_BeispielWählen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_Tips As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents m_KopieAkt As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents B_ZwTitel As System.Windows.Forms.Button
  Friend WithEvents P_ZwTitel As System.Windows.Forms.Label
  Friend WithEvents Bild As LORVORIA.PBBild.MyPBBild
  Friend WithEvents Label04 As System.Windows.Forms.Label
  Friend WithEvents B_BildimportLst As System.Windows.Forms.Button
  Friend WithEvents Image4 As System.Windows.Forms.PictureBox
  Friend WithEvents Dateien As System.Windows.Forms.ListBox
  Friend WithEvents m_Bildsprungliste As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents PosY1 As System.Windows.Forms.NumericUpDown
  Friend WithEvents PosX1 As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents PB1 As LORVORIA.PBZusätze.MyPBZusätze
  Friend WithEvents PosY2 As System.Windows.Forms.NumericUpDown
  Friend WithEvents PosX2 As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents PB2 As LORVORIA.PBZusätze.MyPBZusätze
  Friend WithEvents SysInfoListe As System.Windows.Forms.ListBox
  Friend WithEvents m_DateinamenPrüfen As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents m_DateinamenNachträglichPrüfen As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents m_Drehen As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Drehen As System.Windows.Forms.Button
  Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Glühlampe1 As System.Windows.Forms.PictureBox
    Friend WithEvents Tip As System.Windows.Forms.Panel
    Friend WithEvents TB As System.Windows.Forms.TextBox
    Friend WithEvents m_BildimportKomplett As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Hinweis As System.Windows.Forms.Label
    Friend WithEvents B_BildimportExp As System.Windows.Forms.Button
    Friend WithEvents m_BildimportExp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_FotoAnpassen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents webshow As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
  Friend WithEvents Frame1b As System.Windows.Forms.GroupBox
  Friend WithEvents BildNrZ As System.Windows.Forms.NumericUpDown
  Friend WithEvents VerschiebenZ As System.Windows.Forms.Button
    Friend WithEvents Ausführen As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents m_ZusätzeCopy As System.Windows.Forms.ToolStripMenuItem

  ''' <summary>
  ''' A Const without an As clause takes the type of its literal, so this one is a String. With no
  ''' access modifier, a class-level Const is Private.
  ''' </summary>
  Const curhelp = "0."
  Private pfad As String
  Private alt As String
  Private neu As String
  Private zusätzek As String
  ''' <summary>
  ''' Short spans -32768 to 32767. With VB's default integer overflow checking, adding 1 to a value
  ''' of 32767 throws OverflowException instead of wrapping to -32768.
  ''' </summary>
  Private zgef As Short
  Private zfeh As Short
  ''' <summary>
  ''' Color is a structure, so assigning one of these fields copies the value. Until assigned, each
  ''' holds Color.Empty, whose IsEmpty is True.
  ''' </summary>
  Private oldcolor As Color
  Private mcolor1 As Color
  Private mcolor2 As Color
  Private MBild As Label
  Private MText As Label
  ''' <summary>
  ''' Public arrays of labels that code outside the class can index. Both are Nothing until ReDim or
  ''' an assignment sizes them, so reading an element before that throws NullReferenceException.
  ''' </summary>
  Public MB() As Label
  Public MT() As Label
  ''' <summary>
  ''' In a declaration list, one As clause types every name before it, so all four fields here are
  ''' Strings. Like the String fields that follow, each starts as Nothing.
  ''' </summary>
  Private startbild, titel, menur, menuvar As String
  Private MenuLines As Integer
  Private utitel, utitelpos, endani, modus, scformat, endlos, showprot As String
  Private prgversion, menuline01, menuline02 As String
  ''' <summary>
  ''' Declared without WithEvents, so these tab page references cannot take Handles clauses. They
  ''' keep a page object reachable for as long as the field holds it.
  ''' </summary>
  Private TempTabPage1 As System.Windows.Forms.TabPage
  Private TempTabPage2 As System.Windows.Forms.TabPage

  Private HI As Integer
  Private WI As Integer
  Private TI As Integer
  Private LI As Integer
  Private BorderWI As Integer
  ''' <summary>
  ''' Boolean fields start as False, so each flag reads False until code sets it.
  ''' </summary>
  Private ladenok As Boolean
  Private aktiviert As Boolean
  Private mousechanged As Boolean
  Private beginn As Boolean
  ''' <summary>
  ''' Integer fields start at 0 and Single at 0.0. Assigning a fractional value to one of the
  ''' Integer fields rounds it with banker's rounding, so 2.5 becomes 2 and 3.5 becomes 4.
  ''' </summary>
  Private PBL As Integer
  Private PBW As Integer
  Private PBH As Integer
  Private pbxm As Single

  ''' <summary>
  ''' Friend makes both texts readable and writable from anywhere in the assembly, while the pair
  ''' below stays Private to Rahmen.
  ''' </summary>
  Friend TB1TextDE As String
  Friend TB1TextEN As String
  Private TB2TextDE As String
  Private TB2TextEN As String

  Private dragtext As String
  ''' <summary>
  ''' A String array that is Nothing until sized. Its upper bound, not its length, is what ReDim
  ''' takes, so ReDim arrc(4) gives five elements, indexed 0 to 4.
  ''' </summary>
  Private arrc() As String

End Class
