' Handles the results form's events. When the background worker completes, it marks old results as
' loaded, swaps the loading panels for the Einzel and LangZeit chart controls, shows the last
' record, forces a repaint and writes the long-term figures into text boxes. Switching tabs
' resizes the form around tab 3 and rescales the print preview on tab 4. The key handlers keep a
' Ctrl-pressed flag for txtTrainingsNr.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Drawing.Printing

Partial Public Class Ergebnis
    Inherits System.Windows.Forms.Form

#Region "Steuerelemente"
#End Region

#Region "Level - Klassenglobale Deklarationen"

#End Region

#Region "Feld - Klassenglobale Deklarationen"
#End Region

#Region "Initialisierungen"


#End Region

#Region "Public Sub Methoden"

#End Region

#Region "Public Function Methoden"

#End Region

#Region "PrivateSub - Methoden"

#End Region

#Region "PrivateFunction - Methoden"

#End Region

#Region "Ereignisse"


    'Das Ereignis RunWorkerCompleted tritt ein, wenn der Hintergrundvorgang
    'beendet wurde, abgebrochen wurde oder eine Ausnahme auslöste.
    Private Sub bgwBackgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) _
        Handles bgwBackgroundWorker.RunWorkerCompleted

        ' Set on every completion, including cancellation or an error, because e is never
        ' inspected.
        blnAlteErgebnisseSindGeladen = True

        'Feld für das Laden der letzten Eingaben wird wieder unsichtbar geschaltet.
        pnlEinzelLoading.Visible = False
        pnlLangzeitLoading.Visible = False

        pnlEinzelTraining.Visible = True
        picEinzelTraining.Visible = True
        picEinzelXBeschriftung.Visible = True
        picEinzelXSpitze.Visible = True
        picEinzelYAchse.Visible = True
        picEinzelYBeschriftung.Visible = True

        pnlLangZeitVerlauf.Visible = True
        picLangZeitVerlauf.Visible = True
        picLangZXBeschriftung.Visible = True
        picLangZXSpitze.Visible = True
        picLangZYAchse.Visible = True
        picLangZYBeschriftung.Visible = True

        ' Runs after the controls become visible and before the explicit Refresh calls, so the
        ' repaint includes its output.
        LetztenDatensatzAnzeigen()

        pnlEinzelTraining.Refresh()
        picEinzelTraining.Refresh()
        picEinzelXBeschriftung.Refresh()
        picEinzelXSpitze.Refresh()
        picEinzelYAchse.Refresh()
        picEinzelYBeschriftung.Refresh()

        pnlLangZeitVerlauf.Refresh()
        picLangZeitVerlauf.Refresh()
        picLangZXBeschriftung.Refresh()
        picLangZXSpitze.Refresh()
        picLangZYAchse.Refresh()
        picLangZYBeschriftung.Refresh()

        txtMWLangzeit.Text = Format(sngMWLangzeit, "0.#")
        ' Quality is scaled by 100 before formatting, so 0.8567 becomes 85.67; "0.##" drops
        ' trailing zeros.
        txtQualLangzeit.Text = Format(sngQualLangzeit * 100, "0.##")
        txtPkteProMinuteLangzeit.Text = Format(sngPkteLangzeit, "0.##")


    End Sub

    Private Sub tabErgebnis_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles tabErgebnis.SelectedIndexChanged

        ' Tab 3 has its own remembered size. Entering it saves the current size and applies
        ' sizGrösseFürEinzel. Leaving it stores the size the user left there and restores the
        ' earlier size. All of this is skipped while the form is maximized.
        If Me.WindowState <> FormWindowState.Maximized Then
            If tabErgebnis.SelectedIndex = 3 Then
                sizGrösseZuvor = Me.Size
                Me.Size = sizGrösseFürEinzel
            End If
            If tabErgebnis.SelectedIndex <> 3 And _
                shtTabIndexZuvor = 3 Then
                sizGrösseFürEinzel.Height = Me.Size.Height
                sizGrösseFürEinzel.Width = Me.Size.Width
                Me.Size = sizGrösseZuvor
            End If
        End If
        ' Updated even when maximized, so the leave-tab-3 check always compares against the
        ' previously shown tab.
        shtTabIndexZuvor = CShort(tabErgebnis.SelectedIndex)

        If tabErgebnis.SelectedIndex = 4 Then
            ppcDruckTrainingVorschau.InvalidatePreview()
            ' Zoom is the preview width divided by 880, so a width of 660 gives 0.75 and a
            ' trackbar value of 75.
            ppcDruckTrainingVorschau.Zoom = ppcDruckTrainingVorschau.Width / 880
            trbZoom.Value = CInt(ppcDruckTrainingVorschau.Width / 880 * 100)
        End If

    End Sub

    Private Sub txtTrainingsNr_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
        Handles txtTrainingsNr.KeyDown

        ' The flag reflects only the most recent key press in this box, and any key release clears
        ' it.
        If e.Control Then
            blnStrgTasteGedrückt = True
        Else
            blnStrgTasteGedrückt = False
        End If

    End Sub

    Private Sub txtTrainingsNr_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) _
        Handles txtTrainingsNr.KeyUp

        blnStrgTasteGedrückt = False

    End Sub

#End Region


End Class
