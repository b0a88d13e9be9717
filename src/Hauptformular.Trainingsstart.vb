' Prepares and starts a training session from this options form. Einstellungen_Vornehmen reads the
' form's controls and the shared tempo, position and task fields, and writes them into
' ZDivideMain: per-resolution layout, visible training elements, their positions, timer intervals,
' probabilities and distractors. cmdStartTraining_Click then saves and reloads the names file and
' shows ZDivideMain modally. After the dialog closes it disposes ZDivide.Ergebnis and ZDivideMain,
' and blnTrainAgain decides whether this form reappears or closes. The tempo radio buttons fill
' the shared tempo fields through TempoAnpassung, and those values only reach ZDivideMain when
' Einstellungen_Vornehmen runs at start.
Imports System
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ControlChars


Partial Public Class Hauptformular
    Inherits System.Windows.Forms.Form

#Region "Unverknüpfte Implementierungen Fensterrand und Icon"

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause below is wired to whichever watcher instance
    ''' is assigned to this field; while it is Nothing, no DrivesChanged event reaches the handler.
    ''' </summary>
    Private WithEvents myDriveWatcher As DriveChangeWatcher

    ''' <summary>
    ''' A change of drives starts a new key search once the timer has run out.
    ''' </summary>
    Private Sub myDriveWatcher_DrivesChanged(sender As Object, e As EventArgs) Handles myDriveWatcher.DrivesChanged
        ' The handler only starts timHardlockReSearch; whatever the timer does runs in its own
        ' Tick handler, not here.
        timHardlockReSearch.Start()
    End Sub

#End Region

#Region "Allgemeine Verwendungszwecke"
    ''' <summary>
    ''' Leaves without starting a session; TrainingStart is set False so the flag records that this
    ''' exit did not begin training.
    ''' </summary>
    Private Sub cmdEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnde.Click

        TrainingStart = False
        ' Hide is called before Close so the window disappears at once, even if Close then
        ' triggers further closing handlers.
        Me.Hide()
        Me.Close()

    End Sub

    ''' <summary>
    ''' The order below matters: settings are applied to ZDivideMain, the names file is saved and
    ''' reloaded, the start time is taken, and only then is the training form shown modally.
    ''' </summary>
    Private Sub cmdStartTraining_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartTraining.Click

        ' Reset before the dialog, so only something that runs while ZDivideMain is open can make
        ' the check after ShowDialog take the "train again" branch.
        blnTrainAgain = False

        TrainingStart = True

        ' Name ist nur Standard. Wichtig CBO-Index in intUsedCboIndex
        intUsedCBOIndex = cboUsername.SelectedIndex

        ' SelectedIndex is -1 when the user typed a name or selected nothing; index 0 is used as
        ' the fallback.
        If intUsedCBOIndex < 0 Then
            intUsedCBOIndex = 0
        End If

        ' Must run before NamenOptionenDatei_Speichern, because it trims cboUsername.Text and
        ' replaces an empty name with "Standard", so the file is written with the cleaned name.
        Einstellungen_Vornehmen()

        ' Speichern der geänderten Namens-Datei
        NamenOptionenDatei_Speichern()

        ' Laden der geänderten Namens-Datei
        NamenOptionenDatei_Laden()

        '6. Damit erst hier gestartet wird
        'Zeit in grobem Modus nehmen, Überprüfung der Genauigkeit erst in Ergebnis.frm
        ZDivideMain.StartZeit = Now

        'Formen anzeigen
        Me.Hide()
        ' ShowDialog blocks here until ZDivideMain closes; StartZeit was set just before so the
        ' measured time begins right as the form opens.
        ZDivideMain.ShowDialog()

        ' Both forms are disposed after each session; Einstellungen_Vornehmen calls Scale, which
        ' multiplies the current sizes, so scaling the same instance in a second round would
        ' compound the factors.
        ZDivide.Ergebnis.Dispose()
        ZDivideMain.Dispose()

        ' Wieder zurück oder zu Ende ?
        If blnTrainAgain Then

            ' Returning to the options: the form is shown again on the first tab.
            Me.Show()
            tabOptionen.SelectedTab() = TabPage1

            ' Only indices 0 and 1 are restored: an index of 0 comes back as 0, and any other
            ' earlier index, for example 3, comes back as 1.
            If intUsedCBOIndex = 0 Then
                cboUsername.SelectedIndex = 0
            Else
                cboUsername.SelectedIndex = 1
            End If
        Else

            ' Without "train again" the options form closes as well.
            Me.Close()

        End If


    End Sub

    ''' <summary>
    ''' Converts the options into ZDivideMain layout and parameters. Each resolution block is a
    ''' separate If. If no resolution button is checked, every point stays at (0,0) and no minimum
    ''' size or scaling is applied. The three columns are left, middle and right; the ...Zeichen
    ''' points place the training groups and the ...Kreis points place the feedback pictures,
    ''' whichever element they belong to.
    ''' </summary>
    Private Sub Einstellungen_Vornehmen()

        ' Deklaration der Bereiche, in denen in Abhängigkeit von der Auflösung je nur ein Punkt auf dem Bildschirm verschoben wird (zB für die Farbpunkte)
        Dim struct1PointMitteZeichen As Point = New Point
        Dim struct1PointLinkZeichen As Point = New Point
        Dim struct1PointRechtsZeichen As Point = New Point

        ' The Kreis points share the X values of the Zeichen points but lie further down, so each
        ' feedback picture sits below its group in the same column.
        Dim struct1PointMitteKreis As Point = New Point
        Dim struct1PointLinkKreis As Point = New Point
        Dim struct1PointRechtsKreis As Point = New Point

        ' Deklaration der Bereiche, in denen die Bereiche in Abhängigkeit von der Auflösung im ganzen verschoben werden
        Dim struct1SizeTöne As Size = New Size

        ' Position of grpTöne; the tone group has no column choice and always uses this point.
        Dim struct1PointLinkTöneAdaption As Point = New Point

        ' Deklaration der Bereiche, die in Abhängigkeit von der Auflösung angepaßt werden - Mehrere Bereiche
        Dim struct1SizeFormular800x600 As Size = New Size
        ' Each minimum form size is the resolution minus 2 pixels in width and 30 in height, e.g.
        ' 1024x768 gives 1022x738.
        Dim struct1SizeFormular1024x768 As Size = New Size
        Dim struct1SizeFormular1280x960 As Size = New Size
        Dim struct1SizeFormular1600x1200 As Size = New Size

        ' 236 is the 800x600 base edge; the other sizes equal 236 times the resolution factor,
        ' rounded: 236×1.28=302.08→302, 236×1.6=377.6→378, 236×2=472.
        Dim struct1SizeSkalaKreisZeichen800x600 As Size = New Size
        Dim struct1SizeSkalaKreisZeichen1024x768 As Size = New Size(302, 302)
        Dim struct1SizeSkalaKreisZeichen1280x960 As Size = New Size(378, 378)
        Dim struct1SizeSkalaKreisZeichen1600x1200 As Size = New Size(472, 472)

        ' The factors are set only inside their own resolution block and are passed to
        ' Control.Scale, which multiplies the current bounds of the control and its children.
        Dim struct1ScaleFormularSkalaKreisZeichen1024x768 As SizeF
        Dim struct1ScaleFormularSkalaKreisZeichen1280x960 As SizeF
        Dim struct1ScaleFormularSkalaKreisZeichen1600x1200 As SizeF

        ' strFeedbackText is set at the start and at the end of this method as a progress marker.
        strFeedbackText = "Start Einstellungen vornehmen"
        ' -------------------------------------------------------------
        ' ------------- Mit dem Anpassen beginnen ---------------------
        ' -------------------------------------------------------------

        ' Formular ohne Scaling in Mindestgröße definieren

        struct1SizeFormular800x600.Height = 570
        ' The 800x600 minimum form size.
        struct1SizeFormular800x600.Width = 798

        struct1SizeFormular1024x768.Height = 738
        struct1SizeFormular1024x768.Width = 1022

        struct1SizeFormular1280x960.Height = 930
        struct1SizeFormular1280x960.Width = 1278

        struct1SizeFormular1600x1200.Height = 1170
        struct1SizeFormular1600x1200.Width = 1598

        ' GruppeSkalaTraining etc. ohne Scaling in Mindestgröße definieren

        struct1SizeSkalaKreisZeichen800x600.Height = 236
        ' Base edge of the Skala, Kreis and Zeichen groups at 800x600, assigned directly in that
        ' block.
        struct1SizeSkalaKreisZeichen800x600.Width = 236

        ' Gruppentraining grpTöne ohne Scaling in Mindestgröße definieren

        struct1SizeTöne.Height = 86
        ' Base size of grpTöne; every scaled block first resets grpTöne to this size, so its
        ' factor always applies to 686x86.
        struct1SizeTöne.Width = 686

        ' Auflösung 800x600 und 32 Bit

        If rbtDPI_800_600.Checked = True Then

            ' Bereich 1 - Punkt relativ auf Farbpicture und von oben gerechnet

            struct1PointLinkZeichen.X = 38
            ' At 800x600 the three columns are 242 pixels apart (38, 280, 522), which is the 236
            ' group width plus a 6-pixel gap.
            struct1PointLinkZeichen.Y = 152

            struct1PointMitteZeichen.X = 280
            struct1PointMitteZeichen.Y = 152

            struct1PointRechtsZeichen.X = 522
            struct1PointRechtsZeichen.Y = 152

            struct1PointLinkTöneAdaption.X = 56
            ' Tone group position at 800x600; the higher resolutions use these values times their
            ' factor, e.g. 56×1.28=71.68→72 and 437×1.28=559.36→559.
            struct1PointLinkTöneAdaption.Y = 437

            ' Bereich 2 - Punkt relativ auf Farbpicture und von oben gerechnet (für Start GruppeSkalaTraining und Kreis)
            ' entspricht Bilddichte 600 dpi mit Anpassung
            struct1PointLinkKreis.X = 38
            ' Feedback pictures start at Y=394, below the groups at Y=152.
            struct1PointLinkKreis.Y = 394

            struct1PointMitteKreis.X = 280
            struct1PointMitteKreis.Y = 394

            struct1PointRechtsKreis.X = 522
            struct1PointRechtsKreis.Y = 394

            ' Scaling der Bereiche und Mindestgröße 

            ZDivideMain.GruppeSkala.Size = struct1SizeSkalaKreisZeichen800x600
            ' At 800x600 sizes are assigned rather than scaled, so the feedback pictures keep
            ' their existing size in this case.
            ZDivideMain.GruppeKreis.Size = struct1SizeSkalaKreisZeichen800x600
            ZDivideMain.GruppeZeichen.Size = struct1SizeSkalaKreisZeichen800x600

            ZDivideMain.grpTöne.Size = struct1SizeTöne

            ' The minimum size stops the training form from being shrunk below the chosen
            ' resolution's area.
            ZDivideMain.MinimumSize = struct1SizeFormular800x600

        End If

        ' Auflösung 1024 x 768 und 32 Bit 
        ' entspricht Bilddichte 852 dpi

        If rbtDPI_1024_768.Checked = True Then

            ' 1.28 is 1024/800; the 1280 and 1600 blocks use 1280/800=1.6 and 1600/800=2 in the
            ' same way.
            struct1ScaleFormularSkalaKreisZeichen1024x768.Height = 1.28
            struct1ScaleFormularSkalaKreisZeichen1024x768.Width = 1.28

            ' Bereich 3 - Punkt relativ auf Farbpicture und von oben gerechnet

            struct1PointLinkZeichen.X = 49
            ' 152×1.28=194.56 is rounded to 195; the X values are 38, 280 and 522 times 1.28,
            ' rounded (48.64→49, 358.4→358, 668.16→668).
            struct1PointLinkZeichen.Y = 195

            struct1PointMitteZeichen.X = 358
            struct1PointMitteZeichen.Y = 195

            struct1PointRechtsZeichen.X = 668
            struct1PointRechtsZeichen.Y = 195

            struct1PointLinkTöneAdaption.X = 72
            struct1PointLinkTöneAdaption.Y = 559

            ' Bereich 4 - Punkt relativ auf Farbpicture und von oben gerechnet (für Start GruppeSkalaTraining und Kreis)
            ' wegen der Auflösungsverdoppelung nicht exakt

            struct1PointLinkKreis.X = 49
            ' 394×1.28=504.32 is rounded to 504.
            struct1PointLinkKreis.Y = 504

            struct1PointMitteKreis.X = 358
            struct1PointMitteKreis.Y = 504

            struct1PointRechtsKreis.X = 668
            struct1PointRechtsKreis.Y = 504

            ' Scaling der Bereiche und Mindestgröße 

            ZDivideMain.MinimumSize = struct1SizeFormular1024x768

            ' Scaling von  Kreis und Skala (Letterbox + grösserer Aufzeichnungsbereich

            ZDivideMain.GruppeSkala.Scale(struct1ScaleFormularSkalaKreisZeichen1024x768)
            ' The groups are scaled from their current size, which at this point comes from the
            ' freshly created ZDivideMain.
            ZDivideMain.GruppeKreis.Scale(struct1ScaleFormularSkalaKreisZeichen1024x768)
            ZDivideMain.GruppeZeichen.Scale(struct1ScaleFormularSkalaKreisZeichen1024x768)

            ' Scaling von Töne noch weiter oben entsprechend

            ZDivideMain.grpTöne.Size = struct1SizeTöne
            ' The size is reset to 686x86 first, so this gives about 878x110 (686×1.28, 86×1.28).
            ZDivideMain.grpTöne.Scale(struct1ScaleFormularSkalaKreisZeichen1024x768)

            ' Scaling der PicFeedback für Farbe
            ' für Töne bei Berechnung der Anfangswerte für picToneFeedback

            ZDivideMain.picKreisFeedback.Scale(struct1ScaleFormularSkalaKreisZeichen1024x768)
            ' The feedback pictures are scaled from their current size without being reset first,
            ' unlike grpTöne.
            ZDivideMain.picZeichenFeedback.Scale(struct1ScaleFormularSkalaKreisZeichen1024x768)
            ZDivideMain.picSkalaFeedback.Scale(struct1ScaleFormularSkalaKreisZeichen1024x768)

        End If

        ' Auflösung 1280x960 und 32 Bit

        If rbtDPI_1280_960.Checked = True Then

            ' With factor 1.6: 38→60.8→61, 280→448, 522→835.2→835, 152→243.2→243.
            struct1ScaleFormularSkalaKreisZeichen1280x960.Height = 1.6
            struct1ScaleFormularSkalaKreisZeichen1280x960.Width = 1.6

            ' Bereich 5 - Punkt relativ auf Farbpicture und von oben gerechnet

            struct1PointLinkZeichen.X = 61
            struct1PointLinkZeichen.Y = 243

            struct1PointMitteZeichen.X = 448
            struct1PointMitteZeichen.Y = 243

            struct1PointRechtsZeichen.X = 835
            struct1PointRechtsZeichen.Y = 243

            struct1PointLinkTöneAdaption.X = 90
            struct1PointLinkTöneAdaption.Y = 699

            ' Bereich 6 - Punkt relativ auf Farbpicture und von oben gerechnet (für Start GruppeSkalaTraining und Kreis)
            ' wegen der Verdopplung direkt meßbar

            struct1PointLinkKreis.X = 61
            ' 394×1.6=630.4 is rounded to 630; the tone point becomes 56×1.6=89.6→90 and
            ' 437×1.6=699.2→699.
            struct1PointLinkKreis.Y = 630

            struct1PointMitteKreis.X = 448
            struct1PointMitteKreis.Y = 630

            struct1PointRechtsKreis.X = 835
            struct1PointRechtsKreis.Y = 630

            ' Scaling der Functions, Bereiche und Mindestgröße 

            ZDivideMain.MinimumSize = struct1SizeFormular1280x960

            ' Scaling von einzelnen Bereichen Skala und Kreis und Töne

            ZDivideMain.GruppeSkala.Scale(struct1ScaleFormularSkalaKreisZeichen1280x960)
            ZDivideMain.GruppeKreis.Scale(struct1ScaleFormularSkalaKreisZeichen1280x960)
            ZDivideMain.GruppeZeichen.Scale(struct1ScaleFormularSkalaKreisZeichen1280x960)

            ' Scaling von Töne

            ZDivideMain.grpTöne.Size = struct1SizeTöne
            ' grpTöne at 1280x960 becomes about 1098x138 (686×1.6, 86×1.6).
            ZDivideMain.grpTöne.Scale(struct1ScaleFormularSkalaKreisZeichen1280x960)

            ' Scaling der PicFeedback für Farbe
            ' für Töne bei Berechnung der Anfangswerte für picToneFeedback

            ZDivideMain.picKreisFeedback.Scale(struct1ScaleFormularSkalaKreisZeichen1280x960)
            ZDivideMain.picZeichenFeedback.Scale(struct1ScaleFormularSkalaKreisZeichen1280x960)
            ZDivideMain.picSkalaFeedback.Scale(struct1ScaleFormularSkalaKreisZeichen1280x960)

        End If

        ' Auflösung 1600 x 1200 und 32 Bit
        ' entspricht Bilddichte 684 dpi
        If rbtDPI_1600_1200.Checked = True Then

            ' With factor 2 every 800x600 point doubles exactly: 38→76, 152→304, 394→788, 56→112,
            ' 437→874.
            struct1ScaleFormularSkalaKreisZeichen1600x1200.Height = 2
            struct1ScaleFormularSkalaKreisZeichen1600x1200.Width = 2

            ' Bereich 7 - Punkt relativ auf Farbpicture und von oben gerechnet

            struct1PointLinkZeichen.X = 76
            struct1PointLinkZeichen.Y = 304

            struct1PointMitteZeichen.X = 560
            struct1PointMitteZeichen.Y = 304

            struct1PointRechtsZeichen.X = 1044
            struct1PointRechtsZeichen.Y = 304

            struct1PointLinkTöneAdaption.X = 112
            struct1PointLinkTöneAdaption.Y = 874

            ' Bereich 8 - Punkt relativ auf Farbpicture und von oben gerechnet (für Start GruppeSkalaTraining und Kreis)
            ' entspricht Bilddichte 600 dpi mit Anpassung

            struct1PointLinkKreis.X = 76
            struct1PointLinkKreis.Y = 788

            struct1PointMitteKreis.X = 560
            struct1PointMitteKreis.Y = 788

            struct1PointRechtsKreis.X = 1044
            struct1PointRechtsKreis.Y = 788

            ' Scaling der Functions, Bereiche und Mindestgröße 

            ZDivideMain.MinimumSize = struct1SizeFormular1600x1200

            ' Scaling von einzelnen Bereichen Skala und Kreis

            ZDivideMain.GruppeSkala.Scale(struct1ScaleFormularSkalaKreisZeichen1600x1200)
            ZDivideMain.GruppeKreis.Scale(struct1ScaleFormularSkalaKreisZeichen1600x1200)
            ZDivideMain.GruppeZeichen.Scale(struct1ScaleFormularSkalaKreisZeichen1600x1200)

            ' Scaling von Töne

            ZDivideMain.grpTöne.Size = struct1SizeTöne
            ' grpTöne at 1600x1200 becomes 1372x172.
            ZDivideMain.grpTöne.Scale(struct1ScaleFormularSkalaKreisZeichen1600x1200)

            ' Scaling der PicFeedback für Farbe
            ' für Töne bei Berechnung der Anfangswerte für picToneFeedback

            ZDivideMain.picKreisFeedback.Scale(struct1ScaleFormularSkalaKreisZeichen1600x1200)
            ZDivideMain.picZeichenFeedback.Scale(struct1ScaleFormularSkalaKreisZeichen1600x1200)
            ZDivideMain.picSkalaFeedback.Scale(struct1ScaleFormularSkalaKreisZeichen1600x1200)

        End If

        ' Variable Trainingsdauer
        ZDivideMain.TrainingsdauerGeplant = CDbl(updTrainingsDauer.Value) * 60

        ' Auswahl welche Trainingselemente sichtbar und anpassen
        ' für den Kreis: Skalendurchmesser, Position und Pausen deaktivieren

        If chkSkalaTraining.Checked = True Then
            ' The training elements are only switched on here; one left unchecked keeps whatever
            ' visibility the fresh ZDivideMain starts with.
            ZDivideMain.SkalaTraining = True
            ZDivideMain.GruppeSkala.Visible = True
            ' The feedback picture follows chkFeedback only for elements that are enabled.
            ZDivideMain.picSkalaFeedback.Visible = chkFeedback.Checked

            ' SkalaPos: "m" is middle, "r" is right, and any other value, including an empty one,
            ' falls back to left.
            Select Case SkalaPos

                Case "m"

                    ' Standardeinstellung entspricht der Mitte

                    ZDivideMain.GruppeSkala.Location = struct1PointMitteZeichen
                    ' In the middle column the group and its feedback picture have no anchor, so
                    ' they keep their position rather than following the form's edges when it
                    ' resizes.
                    ZDivideMain.GruppeSkala.Anchor = AnchorStyles.None

                    ZDivideMain.picSkalaFeedback.Location = struct1PointMitteKreis
                    ZDivideMain.picSkalaFeedback.Anchor = AnchorStyles.None

                Case "r"

                    ZDivideMain.GruppeSkala.Location = struct1PointRechtsZeichen
                    ZDivideMain.GruppeSkala.Anchor = AnchorStyles.Right

                    ZDivideMain.picSkalaFeedback.Location = struct1PointRechtsKreis
                    ZDivideMain.picSkalaFeedback.Anchor = AnchorStyles.None
                    ' Starting from None and ORing in Bottom and Right leaves the picture anchored
                    ' to the bottom-right corner, while the group itself is anchored only to the
                    ' right.
                    ZDivideMain.picSkalaFeedback.Anchor = ZDivideMain.picSkalaFeedback.Anchor Or AnchorStyles.Bottom
                    ZDivideMain.picSkalaFeedback.Anchor = ZDivideMain.picSkalaFeedback.Anchor Or AnchorStyles.Right

                Case Else

                    ' Standard links
                    ZDivideMain.GruppeSkala.Location = struct1PointLinkZeichen
                    ZDivideMain.GruppeSkala.Anchor = AnchorStyles.Left

                    ZDivideMain.picSkalaFeedback.Location = struct1PointLinkKreis
                    ZDivideMain.picSkalaFeedback.Anchor = AnchorStyles.None
                    ZDivideMain.picSkalaFeedback.Anchor = ZDivideMain.picSkalaFeedback.Anchor Or AnchorStyles.Bottom
                    ZDivideMain.picSkalaFeedback.Anchor = ZDivideMain.picSkalaFeedback.Anchor Or AnchorStyles.Left

            End Select

        End If

        If chkKreisTraining.Checked = True Then
            ZDivideMain.KreisTraining = True
            ZDivideMain.GruppeKreis.Visible = True
            ' KreisPause is set True only when circle training is enabled.
            ZDivideMain.KreisPause = True
            ZDivideMain.picKreisFeedback.Visible = chkFeedback.Checked

            ' KreisPos: "l" is left, "r" is right, and any other value falls back to the middle,
            ' unlike Skala, which falls back to left.
            Select Case KreisPos

                Case "l"
                    ' Standardeinstellung entspricht links
                    ZDivideMain.GruppeKreis.Location = struct1PointLinkZeichen
                    ZDivideMain.GruppeKreis.Anchor = AnchorStyles.Left

                    ZDivideMain.picKreisFeedback.Location = struct1PointLinkKreis
                    ZDivideMain.picKreisFeedback.Anchor = AnchorStyles.None
                    ZDivideMain.picKreisFeedback.Anchor = ZDivideMain.picKreisFeedback.Anchor Or AnchorStyles.Bottom
                    ZDivideMain.picKreisFeedback.Anchor = ZDivideMain.picKreisFeedback.Anchor Or AnchorStyles.Left

                Case "r"
                    ZDivideMain.GruppeKreis.Location = struct1PointRechtsZeichen
                    ZDivideMain.GruppeKreis.Anchor = AnchorStyles.Right

                    ZDivideMain.picKreisFeedback.Location = struct1PointRechtsKreis
                    ZDivideMain.picKreisFeedback.Anchor = AnchorStyles.None
                    ZDivideMain.picKreisFeedback.Anchor = ZDivideMain.picKreisFeedback.Anchor Or AnchorStyles.Bottom
                    ZDivideMain.picKreisFeedback.Anchor = ZDivideMain.picKreisFeedback.Anchor Or AnchorStyles.Right

                Case Else
                    ZDivideMain.GruppeKreis.Location = struct1PointMitteZeichen
                    ZDivideMain.GruppeKreis.Anchor = AnchorStyles.None

                    ZDivideMain.picKreisFeedback.Location = struct1PointMitteKreis
                    ZDivideMain.picKreisFeedback.Anchor = AnchorStyles.None
            End Select

        End If

        If chkZeichenTraining.Checked = True Then
            ZDivideMain.ZeichenTraining = True
            ZDivideMain.GruppeZeichen.Visible = True
            ZDivideMain.picZeichenFeedback.Visible = chkFeedback.Checked

            ' ZeichenPos: "l" is left, "m" is middle, and any other value falls back to the right
            ' column.
            Select Case ZeichenPos

                Case "l"
                    ' Standardeinstellung entspricht links
                    ZDivideMain.GruppeZeichen.Location = struct1PointLinkZeichen
                    ZDivideMain.GruppeZeichen.Anchor = AnchorStyles.Left

                    ZDivideMain.picZeichenFeedback.Location = struct1PointLinkKreis
                    ZDivideMain.picZeichenFeedback.Anchor = AnchorStyles.None
                    ZDivideMain.picZeichenFeedback.Anchor = ZDivideMain.picZeichenFeedback.Anchor Or AnchorStyles.Bottom
                    ZDivideMain.picZeichenFeedback.Anchor = ZDivideMain.picZeichenFeedback.Anchor Or AnchorStyles.Left

                Case "m"
                    ZDivideMain.GruppeZeichen.Location = struct1PointMitteZeichen
                    ZDivideMain.GruppeZeichen.Anchor = AnchorStyles.None

                    ZDivideMain.picZeichenFeedback.Location = struct1PointMitteKreis
                    ZDivideMain.picZeichenFeedback.Anchor = AnchorStyles.None

                Case Else
                    ZDivideMain.GruppeZeichen.Location = struct1PointRechtsZeichen
                    ZDivideMain.GruppeZeichen.Anchor = AnchorStyles.Right

                    ZDivideMain.picZeichenFeedback.Location = struct1PointRechtsKreis
                    ZDivideMain.picZeichenFeedback.Anchor = AnchorStyles.None
                    ZDivideMain.picZeichenFeedback.Anchor = ZDivideMain.picZeichenFeedback.Anchor Or AnchorStyles.Bottom
                    ZDivideMain.picZeichenFeedback.Anchor = ZDivideMain.picZeichenFeedback.Anchor Or AnchorStyles.Right

            End Select

        End If

        ' Tone training needs the checkbox to be both checked and enabled; a checked but disabled
        ' box leaves tones off.
        If chkTonTraining.Checked = True And chkTonTraining.Enabled = True Then

            ZDivideMain.TonTraining = True
            ' Position der Töne

            ZDivideMain.grpTöne.Location = struct1PointLinkTöneAdaption

            ZDivideMain.grpTöne.Visible = True
            ZDivideMain.picTonFeedback.Visible = chkFeedback.Checked

        End If

        ' Umstellung der Dateirouten

        ZDivideMain.AufgabeLinks = AufgabeLinks
        ' The task paths are copied as they are; their content is used by ZDivideMain.
        ZDivideMain.AufgabeMitte = AufgabeMitte
        ZDivideMain.AufgabeRechts = AufgabeRechts

        ' Adaptivität und Tempo
        ' Adaptivität
        If rbtSekunden_Adaptiv.Checked = True Then
            ' Adaptivity is passed on only in the adaptive tempo mode; 1 means global and 2 means
            ' specific. If neither radio button is checked, Adaptivität keeps ZDivideMain's own
            ' value.
            ZDivideMain.GlobalAdaptiv = rbtGlobalAdaptivität.Checked
            ZDivideMain.SpezifischAdaptiv = rbtSpezifischeAdaptivität.Checked

            If rbtGlobalAdaptivität.Checked = True Then ZDivideMain.Adaptivität = 1
            If rbtSpezifischeAdaptivität.Checked = True Then ZDivideMain.Adaptivität = 2

        End If

        ' Random
        Randomize()

        ' Tempo
        ZDivideMain.timGlobalTakt.Interval = GlobalTempo
        ' The intervals come from the shared tempo fields filled by TempoAnpassung, in
        ' milliseconds (1500 to 8000); SkalaTempo is passed as a plain value rather than a timer
        ' interval.
        ZDivideMain.timKreisTakt.Interval = KreisTempo
        ZDivideMain.timZeichenTakt.Interval = ZeichenTempo
        ZDivideMain.timTonTakt.Interval = TonTempo
        ZDivideMain.SkalaTempo = SkalaTempo

        ' Feld Temposteuerung neu definieren. in Programmableauf bestimmen
        For LaufIndex As Integer = 0 To 4
            ' Slots 0 to 4 of every tempo array are reset to 100 for each new session.
            ZDivideMain.SkalaTempFeld(LaufIndex) = 100
            ZDivideMain.KreisTempFeld(LaufIndex) = 100
            ZDivideMain.ZeichenTempFeld(LaufIndex) = 100
            ZDivideMain.TonTempFeld(LaufIndex) = 100
        Next

        ' Name für Datei festlegen

        ' Leeren Name verhindern
        cboUsername.Text = Trim(cboUsername.Text)

        ' After trimming, a blank or whitespace-only name becomes "Standard".
        If cboUsername.Text = "" Then
            cboUsername.Text = "Standard"
        End If

        ' und nur maximal 32 Zeichen
        ZDivideMain.UserName = Trim(Mid(cboUsername.Text, 1, 32))

        ' Verweis über Restzeit anzeigen
        ZDivideMain.RestZeitAnzeigen = chkRestZeitAnzeigen.Checked

        ' Zeit in ms für Farbe feste Belichtung

        ZDivideMain.timKreisDauer.Interval = CInt(ZDivideMain.timKreisTakt.Interval * 0.8)

        'Wahrscheinlichkeiten ist umgekehrt proportional zu Updown-Werten
        ZDivideMain.SkalaWKeit = 1 / CDec(updGlobalWKeit.Value)

        ' Each probability is the reciprocal of its up-down value, e.g. 4 gives 0.25; a value of 0
        ' would raise a DivideByZeroException in Decimal division. Skala takes its value from
        ' updGlobalWKeit, and all four values are read whether or not chkGlobalWKeit has disabled
        ' their controls.
        ZDivideMain.KreisWKeit = 1 / CDec(updKreisWKeit.Value)

        ZDivideMain.ZeichenWKeit = 1 / CDec(updZeichenWKeit.Value)

        ZDivideMain.TonWKeit = 1 / CDec(updTonWKeit.Value)

        'Einschalten der Viewer-Abbläufe wenn aktiv
        If chkAblenkerLinks.Checked = True Then
            ' Distractors are only switched on here, never off, which relies on each session
            ' getting a freshly created ZDivideMain.
            ZDivideMain.picAblenkerLinks.Visible = True
        End If

        If chkAblenkerRechts.Checked = True Then
            ZDivideMain.picAblenkerRechts.Visible = True
        End If

        If chkAblenkerObenUnten.Checked = True Then
            ZDivideMain.picAblenkerOben.Visible = True
            ZDivideMain.picAblenkerUnten.Visible = True

            If rbtAblenkerNachLinks.Checked = True Then
                ' Direction -1 moves left and +1 moves right; the direction is set only when the
                ' top and bottom distractors are active.
                ZDivideMain.AblenkerRichtungLinksRechts = -1
            Else
                ZDivideMain.AblenkerRichtungLinksRechts = 1
            End If

        End If

        strFeedbackText = "Ende Einstellungen vornehmen"

    End Sub

    ''' <summary>
    ''' The global probability and the three individual ones are mutually exclusive in the UI:
    ''' unchecked enables the individual up-downs and their labels, checked enables only the global
    ''' one. Only the Enabled state changes here; no values are copied.
    ''' </summary>
    Private Sub chkGlobalWKeit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGlobalWKeit.CheckedChanged

        If chkGlobalWKeit.CheckState = CheckState.Unchecked Then

            updGlobalWKeit.Enabled = False
            updKreisWKeit.Enabled = True
            lblKreis.Enabled = True
            updZeichenWKeit.Enabled = True
            lblZeichen.Enabled = True
            updTonWKeit.Enabled = True
            lblTon.Enabled = True

        Else

            updGlobalWKeit.Enabled = True
            updKreisWKeit.Enabled = False
            lblKreis.Enabled = False
            updZeichenWKeit.Enabled = False
            lblZeichen.Enabled = False
            updTonWKeit.Enabled = False
            lblTon.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Each If stands alone, but since the radio buttons are exclusive, at most one applies and all
    ''' five tempos get the same value in milliseconds. Adaptive mode starts at 3000, and if no
    ''' button is checked, the fields keep their previous values.
    ''' </summary>
    Private Sub TempoAnpassung()

        If rbtSekunden_1_5.Checked = True Then
            KreisTempo = 1500
            ZeichenTempo = 1500
            TonTempo = 1500
            SkalaTempo = 1500
            GlobalTempo = 1500

        End If

        If rbtSekunden_2_0.Checked = True Then
            KreisTempo = 2000
            ZeichenTempo = 2000
            TonTempo = 2000
            SkalaTempo = 2000
            GlobalTempo = 2000

        End If

        If rbtSekunden_2_5.Checked = True Then
            KreisTempo = 2500
            ZeichenTempo = 2500
            TonTempo = 2500
            SkalaTempo = 2500
            GlobalTempo = 2500

        End If

        If rbtSekunden_3_0.Checked = True Then
            KreisTempo = 3000
            ZeichenTempo = 3000
            TonTempo = 3000
            SkalaTempo = 3000
            GlobalTempo = 3000

        End If

        If rbtSekunden_4_0.Checked = True Then
            KreisTempo = 4000
            ZeichenTempo = 4000
            TonTempo = 4000
            SkalaTempo = 4000
            GlobalTempo = 4000

        End If

        If rbtSekunden_5_0.Checked = True Then
            KreisTempo = 5000
            ZeichenTempo = 5000
            TonTempo = 5000
            SkalaTempo = 5000
            GlobalTempo = 5000

        End If

        If rbtSekunden_6_0.Checked = True Then
            KreisTempo = 6000
            ZeichenTempo = 6000
            TonTempo = 6000
            SkalaTempo = 6000
            GlobalTempo = 6000

        End If

        If rbtSekunden_8_0.Checked = True Then
            KreisTempo = 8000
            ZeichenTempo = 8000
            TonTempo = 8000
            SkalaTempo = 8000
            GlobalTempo = 8000

        End If

        If rbtSekunden_Adaptiv.Checked = True Then
            KreisTempo = 3000
            ZeichenTempo = 3000
            TonTempo = 3000
            SkalaTempo = 3000
            GlobalTempo = 3000

        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button that is being unchecked and for the one being
    ''' checked; calling TempoAnpassung twice does no harm because it reads only the current Checked
    ''' states.
    ''' </summary>
    Private Sub rbtSekunden_1_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSekunden_1_5.CheckedChanged
        TempoAnpassung()
    End Sub

    Private Sub rbtSekunden_2_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSekunden_2_0.CheckedChanged
        TempoAnpassung()
    End Sub

    Private Sub rbtSekunden_2_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSekunden_2_5.CheckedChanged
        TempoAnpassung()
    End Sub

    Private Sub rbtSekunden_3_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSekunden_3_0.CheckedChanged
        TempoAnpassung()
    End Sub

    Private Sub rbtSekunden_4_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSekunden_4_0.CheckedChanged
        TempoAnpassung()
    End Sub

    Private Sub rbtSekunden_5_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSekunden_5_0.CheckedChanged
        TempoAnpassung()
    End Sub

    Private Sub rbtSekunden_6_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSekunden_6_0.CheckedChanged
        TempoAnpassung()
    End Sub

    Private Sub rbtSekunden_8_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSekunden_8_0.CheckedChanged
        TempoAnpassung()
    End Sub

    ''' <summary>
    ''' This handler only enables or disables GruppeAdaptivität according to the adaptive button; it
    ''' does not call TempoAnpassung itself.
    ''' </summary>
    Private Sub rbtSekunden_Adaptiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSekunden_Adaptiv.CheckedChanged

        If rbtSekunden_Adaptiv.Checked = True Then
            GruppeAdaptivität.Enabled = True
        Else
            GruppeAdaptivität.Enabled = False
        End If
    End Sub
#End Region

End Class
