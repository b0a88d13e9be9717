<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Hauptformular
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Assigning a new object to such a field
    ''' detaches its handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents cmdStartTraining As System.Windows.Forms.Button
    Friend WithEvents GruppeAufgaben As System.Windows.Forms.GroupBox
    Friend WithEvents chkTonTraining As System.Windows.Forms.CheckBox
    Friend WithEvents chkZeichenTraining As System.Windows.Forms.CheckBox
    Friend WithEvents chkKreisTraining As System.Windows.Forms.CheckBox
    Friend WithEvents chkSkalaTraining As System.Windows.Forms.CheckBox
    Friend WithEvents GruppeDauer As System.Windows.Forms.GroupBox
    Friend WithEvents updTrainingsDauer As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMinuten As System.Windows.Forms.Label
    Friend WithEvents GruppeBenutzer As System.Windows.Forms.GroupBox
    Friend WithEvents cboUsername As System.Windows.Forms.ComboBox
    Friend WithEvents cmdEnde As System.Windows.Forms.Button
    Friend WithEvents tabOptionen As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GruppeIntervall As System.Windows.Forms.GroupBox
    Friend WithEvents rbtSekunden_8_0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSekunden_6_0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSekunden_5_0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSekunden_4_0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSekunden_3_0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSekunden_2_5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSekunden_2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSekunden_1_5 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GruppeWKeit As System.Windows.Forms.GroupBox
    Friend WithEvents lblKreis As System.Windows.Forms.Label
    Friend WithEvents updKreisWKeit As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTon As System.Windows.Forms.Label
    Friend WithEvents updTonWKeit As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblZeichen As System.Windows.Forms.Label
    Friend WithEvents updZeichenWKeit As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkGlobalWKeit As System.Windows.Forms.CheckBox
    Friend WithEvents updGlobalWKeit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbtSekunden_Adaptiv As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GruppeAnordnung As System.Windows.Forms.GroupBox
    Friend WithEvents grpZeichen As System.Windows.Forms.GroupBox
    Friend WithEvents rbtZeichenRechts As System.Windows.Forms.RadioButton
    Friend WithEvents rbtZeichenMitte As System.Windows.Forms.RadioButton
    Friend WithEvents rbtZeichenLinks As System.Windows.Forms.RadioButton
    Friend WithEvents grpKreis As System.Windows.Forms.GroupBox
    Friend WithEvents rbtKreisRechts As System.Windows.Forms.RadioButton
    Friend WithEvents rbtKreisMitte As System.Windows.Forms.RadioButton
    Friend WithEvents rbtKreisLinks As System.Windows.Forms.RadioButton
    Friend WithEvents grpSkala As System.Windows.Forms.GroupBox
    Friend WithEvents rbtSkalaRechts As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSkalaMitte As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSkalaLinks As System.Windows.Forms.RadioButton
    Friend WithEvents txtAlternateSavePath As System.Windows.Forms.TextBox
    Friend WithEvents rbtUseStandardSavePath As System.Windows.Forms.RadioButton
    Friend WithEvents rbtUseAlternateSavePath As System.Windows.Forms.RadioButton
    Friend WithEvents btnSelectSavePath As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when a folder was confirmed, and SelectedPath is
    ''' meaningful only in that case.
    ''' </summary>
    Friend WithEvents FolderBrowserDialogSavePath As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnStickBindung As System.Windows.Forms.Button
    Friend WithEvents chkLogFile As System.Windows.Forms.CheckBox
    Friend WithEvents grpSonstige As System.Windows.Forms.GroupBox
    Friend WithEvents btnLogFileOeffnen As System.Windows.Forms.Button

#End Region


    ''' <summary>
    ''' Boolean fields default to False until set.
    ''' </summary>
    Public TrainingStart As Boolean
    'Variable auf Trueh = Training starten, False = Option wählen
    '-> Wird in der Start- Prozedur des Trainingsmoduls geändert (True)
    Public KreisTempo As Integer
    Public ZeichenTempo As Integer
    Public TonTempo As Integer
    Public SkalaTempo As Integer
    Public GlobalTempo As Integer
    'Minimale Zeit in der man auf die Aufgabe reagieren muss (Millisekunden)
    'Aufgabenpositionen UNTEN
    Public AufgabeLinks As Char
    Public AufgabeMitte As Char
    Public AufgabeRechts As Char
    'Aufgabenpositionen OBEN
    Public SkalaPos As Char
    Public KreisPos As Char
    Public ZeichenPos As Char
    'Default-Aufgabenpositionen auf Bildschirm (in Startprozedur in "Trainingmodul"
    'bestimmt
    'allgemeine Deklarationen (nicht sichtbar für andere Programme)
    Public AufgPositionZuWählen As Byte
    Public AufgPositionAusgewählt As Byte
    ''' <summary>
    ''' Long is 64 bit, wide enough for raw tick counts. An Integer counting 10,000,000 ticks per
    ''' second would overflow after about 214 seconds.
    ''' </summary>
    Private lngStart As Long
    Private lngAktuell As Long
    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until ReDim or assignment. Reading Length or an
    ''' element before then throws NullReferenceException, and ReDim without Preserve clears every
    ''' value already stored.
    ''' </summary>
    Private dblMS() As Double
    ''' <summary>
    ''' Raw ElapsedTicks count in units of 1 / Stopwatch.Frequency seconds, not TimeSpan ticks.
    ''' Milliseconds = ticks * 1000 / Frequency, so 25,000 ticks at a Frequency of 10,000,000 give
    ''' 2.5 ms. The field is Nothing until an instance is created.
    ''' </summary>
    Private stwTestStopWatch As System.Diagnostics.Stopwatch
    Private lngTestStart As Long
    Public WindowsTakt As Double

    Protected Friend blnElderexVersion As Boolean
    'Variable, zur Identifizierung der Testversion von Z-Divide
    'bool = true: Testversion, bool = false: Demo-Version!!! (nicht Test)
    Protected Friend datGrenzeProgrammBenutzung As Date
    'Variablen für die Testversion die beinhalten bis wann das Programm benutzt werden kann.
    'Muss bei jeder Auslieferung einer neuen Testversion geändert werden.
    'bzw. wird im Changelog beschrieben, ob die Version später ist als die Version auf dem PC
    'Wird dort überschrieben um die Testperiode zu verlängern!
    'Das sind die Input-Keys der Elderex-Version
    'Die eingebenen Keys stehen im File-Registry.Key von Z-Divide und werden beim Start hier überschrieben.
    Private strProductSystemKey() As String
    '>> Das Feld enthält..... >> intAnzahlKeys
    '1. Product System Key = Z-Divide Hauptprogramm)
    Protected Friend strTestProdSysKey() As String
    'Sind die Keys, die Z-Divide im Testbetrieb prüft ob ok. > sind die richtigen
    Protected Friend blnNewInputKey As Boolean
    '(Für Registrierung) wird auf True gestellt wenn  eine Registrierung stattfindet, damit
    'im Programmfile > Form-Load der Registry-Key geschrieben wird.
    Protected Friend blnVollversion As Boolean  'Variable mit der Aussage ob Vollversion oder nicht
    'Wird im Form-Load von .NewInputKey überschrieben
    Protected Friend blnTrainingMoeglich As Boolean    'Z-Divide im Testbetrieb oder defekt (erstmal mit einem Product-Key ausgestattet
    'Kann nicht trainiert werden)
    Private strInfosForPreKey As String    ' für Preinstalled-Licence
    Private strSystemKey As String         ' anderer Register-Key
    Private strPSKeys() As String          ' Product-Keys
    Private strSysKeys() As String         ' eigene passende-Keys für ProductKeys
    Private blnNoDistinct_USB_ID() As Boolean
    Private bytUpdateStart() As Byte       'Variable mit der Programm-Einstellung für automatische Updates "byt" = Wert 0=von Hand, 1=Automatisch...
    Private shtCheckFrequency() As Short      'Angabe der Update-Suche in Anzahl Tage (wird in Settings abgespeichert)
    ''' <summary>
    ''' ReDim a(n) allocates n + 1 elements, indices 0 to n. With intAnzahlKeys = 3, ReDim
    ''' a(intAnzahlKeys) gives four slots, so loops bounded by the count and loops bounded by UBound
    ''' differ by one.
    ''' </summary>
    Private intAnzahlKeys As Integer       'Anzahl der Produkt-Keys...
    Private strRegistryPSKeys() As String  'Die PSkeys, die auf dem Computer in der Registry stehen.....
    Private strRegistrySysKeys() As String 'Die Sys-Keys, die auf dem Computer in der Registry stehen.....
    '... wobei ...Registry..Key die Keys sind, die sich im Registry-Editor befinden
    Private intAnzahlRegistryKeys As Integer 'Anzahl der DB-Datensätze...
    Private blnKorrekterHardlockAngeschlossen As Boolean
    'Variable die identifiziert ob ein oder doch der Harlock angeschlossen ist..
    Private strDriveLetterHardlock As String
    Private strVolumeNameHardlock As String
    Public blnHauptformularIstGeladen As Boolean
    'Wird auf True gestellt, wenn Hauptformular vollständig aufgebaut ist und steht im Load vom Formular!
    'Dies ist für diverse Funktionen wichtig, welche auch noch prgm-intern ausgeführt werden, obwohl noch nicht alles geladen ist z.B. USBSticksAnalyse!
    'Allgemeine Dekl. für User-Objekte
    Private uoaUsername() As String
    ''' <summary>
    ''' A ReDim of one uoa array without the others leaves them at different lengths, so an index
    ''' valid in one of them can throw IndexOutOfRangeException in another.
    ''' </summary>
    Private uoaLetztesTraining() As Long
    'Die Zeitzählungsfunktion und Zeitdifferenzierung im Datensatz findet auch in Sekundengenauigkeit statt!
    'WICHTIG: Das letzte Training, wenn ein Training > Dauer ist, dann wird Trainingsdauer neu eingelesen vom Profil, da sonst bei der ganzen Berechnung Verschiebungen stattfinden!
    Private uoaTrainingsdauer() As Byte
    Private uoaAufgabeLinksUnten() As Byte
    Private uoaAufgabeMitteUnten() As Byte
    Private uoaAufgabeRechtsUnten() As Byte
    Private uoaTonTraining() As Byte
    '1-Option für die Reaktionszeit (immer festes Intervall zwischen zwei Einzelaufgaben also keine Varianz)
    'Wird in tinIntervall Sekunden angegeben, also dict.Min in Tempos umwandeln!
    Private uoaReizTakt() As Short
    '1-Option mit Varianz, variable um die dict.Min das heisst hier aber nicht in Minuten sondern direkt in Sekunden!
    Private uoaAdaptivität() As Byte
    Private uoaReaktionszeitenAnzeigen() As Boolean
    'checkbox True (1-false)
    Private uoaVisuellesFeedback() As Boolean
    Private uoaAblenkerRechts() As Byte
    Private uoaAblenkerLinks() As Byte
    Private uoaAblenkerObenUnten() As Byte
    Private uoaAblenkerRichtung() As Byte
    'RadioButton (False=oben, True=unten)
    Private uoaZeitAnzeige() As Boolean
    'checkbox True (1-false)
    Private uoaAnzeigeMinimumWidth() As Short
    Private uoaAnzeigeMinimumHeigth() As Short
    Private uoaWkeitTyp() As Byte
    Private uoaWkeitKreis() As Byte
    Private uoaWkeitZeichen() As Byte
    Private uoaWkeitSkala() As Byte
    Private uoaWkeitTon() As Byte
    'für Update
    Protected Friend UpdateStart As Byte
    'Darf nicht private sein, da Sie direkt in den FormFeedback (Child-Form) benötigt wird!
    Protected Friend UpdateCheckFrequency As Short
    Private UpdateStatus As Integer
    ''' <summary>
    ''' The status values 0 to 5 are distinct. UpdateStatus starts at 0, which equals
    ''' UpdateStatusUnklar, because an Integer field defaults to 0. A new status needs an unused
    ''' number so existing comparisons keep their meaning.
    ''' </summary>
    Private Const UpdateStatusUnklar As Integer = 0
    Private Const UpdateStatusProgrammFehler As Integer = 1
    Private Const UpdateStatusBereitsAllesAktuell As Integer = 2
    Private Const UpdateStatusUpdatesVorhanden As Integer = 3
    Private Const UpdateStatusMancheUpdatesInstalliert As Integer = 4
    Private Const UpdateStatusAlleUpdatesInstalliert As Integer = 5
    ''' <summary>
    ''' String fields start as Nothing, and Path.Combine throws ArgumentNullException on a Nothing
    ''' argument.
    ''' </summary>
    Public strMainSavePath As String

    Public strResultPath As String
    Protected Friend strConfigPfad As String
    Public strAppPath As String
    'Durchläufe für FormResultRegistry vom Hauptform initialisiert (richtet sich nach der Anzahl Registrierungseinträge
    '.. siehe dort!
    Private intUserMaximalMenge As Integer
    Private intAnzahlDatensätze As Integer
    '(Sind auch in TrainingsModul deklariert, damit als Hildsvariable vorhanden)
    'TrainAgain (ja/nein) -> True = ja, False = nein
    Public blnTrainAgain As Boolean
    Public blnNichtSpeichern As Boolean
    'Durch Abbruch im TrainingsModul wird verhindert, dass Daten des abgebrochenen Trainings
    'gespeichert werden.
    Public intUsedCBOIndex As Integer
    '.. Nach einem Training den richtigen Eintag wählen,
    ' da der neu erstellte Eintrag immer oben steht!
    Private blnVerbooseMode As Boolean
    Private blnLogFileMode As Boolean
    Private strFeedbackText As String
    Private SysUserSessionID As String

End Class
