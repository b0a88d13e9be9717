' Shows a user's training results: the constructor allocates the per-task and per-slot arrays and
' stores the default column positions, then Load fills task names and reference values and builds
' the user's result folder and one file path per task. After a training it displays and saves the
' text results; without a training it turns the end button into a back button, disables retraining
' and shows waiting placeholders. On both paths the background worker is started once, and Load
' finally checks whether any of the four result files exists.
Partial Public Class Ergebnis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Allocates what Load and the loaders write. Slot arrays run 1 to 7: 1 to 3 the upper row LO,
    ''' MO, RO, 4 to 6 the lower row LU, MU, RU, 7 Ton.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' ReDim (4) gives indices 0 to 4, so tasks 1 to 4 are addressed directly and index 0 holds
        ' a placeholder entry.
        ReDim shtReferenzwertAufg(4)
        ReDim strAufgabenName(4)
        ReDim astrDateiFullName(4)
        amtTrainingsdaten = New System.Collections.ArrayList
        ' ReDim (7) gives indices 0 to 7, so slot 7 (Ton) can be addressed by its number.
        ReDim shtTempRTFelderFeld(7)
        ReDim intReizeGesamt(7)
        ReDim intRichtige(7)
        ReDim intFehler(7)
        ReDim intAuslassungen(7)
        ReDim shtReizIntervall(7)
        ReDim sngPunkteProMinute(7)
        ReDim sngZieleProMinute(7)
        intBigStepMinus = 25
        intBigStepPlus = 25
        X_Null = 18
        Y_Null = 270
        ' Columns of the default arrangement: Zeichen left, Kreis middle, Skala right
        LocationLinks = grpZeichen.Location
        LocationMitte = grpKreis.Location
        LocationRechts = grpSkala.Location
    End Sub

    Private Sub cmdNochmal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNochmal.Click
        ' Only this button sets the flag before closing; cmdEnde closes without it.
        Hauptformular.blnTrainAgain = True
        Me.Close()
    End Sub

    Private Sub cmdEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnde.Click
        Me.Close()
    End Sub

    Private Sub Ergebnis_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)

    End Sub

    Private Sub Ergebnis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        sizGrösseZuvor.Height = 718
        sizGrösseZuvor.Width = 980

        sizGrösseFürEinzel.Height = 624
        sizGrösseFürEinzel.Width = 984

        shtReferenzwertAufg(0) = 0
        shtReferenzwertAufg(1) = 350
        shtReferenzwertAufg(2) = 250
        shtReferenzwertAufg(3) = 250
        shtReferenzwertAufg(4) = 350

        strAufgabenName(0) = " --- "
        strAufgabenName(1) = "Kreis"
        strAufgabenName(2) = "Zeichen"
        strAufgabenName(3) = "Skala"
        strAufgabenName(4) = "Ton"

        ' Wenn das die Anzeigesituation BEIM START des Progs ist, dann kann TrainingStart = False sein!
        If Hauptformular.TrainingStart = False Then
            blnErgebnisAnzeigeOhneTraining = True
        End If

        If blnErgebnisAnzeigeOhneTraining Then
            ' Without a training the name comes from the main form's combo box selection,
            ' otherwise from ZDivideMain.
            strUserName = Hauptformular.cboUsername.SelectedItem
        Else
            strUserName = ZDivideMain.UserName
        End If

        strMainSavePath = Hauptformular.strMainSavePath
        strResultPath = Hauptformular.strResultPath
        ' Adds a separator only when missing, e.g. "C:\Res" becomes "C:\Res\" and then
        ' "C:\Res\Name".
        If Microsoft.VisualBasic.Right(strResultPath, 1) <> "\" Then
            strResultPath &= "\"
        End If
        strResultPath &= strUserName

        astrDateiFullName(0) = strResultPath
        astrDateiFullName(1) = strResultPath & "\circle.bin"
        astrDateiFullName(2) = strResultPath & "\string.bin"
        astrDateiFullName(3) = strResultPath & "\scale.bin"
        astrDateiFullName(4) = strResultPath & "\tone.bin"

        ' The track bar shows zoom as a percentage: a zoom of 0.5 becomes 50.
        trbZoom.Value = ppcDruckTrainingVorschau.Zoom * 100

        If blnErgebnisAnzeigeOhneTraining = False Then

            cmdEnde.Text = "Be&enden"
            cmdNochmal.Enabled = True

            ' hier jetzt Ergebnisse schreiben:
            TextErgebnisseAnzeigen()

            ' Saving runs only after the results have been written to the display.
            Ergebnisse_Speichern()

        Else

            cmdEnde.Text = "&Zurück"   ' Text ändert sich, andere Aufgabe
            cmdNochmal.Enabled = False

            ' On this path the worker starts here; the start further down is guarded, so it runs
            ' once per Load.
            bgwBackgroundWorker.RunWorkerAsync()

            strUserName = Trim(Hauptformular.cboUsername.SelectedItem)
            lblZusfassDaten.Text = "Bitte warten - frühere Ergebnisse suchen / einlesen... 1%"
            lblZusfassDatenA.Text = "Bitte warten - frühere Ergebnisse suchen / einlesen... 1%"
            lblZusfassName.Text = ""
            lblZusfassNameA.Text = ""
            lblGesamtPunkte.Text = " - "
            lblPunkteProMinute.Text = " - "
            lblMWGesamt.Text = " - "
            lblQualitätGesamt.Text = " - "

        End If


        ' Replaces the 718 by 980 value set at the start of Load with the form's actual size.
        sizGrösseZuvor = Me.Size

        pnlEinzelLoading.Visible = True
        pnlEinzelLoading.Location = New Point(20, 20)

        If blnErgebnisAnzeigeOhneTraining = False Then
            bgwBackgroundWorker.RunWorkerAsync()
        End If


        ' erst nur testen, ob eine Datei überhaupt vorhanden ist
        Dim CircleResultsFile As New IO.FileInfo(astrDateiFullName(1))
        Dim StringResultsFile As New IO.FileInfo(astrDateiFullName(2))
        Dim ScaleResultsFile As New IO.FileInfo(astrDateiFullName(3))
        Dim ToneResultsFile As New IO.FileInfo(astrDateiFullName(4))

        Dim blnAufgabenDateienSindVorhanden As Boolean

        ' Or evaluates all four Exists checks; the result is True if at least one file exists.
        blnAufgabenDateienSindVorhanden = CircleResultsFile.Exists Or StringResultsFile.Exists Or ScaleResultsFile.Exists Or ToneResultsFile.Exists

        ' Only a missing set of files overwrites the labels; otherwise they keep the text set by
        ' the branch above.
        If blnAufgabenDateienSindVorhanden = False Then

            lblZusfassDaten.Text = "Keine Ergebnisdateien gefunden"
            lblZusfassDatenA.Text = "Keine Ergebnisdateien gefunden"

        End If


    End Sub
End Class
