' Declares the state of a Windows Forms results window, marked as designer-generated, with no
' methods of its own. The controls fall into a few groups: radio buttons and a picture box for a
' long-term view, two loading panels with progress bars, a group box of per-position text boxes,
' and a print tab with preview, document, dialog, zoom track bar and button. The plain fields hold
' the same statistics once for each of the prefixes Kreis, Zeichen, Ton and Skala. They also hold
' point and rectangle arrays for drawing, file read positions, window-size bookkeeping and
' print-page counters.
#Region "Imports"

Imports System.ComponentModel
Imports System.Drawing.Printing

#End Region

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Ergebnis
    Inherits System.Windows.Forms.Form

#Region "Attribute"

    ''' <summary>
    ''' Windows Forms designer convention: the container for the form's non-visual components, kept
    ''' apart from the controls below.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The three radio buttons share one parent only if the designer places them in the same
    ''' container; WinForms makes them mutually exclusive only within one parent.
    ''' </summary>
    Friend WithEvents rbtPkteProMinLangzeit As System.Windows.Forms.RadioButton
    Friend WithEvents rbtQualitätLangzeit As System.Windows.Forms.RadioButton
    Friend WithEvents rbtRTLangzeit As System.Windows.Forms.RadioButton
    Friend WithEvents picLangZXSpitze As System.Windows.Forms.PictureBox
    Friend WithEvents lblKreisLBL As System.Windows.Forms.Label
    Friend WithEvents lblKreisCHK As System.Windows.Forms.Label
    Friend WithEvents lblTonLBL As System.Windows.Forms.Label
    Friend WithEvents lblTonCHK As System.Windows.Forms.Label
    Friend WithEvents lblSkalaLBL As System.Windows.Forms.Label
    Friend WithEvents lblSkalaCHK As System.Windows.Forms.Label
    Friend WithEvents lblZeichenLBL As System.Windows.Forms.Label
    Friend WithEvents lblZeichenCHK As System.Windows.Forms.Label
    Friend WithEvents lblKreisPunkte As System.Windows.Forms.Label
    ''' <summary>
    ''' Two loading indicators with the same shape, one for Einzel and one for Langzeit: each is a
    ''' panel holding a ProgressBar and a Label.
    ''' </summary>
    Friend WithEvents pnlEinzelLoading As System.Windows.Forms.Panel
    Friend WithEvents pgbEinzelLoading As System.Windows.Forms.ProgressBar
    Friend WithEvents lblEinzelLoading As System.Windows.Forms.Label
    Friend WithEvents pnlLangzeitLoading As System.Windows.Forms.Panel
    Friend WithEvents pgbLangzeitLoading As System.Windows.Forms.ProgressBar
    Friend WithEvents lblLangezitLoading As System.Windows.Forms.Label
    ''' <summary>
    ''' Text boxes in this group come in Header/Reaktionen pairs for Links, Mitte, Rechts and Ton,
    ''' each pair with its own labels.
    ''' </summary>
    Friend WithEvents grpEinzelDateiAnzeige As System.Windows.Forms.GroupBox
    Friend WithEvents txtReaktionenTon As System.Windows.Forms.TextBox
    Friend WithEvents txtHeaderTon As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtReaktionenRechts As System.Windows.Forms.TextBox
    Friend WithEvents txtHeaderRechts As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtReaktionenMitte As System.Windows.Forms.TextBox
    Friend WithEvents txtHeaderMitte As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtReaktionenLinks As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtHeaderLinks As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tabErgebnisAusgabe As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The preview control, print document and print dialog work together: the document's PrintPage
    ''' events draw pages that the preview or the printer consume.
    ''' </summary>
    Friend WithEvents ppcDruckTrainingVorschau As System.Windows.Forms.PrintPreviewControl
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to BeginPrint, PrintPage and EndPrint on this
    ''' document.
    ''' </summary>
    Friend WithEvents DruckDokTraining As System.Drawing.Printing.PrintDocument
    Friend WithEvents DruckenDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TrackBar gives an integer position within its Minimum..Maximum range.
    ''' </summary>
    Friend WithEvents trbZoom As System.Windows.Forms.TrackBar
    Friend WithEvents btnDrucken As System.Windows.Forms.Button

    ''' <summary>
    ''' WithEvents allows a Handles clause on Tick; the timer raises Tick only while Enabled is
    ''' True.
    ''' </summary>
    Friend WithEvents timGroessenAnpassung As System.Windows.Forms.Timer

    ''' <summary>
    ''' The next 13 fields form one block: four Integers, Double/Single statistics, two Strings and
    ''' a Boolean. The identical block repeats for Zeichen, Ton and Skala, so a field added or
    ''' retyped here should be mirrored in all four.
    ''' </summary>
    Private KreisR As Integer
    Private KreisF As Integer
    Private KreisA As Integer
    Private KreisAnzahl As Integer
    Private KreisMW As Double
    Private KreisQualität As Single
    Private KreisMDX As Single
    Private KreisTempoMW As Double
    Private KreisPunkte As Double
    Private KreisSD As Single
    Private KreisRTs As String
    Private KreisRTsSort As String
    Private KreisTraining As Boolean
    Private ZeichenR As Integer
    Private ZeichenF As Integer
    Private ZeichenA As Integer
    Private ZeichenAnzahl As Integer
    Private ZeichenMW As Double
    Private ZeichenQualität As Single
    Private ZeichenMDX As Single
    Private ZeichenTempoMW As Double
    Private ZeichenPunkte As Double
    Private ZeichenSD As Single
    Private ZeichenRTs As String
    Private ZeichenRTsSort As String
    Private ZeichenTraining As Boolean
    Private TonR As Integer
    Private TonF As Integer
    Private TonA As Integer
    Private TonAnzahl As Integer
    Private TonMW As Double
    Private TonQualität As Single
    Private TonMDX As Single
    Private TonTempoMW As Double
    Private TonPunkte As Double
    Private TonSD As Single
    Private TonRTs As String
    Private TonRTsSort As String
    Private TonTraining As Boolean
    Private SkalaR As Integer
    Private SkalaF As Integer
    Private SkalaA As Integer
    Private SkalaAnzahl As Integer
    Private SkalaMW As Double
    Private SkalaQualität As Single
    Private SkalaMDX As Single
    Private SkalaTempoMW As Double
    Private SkalaPunkte As Double
    Private SkalaSD As Single
    Private SkalaRTs As String
    Private SkalaRTsSort As String
    Private SkalaTraining As Boolean
    Private GW_Punkte As Double
    Private GW_ReaktionenProMinute As Double
    ''' <summary>
    ''' These four Short arrays are Public, unlike the other per-prefix fields, so code outside the
    ''' class can read or replace them. Their order here is Kreis, Zeichen, Skala, Ton.
    ''' </summary>
    Public shtKreisRTFeld() As Short
    Public shtZeichenRTFeld() As Short
    Public shtSkalaRTFeld() As Short
    Public shtTonRTFeld() As Short
    Private shtTempRTFeld() As Short
    ''' <summary>
    ''' A jagged array: each element is a separate Short array that can differ in length.
    ''' </summary>
    Private shtTempRTFelderFeld()() As Short
    ''' <summary>
    ''' Training and long-term PointF series, one pair per prefix.
    ''' </summary>
    Private KreisTrainingsverlauf() As System.Drawing.PointF
    Private KreisLangzeitverlauf() As System.Drawing.PointF
    Private ZeichenTrainingsverlauf() As System.Drawing.PointF
    Private ZeichenLangzeitverlauf() As System.Drawing.PointF
    Private SkalaTrainingsverlauf() As System.Drawing.PointF
    Private SkalaLangzeitverlauf() As System.Drawing.PointF
    Private TonTrainingsverlauf() As System.Drawing.PointF
    Private TonLangzeitverlauf() As System.Drawing.PointF
    ''' <summary>
    ''' Protected Friend makes these flags reachable from the same assembly and from derived
    ''' classes.
    ''' </summary>
    Protected Friend blnNichtSpeichern As Boolean
    Private strMainSavePath As String
    Private amtTrainingsdaten As System.Collections.ArrayList
    Private lngTrainingsDatumIndex As Long
    Private lngTrainingsDatum As Long
    Private shtDummyMW As Short
    Private shtDummyMD As Short
    Private blnFormIstGeladen As Boolean
    Protected Friend blnAlteErgebnisseSindGeladen As Boolean
    ''' <summary>
    ''' Each position code (LO, MO, RO, LU, MU, RU, Ton) gets a trio: one PointF array and two
    ''' RectangleF arrays with the suffixes _F and _A. The unprefixed ptsRT/ptsF/ptsA trio after
    ''' them has the same shape.
    ''' </summary>
    Private ptsLO_RT() As System.Drawing.PointF
    Private ptsLO_F() As System.Drawing.RectangleF
    Private ptsLO_A() As System.Drawing.RectangleF
    Private ptsMO_RT() As System.Drawing.PointF
    Private ptsMO_F() As System.Drawing.RectangleF
    Private ptsMO_A() As System.Drawing.RectangleF
    Private ptsRO_RT() As System.Drawing.PointF
    Private ptsRO_F() As System.Drawing.RectangleF
    Private ptsRO_A() As System.Drawing.RectangleF
    Private ptsLU_RT() As System.Drawing.PointF
    Private ptsLU_F() As System.Drawing.RectangleF
    Private ptsLU_A() As System.Drawing.RectangleF
    Private ptsMU_RT() As System.Drawing.PointF
    Private ptsMU_F() As System.Drawing.RectangleF
    Private ptsMU_A() As System.Drawing.RectangleF
    Private ptsRU_RT() As System.Drawing.PointF
    Private ptsRU_F() As System.Drawing.RectangleF
    Private ptsRU_A() As System.Drawing.RectangleF
    Private ptsTon_RT() As System.Drawing.PointF
    Private ptsTon_F() As System.Drawing.RectangleF
    Private ptsTon_A() As System.Drawing.RectangleF
    Private ptsRT() As System.Drawing.PointF
    Private ptsF() As System.Drawing.RectangleF
    Private ptsA() As System.Drawing.RectangleF
    ''' <summary>
    ''' Three PointF series (MWs, Quals, Pkte), matched by the three Single values after them.
    ''' </summary>
    Private ptsMWs() As System.Drawing.PointF
    Private ptsQuals() As System.Drawing.PointF
    Private ptsPkte() As System.Drawing.PointF
    Private sngMWLangzeit As Single
    Private sngPkteLangzeit As Single
    Private sngQualLangzeit As Single
    ''' <summary>
    ''' Per-file arrays: full names and lengths, alongside one scalar length.
    ''' </summary>
    Private astrDateiFullName() As String
    Private lngDateiLen As Long
    Private alngDateiLen() As Long
    Private strResultPath As String
    Private strUserName As String
    Private strAufgabenName() As String
    Private shtReferenzwertAufg() As Short
    ''' <summary>
    ''' A Long total is used here, so durations summed over many records are less likely to overflow
    ''' than an Integer would be.
    ''' </summary>
    Private lngGesamtDauerAlleTrainings As Long
    Private intIndexLaengstesTraining As Long
    Private intLaengstesTraining As Integer
    Private intIndexMaxPunkteProMinute As Long
    Private intMaxPunkteProMinute As Integer
    Private intIndexMaxPunkteTraining As Long
    Private intMaxPunkteTraining As Integer
    Private strStartZeitLaengstesTraining As String
    Private strDauerLaengstesTraining As String
    Private strRTString() As String
    Private shtReizIntervall() As Short
    Private shtAdaptivität As Short
    Private intReizeGesamt() As Integer
    Private intRichtige() As Integer
    Private intFehler() As Integer
    Private intAuslassungen() As Integer
    Private sngPunkteProMinute() As Single
    Private sngZieleProMinute() As Single
    ''' <summary>
    ''' Three Long file offsets for the previous, current and next position. Arrays of the same
    ''' three kinds follow further down.
    ''' </summary>
    Private lngDateiPositionAnfangVorheriger As Long
    Private lngDateiPositionAnfangAktuell As Long
    Private lngDateiPositionAnfangNächster As Long
    ''' <summary>
    ''' Public Long fields, so a total length and a running read position are visible outside the
    ''' class.
    ''' </summary>
    Public lngDateiLängeGesamt As Long
    Public lngDateiGesamtLesePos As Long
    Private intBigStepMinus As Integer
    Private intBigStepPlus As Integer
    Private strErrorinDatensätzen As String
    ''' <summary>
    ''' Arrays parallel to the three scalar offsets above, one set per element.
    ''' </summary>
    Private lngDateiPosVorheriger() As Long
    Private lngDateiPosAktuell() As Long
    Private lngDateiPosNächster() As Long
    Private astrHeader() As String
    ''' <summary>
    ''' Stored Size and FormWindowState values let earlier window geometry be compared with or
    ''' restored to the current one.
    ''' </summary>
    Private sizGrösseFürEinzel As System.Drawing.Size
    Private sizGrösseZuvor As System.Drawing.Size
    Private fwsWindowStateZuvor As System.Windows.Forms.FormWindowState
    ''' <summary>
    ''' Flags named "Reflektorisch" mark size and tab changes that set apart some changes from
    ''' others.
    ''' </summary>
    Private blnReflektorischeAenderungGroesse As Boolean
    Private blnTabReflektorischGeaendert As Boolean
    Private shtTabIndexZuvor As Short
    ''' <summary>
    ''' Integer pixel bounds (X_Null, Y_Null, X_Max, Y_Max) plus a per-unit step for drawing.
    ''' </summary>
    Private X_Null As Integer
    Private Y_Null As Integer
    Private X_Max As Integer
    Private Y_Max As Integer
    Private intPkteProTraining As Integer
    Private intXEinheit As Integer
    ''' <summary>
    ''' Three screen Points for Links, Mitte and Rechts.
    ''' </summary>
    Private LocationLinks As System.Drawing.Point
    Private LocationMitte As System.Drawing.Point
    Private LocationRechts As System.Drawing.Point
    Private MaxPage As Integer
    Private blnErgebnisAnzeigeOhneTraining As Boolean
    ''' <summary>
    ''' A start DateTime and a span stored as an Integer count of milliseconds. Int32 limits the
    ''' span to about 24.8 days.
    ''' </summary>
    Private datStartzeit As System.DateTime
    Private TrainingszeitspanneInMS As Integer
    ''' <summary>
    ''' Page number and per-prefix reaction counters carried across PrintPage calls, so each page
    ''' can continue where the previous one stopped.
    ''' </summary>
    Private SeiteNr As Integer
    Private AktuelleReaktionKreisPrintOut As Integer
    Private AktuelleReaktionZeichenPrintOut As Integer
    Private AktuelleReaktionSkalaPrintOut As Integer
    Private AktuelleReaktionTonPrintOut As Integer
    Private AktuelleZeilePrintOut As Integer
    ''' <summary>
    ''' Boolean flags for zoom, upper-row, record-switch and Ctrl-key state.
    ''' </summary>
    Private blnUserAendertZoom As Boolean
    Private ObereReihe_Aktiv As Boolean
    Private BenutzerKannDatensatzWechseln As Boolean
    Private blnStrgTasteGedrückt As Boolean
#End Region
End Class
