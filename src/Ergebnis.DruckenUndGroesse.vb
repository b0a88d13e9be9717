' Prints the lines of txtErgebnis page by page through DruckDokTraining and keeps the form size
' and the preview zoom in step with resizing. A print job runs BeginPrint, which sets the starting
' page number, then PrintPage once per page, which advances the shared AktuelleZeilePrintOut and
' SeiteNr, then EndPrint, which puts the counters back to -1. The flag blnUserAendertZoom is set
' during a drag-resize and during a trackbar scroll, and while it is set SizeChanged and Layout
' leave the size and zoom alone. On tab index 3 the form takes the size in sizGrösseFürEinzel and
' on every other tab the size in sizGrösseZuvor; ResizeEnd stores both, and Layout and the timer
' tick restore them.
Partial Public Class Ergebnis
    Inherits System.Windows.Forms.Form

#Region " Member"
#End Region
#Region " Benutzerdefinierte Prozeduren"

#End Region
#Region " Ereignisprozeduren"


#Region " Menu Datei"

    Private Sub btnDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrucken.Click
        ' Printing happens only when the dialog returns OK; on Cancel the document and its
        ' controller stay as they were.
        If DruckenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Mono's preview leaves its own controller on the document; print through the standard one.
            DruckDokTraining.PrintController = New Printing.StandardPrintController
            DruckDokTraining.Print()
        End If
    End Sub
#End Region
#Region " Form Ergebnis"


    Private Sub trbZoom_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbZoom.Scroll
        ' The flag brackets the zoom change so that Ergebnis_SizeChanged and Ergebnis_Layout, if
        ' they run meanwhile, skip their own zoom and size adjustments.
        blnUserAendertZoom = True
        ' The trackbar holds a percentage, so a value of 75 gives a zoom of 0.75.
        ppcDruckTrainingVorschau.Zoom = trbZoom.Value / 100
        blnUserAendertZoom = False
    End Sub
#End Region

#Region " Drucken Training"
    Private Sub DruckDokTraining_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DruckDokTraining.BeginPrint
        With DruckDokTraining.PrinterSettings
            ' With SomePages the header numbering starts at FromPage, so FromPage 3 puts "Seite 3"
            ' on the first printed sheet; for any other range it starts at 1.
            If .PrintRange = Printing.PrintRange.SomePages Then
                SeiteNr = .FromPage
            Else
                SeiteNr = 1
            End If
        End With
    End Sub
    Private Sub DruckDokTraining_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DruckDokTraining.EndPrint
        ' Puts the counters back to their start markers so that the next print or preview starts
        ' again from the first line; PrintPage turns the -1 in AktuelleZeilePrintOut into 0.
        SeiteNr = -1
        MaxPage = 1
        AktuelleReaktionKreisPrintOut = -1
        AktuelleReaktionSkalaPrintOut = -1
        AktuelleReaktionTonPrintOut = -1
        AktuelleReaktionZeichenPrintOut = -1
        AktuelleZeilePrintOut = -1
    End Sub

    ''' <summary>
    ''' One page of the protocol: a header line, then the lines of txtErgebnis from
    ''' AktuelleZeilePrintOut on (-1 means from the start), long lines wrapped, as many as fit.
    ''' </summary>
    Private Sub DruckDokTraining_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles DruckDokTraining.PrintPage
        Dim strZeilen() As String = txtErgebnis.Lines
        Dim rctRand As Rectangle = e.MarginBounds
        ' Mono's printer graphics draw in points (1/72 inch), MarginBounds is in hundredths of an inch.
        If Type.GetType("Mono.Runtime") IsNot Nothing And Not DruckDokTraining.PrintController.IsPreview Then rctRand = New Rectangle(rctRand.X * 0.72, rctRand.Y * 0.72, rctRand.Width * 0.72, rctRand.Height * 0.72)
        Dim sngY As Single = rctRand.Top
        ' -1 marks a fresh job. Later pages keep the index that the previous call left, so the
        ' text continues where that page stopped.
        If AktuelleZeilePrintOut < 0 Then AktuelleZeilePrintOut = 0
        ' NoClip: Mono's printer graphics clip away text drawn into a rectangle as tall as measured.
        Using fntText As New Font("Arial", 10), fntKopf As New Font("Arial", 10, FontStyle.Bold), sfmZeile As New StringFormat(StringFormatFlags.NoClip)
            e.Graphics.DrawString("Z-Divide - " & strUserName & " - " & datStartzeit.ToString("g") & " - Seite " & SeiteNr, fntKopf, Brushes.Black, rctRand.Left, sngY)
            ' Advancing by two header heights leaves one empty line between the header and the
            ' text.
            sngY += 2 * fntKopf.GetHeight(e.Graphics)
            Dim sngTextBeginn As Single = sngY
            Do While AktuelleZeilePrintOut < strZeilen.Length
                ' Measuring against the margin width wraps a long line, and the returned height
                ' covers all of its wrapped rows. The trailing space is measured but not drawn.
                Dim sizZeile As SizeF = e.Graphics.MeasureString(strZeilen(AktuelleZeilePrintOut) & " ", fntText, rctRand.Width)
                ' A line that would cross the bottom margin goes to the next page, unless it is
                ' the first text line on this page. Example: with Bottom 1000, sngY 980 and a
                ' height of 30, the loop stops only if an earlier line was already drawn here, so
                ' a line taller than a page is still printed and cannot cause endless empty pages.
                If sngY + sizZeile.Height > rctRand.Bottom And sngY > sngTextBeginn Then Exit Do
                e.Graphics.DrawString(strZeilen(AktuelleZeilePrintOut), fntText, Brushes.Black, New RectangleF(rctRand.Left, sngY, rctRand.Width, sizZeile.Height), sfmZeile)
                sngY += sizZeile.Height
                AktuelleZeilePrintOut += 1
            Loop
        End Using
        SeiteNr += 1
        ' HasMorePages keeps the framework calling PrintPage until every line has been consumed;
        ' with no lines a single header-only page is printed.
        e.HasMorePages = AktuelleZeilePrintOut < strZeilen.Length
    End Sub
