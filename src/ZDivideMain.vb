''' <summary>
''' The training window. Hauptformular sets the public fields before ShowDialog; Ergebnis reads
''' the counts and the entry arrays afterwards.
''' </summary>
Public Class ZDivideMain

    ' Header of Users.lst and of the result files
    Public Const SpeicherVersion As Int16 = 1

    ' Set by Hauptformular before the training
    Public TrainingsdauerGeplant As Double                  'Sekunden
    Public SkalaTraining, KreisTraining, ZeichenTraining, TonTraining As Boolean
    Public KreisPause, GlobalAdaptiv, SpezifischAdaptiv, RestZeitAnzeigen As Boolean
    Public AufgabeLinks, AufgabeMitte, AufgabeRechts As Char
    Public Adaptivität As Byte                              '0 fest, 1 global, 2 spezifisch
    Public SkalaTempo As Integer                            'ms
    Public SkalaTempFeld(4), KreisTempFeld(4), ZeichenTempFeld(4), TonTempFeld(4) As Integer
    Public SkalaWKeit, KreisWKeit, ZeichenWKeit, TonWKeit As Double
    Public AblenkerRichtungLinksRechts As Integer           '-1 links, 1 rechts
    Public UserName As String
    Public StartZeit As Date

    ' Results read by Ergebnis
    Public AnzahlKreis, AnzahlZeichen, AnzahlSkala, AnzahlTon As Integer
    Public KreisRichtige, KreisFehler, KreisAuslassungen As Integer
    Public ZeichenRichtige, ZeichenFehler, ZeichenAuslassungen As Integer
    Public SkalaRichtige, SkalaFehler, SkalaAuslassungen As Integer
    Public TonRichtige, TonFehler, TonAuslassungen As Integer
    Public KreisRTFeld(), ZeichenRTFeld(), SkalaRTFeld(), TonRTFeld() As Short
    Public KreisTempoFeld(), ZeichenTempoFeld(), SkalaTempoFeld(), TonTempoFeld() As Short
    Public TrainingsZeitspanne As TimeSpan

End Class
