Imports Microsoft.Win32

''' <summary>
''' Globals, constants and registry objects shared by all forms. Every value read from the
''' registry in Rahmen_Load lives here under the name the forms use.
''' </summary>
Public Module Haupt

    '------------------------------ Konstanten ------------------------------
    Public Const PROGNAME As String = "LORVORIA"
    ' Written to param.txt as prgversion; Einlesen warns below 9.2.3.
    Public Const PROGVERSION As String = "9.2.3"
    ''' <summary>
    ''' Hilfe_Load places the help window RANDABSTAND pixels inside Rahmen's right edge and 6 *
    ''' RANDABSTAND = 60 pixels below Rahmen's top.
    ''' </summary>
    Public Const RANDABSTAND As Integer = 10
    Public Const PADPAN As Integer = 2
    Public Const Format000 As String = "000"
    Public SCREENWIDTH As Integer
    Public SCREENHEIGHT As Integer
    ' Font sizes of the scaling steps; ffsize(FormFontIndex + 3) with step 1 is the normal size.
    Public ffsize() As Single = {5.25, 6, 6.75, 7.5, 8.25, 9, 9.75, 10.5, 11.25}

    '------------------------------ Registry ------------------------------
    Public rkey As RegistryKey
    ''' <summary>
    ''' Opt_Explorer.Übernehmen opens Software\Lorvoria below rkey into this field with write access
    ''' and closes it after its last write.
    ''' </summary>
    Public subkey As RegistryKey
    Public varwert As String

    '------------------------------ Einstellungen ------------------------------
    Public sprache As String = "0"
    ''' <summary>
    ''' The dialogs pick their texts from it each time they become visible, so a language change
    ''' shows on their next opening. Hilfe also keys the shown chapter by hilfecode plus "|DE" or
    ''' "|EN". Dateiliste has its own deutsch property.
    ''' </summary>
    Public deutsch As Boolean = True
    Public TreePathExp As String = "C:\"
    Public TreeGroupExp As String = "Drive"
    Public TreeTypExp As String = "N"
    Public PathShow As String = "C:\"
    Public PathDBild, PathSound, PathAni, PathBild, PathPan, PathDok, PathText, PathVideo As String
    Public GroupShow As String = "Drive"
    Public GroupDBild, GroupSound, GroupAni, GroupBild, GroupPan, GroupDok, GroupText, GroupVideo As String
    Public CheckFileName As String = "N"
    Public Darstellung As String = "V"
    Public FAPosX As Integer = 50
    Public FAPosY As Integer = 50
    Public FASkal As Integer = 100
    Public FAFarbe As Color = Color.DarkGray
    Public FormFontIndex As Integer = 1
    Public FormSkalieren As String = "j"
    Public LIZVAR As String = "L"
    Public LIZWEB As String = "F"
    Public ExpVar As String = "Rollen"
    Public SpeedVar As String = "S"
    Public NoCDRom As String = "J"
    ''' <summary>
    ''' Opt_Explorer.Anzeigen shows any ThumbSize other than "1" or "3" as medium, and OK then
    ''' stores "2". So a stored "5" becomes "2" and sets OptExpChanged.
    ''' </summary>
    Public ThumbSize As String = "2"
    Public Zeilensprung As Integer = 1
    ''' <summary>
    ''' Anzeigen clamps Zeilensprung and SubNodeSize into the ranges of its fields, so OK replaces
    ''' an out-of-range registry value with the clamped one.
    ''' </summary>
    Public SubNodeSize As Integer = 100

    '------------------------------ Meldungen, Hilfe ------------------------------
    Public Kom As String = ""
    ''' <summary>
    ''' Chapter code ending in ".". Hilfe.Kapitel splits it at the dots and drops empty parts, so
    ''' "7.1.2." tries H7_1_2_DE, then H7_1_DE, H7_DE and H0_DE, and returns "" if none exists.
    ''' </summary>
    Public hilfecode As String = "0."
    Public showtest As Boolean = False
    Public zeigealletips As Boolean

    '------------------------------ Bildshow ------------------------------
    ' Row n is picture Bnnn.jpg; the columns are listed in Zusaetze.Designer.vb.
    Public BA(1000, 15) As String
    Public bnr As Integer
    Public zeile As Short
    Public bearbeitet As Boolean
    Public oldshow As Boolean
    Public neueshow As Boolean
    Public korrsprache As Boolean
    Public exitok As Boolean
    Public einstieg As String = "X"
    Public IsDemo As Boolean
    Public DemoSprache As String
    Public DemoDir_DE As String = ""
    Public DemoDir_EN As String = ""
    Public ShowDir As String = ""
    Public bildverzeichnis As String = ""
    Public selbilddatei As String = ""
    Public bilddatei As String = ""
    Public BBB As Bitmap
    Public BM1 As Bitmap
    Public gauswahl As String = ""
    Public erstesbild As String
    Public MyPath As String
    Public MyName As String
    Public RZ As Rectangle
    Public hdtv As Boolean

    '------------------------------ Ziehen und Ablegen ------------------------------
    Public mdown As Boolean
    Public dragname As String = ""
    Public vonz, nachz, istz As Short
    Public DragFlag As Boolean
    Public MemX, MemY As Integer

    '------------------------------ Dialoge ------------------------------
    Public AntwortJa As Boolean
    ''' <summary>
    ''' In and out value of Farbauswahl: set it before showing the dialog. It changes only when OK
    ''' is clicked.
    ''' </summary>
    Public commoncolor As Color
    ''' <summary>
    ''' Result of Opt_Explorer: Anzeigen and Abbrechen reset it to False, and Übernehmen sets it
    ''' True only when one of the five values differs. Read it after the dialog closes.
    ''' </summary>
    Public OptExpChanged As Boolean

    '------------------------------ Bildimport ------------------------------
    Public TreePath_Arc As String = "C:\"
    Public TreeUser_Arc As Boolean
    Public Path_Ein As String = "C:\"
    Public User_Ein As Boolean
    Public RectWahlExp As String = ""
    Public WPic As Integer = 100
    Public HPic As Integer = 75
    Public HLab As Integer = 16
    Public ZLab As Integer = 14
    Public FSize As Single = 7
    Public WZelle As Integer = 104
    Public HZelle As Integer = 95
    Public IFlA() As IO.FileInfo
    Public IMGA() As Image
    Public IMGFls() As IO.FileInfo
    Public IMG() As Image
    Public IMGMark() As Boolean
    Public ANZ As Integer
    Public ANZworker As Integer
    Public WorkerSleep As Boolean = True

End Module