#End Region

#Region " Grössenanpassung"

    Private Sub Ergebnis_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' The timer starts only on the change from maximized to another state, and the saved size
        ' is applied on its first tick rather than here.
        If (Me.WindowState <> FormWindowState.Maximized) And _
        (fwsWindowStateZuvor = FormWindowState.Maximized) And _
        Not blnUserAendertZoom Then
            timGroessenAnpassung.Enabled = True
        End If

        ' On the preview tab (index 4) the zoom follows the width. Width > 0 is required because
        ' PrintPreviewControl.Zoom rejects zero. A width of 660 gives zoom 660 / 880 = 0.75 and
        ' trackbar value 75.
        If tabErgebnis.SelectedIndex = 4 And _
        Not blnUserAendertZoom And ppcDruckTrainingVorschau.Width > 0 Then
            ppcDruckTrainingVorschau.Zoom = ppcDruckTrainingVorschau.Width / 880
            trbZoom.Value = ppcDruckTrainingVorschau.Width / 880 * 100
        End If
        ' Remembered so that the next call can detect that the form has just left the maximized
        ' state.
        fwsWindowStateZuvor = Me.WindowState
    End Sub

    Private Sub Ergebnis_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        blnUserAendertZoom = True
    End Sub

    Private Sub Ergebnis_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Tab 3 keeps a size of its own, so a resize there does not change the size used for the
        ' other tabs, and the reverse holds as well.
        If tabErgebnis.SelectedIndex = 3 Then
            sizGrösseFürEinzel = Me.Size
        Else
            sizGrösseZuvor = Me.Size
        End If
        blnUserAendertZoom = False
    End Sub

    Private Sub Ergebnis_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Outside a drag, a zoom scroll or the maximized state, and while
        ' blnReflektorischeAenderungGroesse is False, every layout pass snaps the form back to the
        ' size that was stored for the current tab.
        If Not blnReflektorischeAenderungGroesse And _
        Not blnUserAendertZoom AndAlso Me.WindowState <> FormWindowState.Maximized Then
            Me.SuspendLayout()
            If tabErgebnis.SelectedIndex = 3 Then
                Me.Size = sizGrösseFürEinzel
            Else
                Me.Size = sizGrösseZuvor
            End If
            Me.ResumeLayout()
        End If
    End Sub

    Private Sub timGroessenAnpassung_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timGroessenAnpassung.Tick
        If tabErgebnis.SelectedIndex = 3 Then
            Me.Size = sizGrösseFürEinzel
        Else
            Me.Size = sizGrösseZuvor
        End If

        ' Disabling the timer after its first tick makes it a one-shot restore; the next change
        ' out of the maximized state starts it again.
        timGroessenAnpassung.Enabled = False
    End Sub

#End Region

#End Region
End Class
