' Keeps the Skala task ("t"), the Kreis task ("k") and the Zeichen task ("z") each in a different
' one of three slots (left, middle, right), swapping two tasks when a radio button moves one of
' them into a slot another task holds. Two sets of shared fields must agree: AufgabeLinks,
' AufgabeMitte and AufgabeRechts hold the task code in each slot, while SkalaPos, KreisPos and
' ZeichenPos hold each task's slot as "l", "m" or "r". A swap checks another task's radio button
' from inside a handler, so handlers re-enter one another synchronously and the order of steps
' within them matters. The four training check boxes decide whether the start button is enabled,
' one check box gates the deflector direction options, and configuration is saved when the form
' closes.
Partial Public Class Hauptformular
    Inherits System.Windows.Forms.Form

    Private Sub rbtSkalaLinks_CheckedChanged(sender As Object, e As EventArgs) Handles rbtSkalaLinks.CheckedChanged
        ' CheckedChanged is raised both when a button becomes checked and when it becomes
        ' unchecked, so this guard lets only the newly checked button act.
        If rbtSkalaLinks.Checked Then
            ' If the Zeichen task holds the left slot, it is sent to the slot Skala is leaving.
            ' Example: Skala is right and Zeichen is left. Checking rbtZeichenRechts runs that
            ' handler at once. It still sees AufgabeRechts = "t" and ZeichenPos = "l", so it sets
            ' AufgabeLinks = "t". Only after it returns is AufgabeRechts set to "z". The check
            ' must therefore come before the assignment, or the nested handler would read the new
            ' code and leave AufgabeLinks stale.
            If AufgabeLinks = "z" Then
                If SkalaPos = "r" Then
                    rbtZeichenRechts.Checked = True
                    AufgabeRechts = "z"
                End If
                If SkalaPos = "m" Then
                    rbtZeichenMitte.Checked = True
                    AufgabeMitte = "z"
                End If
            End If
            ' The same swap applies when the Kreis task holds the left slot. If SkalaPos is
            ' already "l", neither inner branch runs.
            If AufgabeLinks = "k" Then
                If SkalaPos = "r" Then
                    rbtKreisRechts.Checked = True
                    AufgabeRechts = "k"
                End If
                If SkalaPos = "m" Then
                    rbtKreisMitte.Checked = True
                    AufgabeMitte = "k"
                End If
            End If
            ' Skala's slot is recorded only after the swap, so the branches above compare against
            ' the slot Skala is leaving.
            SkalaPos = "l"
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the left-slot handler with the middle slot as the target. The occupant moves to
    ''' whichever of left or right Skala held before.
    ''' </summary>
    Private Sub rbtSkalaMitte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtSkalaMitte.CheckedChanged
        If rbtSkalaMitte.Checked Then
            If AufgabeMitte = "z" Then
                If SkalaPos = "r" Then
                    rbtZeichenRechts.Checked = True
                    AufgabeRechts = "z"
                End If
                If SkalaPos = "l" Then
                    rbtZeichenLinks.Checked = True
                    AufgabeLinks = "z"
                End If
            End If
            If AufgabeMitte = "k" Then
                If SkalaPos = "r" Then
                    rbtKreisRechts.Checked = True
                    AufgabeRechts = "k"
                End If
                If SkalaPos = "l" Then
                    rbtKreisLinks.Checked = True
                    AufgabeLinks = "k"
                End If
            End If
            ' Set last, after any nested handler has finished the swap.
            SkalaPos = "m"
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the left-slot handler with the right slot as the target.
    ''' </summary>
    Private Sub rbtSkalaRechts_CheckedChanged(sender As Object, e As EventArgs) Handles rbtSkalaRechts.CheckedChanged
        If rbtSkalaRechts.Checked Then
            If AufgabeRechts = "z" Then
                If SkalaPos = "l" Then
                    rbtZeichenLinks.Checked = True
                    AufgabeLinks = "z"
                End If
                If SkalaPos = "m" Then
                    rbtZeichenMitte.Checked = True
                    AufgabeMitte = "z"
                End If
            End If
            If AufgabeRechts = "k" Then
                If SkalaPos = "l" Then
                    rbtKreisLinks.Checked = True
                    AufgabeLinks = "k"
                End If
                If SkalaPos = "m" Then
                    rbtKreisMitte.Checked = True
                    AufgabeMitte = "k"
                End If
            End If
            SkalaPos = "r"
        End If
    End Sub

    ''' <summary>
    ''' The Kreis handlers use the same swap scheme. Here the occupant can be the Zeichen task or
    ''' the Skala task ("t"), and it moves to the slot in KreisPos.
    ''' </summary>
    Private Sub rbtKreisLinks_CheckedChanged(sender As Object, e As EventArgs) Handles rbtKreisLinks.CheckedChanged
        If rbtKreisLinks.Checked Then
            If AufgabeLinks = "z" Then
                If KreisPos = "r" Then
                    rbtZeichenRechts.Checked = True
                    AufgabeRechts = "z"
                End If
                If KreisPos = "m" Then
                    rbtZeichenMitte.Checked = True
                    AufgabeMitte = "z"
                End If
            End If
            If AufgabeLinks = "t" Then
                If KreisPos = "r" Then
                    ' Checking rbtSkalaRechts re-enters that Skala handler, and it updates
                    ' AufgabeLinks before AufgabeRechts is set here.
                    rbtSkalaRechts.Checked = True
                    AufgabeRechts = "t"
                End If
                If KreisPos = "m" Then
                    rbtSkalaMitte.Checked = True
                    AufgabeMitte = "t"
                End If
            End If
            ' KreisPos changes only after any swap, because the branches above need Kreis's
            ' previous slot.
            KreisPos = "l"
        End If
    End Sub

    ''' <summary>
    ''' Same as the Kreis-left handler, with the middle slot as the target.
    ''' </summary>
    Private Sub rbtKreisMitte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtKreisMitte.CheckedChanged
        If rbtKreisMitte.Checked Then
            If AufgabeMitte = "z" Then
                If KreisPos = "r" Then
                    rbtZeichenRechts.Checked = True
                    AufgabeRechts = "z"
                End If
                If KreisPos = "l" Then
                    rbtZeichenLinks.Checked = True
                    AufgabeLinks = "z"
                End If
            End If
            If AufgabeMitte = "t" Then
                If KreisPos = "r" Then
                    rbtSkalaRechts.Checked = True
                    AufgabeRechts = "t"
                End If
                If KreisPos = "l" Then
                    rbtSkalaLinks.Checked = True
                    AufgabeLinks = "t"
                End If
            End If
            KreisPos = "m"
        End If
    End Sub

    ''' <summary>
    ''' Same as the Kreis-left handler, with the right slot as the target.
    ''' </summary>
    Private Sub rbtKreisRechts_CheckedChanged(sender As Object, e As EventArgs) Handles rbtKreisRechts.CheckedChanged
        If rbtKreisRechts.Checked Then
            If AufgabeRechts = "z" Then
                If KreisPos = "l" Then
                    rbtZeichenLinks.Checked = True
                    AufgabeLinks = "z"
                End If
                If KreisPos = "m" Then
                    rbtZeichenMitte.Checked = True
                    AufgabeMitte = "z"
                End If
            End If
            If AufgabeRechts = "t" Then
                If KreisPos = "l" Then
                    rbtSkalaLinks.Checked = True
                    AufgabeLinks = "t"
                End If
                If KreisPos = "m" Then
                    rbtSkalaMitte.Checked = True
                    AufgabeMitte = "t"
                End If
            End If
            KreisPos = "r"
        End If
    End Sub

    ''' <summary>
    ''' The Zeichen handlers use the same swap scheme. The occupant can be the Skala or Kreis task
    ''' and moves to the slot in ZeichenPos.
    ''' </summary>
    Private Sub rbtZeichenLinks_CheckedChanged(sender As Object, e As EventArgs) Handles rbtZeichenLinks.CheckedChanged
        If rbtZeichenLinks.Checked Then
            If AufgabeLinks = "t" Then
                If ZeichenPos = "r" Then
                    rbtSkalaRechts.Checked = True
                    AufgabeRechts = "t"
                End If
                If ZeichenPos = "m" Then
                    rbtSkalaMitte.Checked = True
                    AufgabeMitte = "t"
                End If
            End If
            If AufgabeLinks = "k" Then
                If ZeichenPos = "r" Then
                    rbtKreisRechts.Checked = True
                    AufgabeRechts = "k"
                End If
                If ZeichenPos = "m" Then
                    rbtKreisMitte.Checked = True
                    AufgabeMitte = "k"
                End If
            End If
            ' Recorded after the swap, for the same reason as in the Skala and Kreis handlers.
            ZeichenPos = "l"
        End If
    End Sub

    ''' <summary>
    ''' Same as the Zeichen-left handler, with the middle slot as the target.
    ''' </summary>
    Private Sub rbtZeichenMitte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtZeichenMitte.CheckedChanged
        If rbtZeichenMitte.Checked Then
            If AufgabeMitte = "t" Then
                If ZeichenPos = "r" Then
                    rbtSkalaRechts.Checked = True
                    AufgabeRechts = "t"
                End If
                If ZeichenPos = "l" Then
                    rbtSkalaLinks.Checked = True
                    AufgabeLinks = "t"
                End If
            End If
            If AufgabeMitte = "k" Then
                If ZeichenPos = "r" Then
                    rbtKreisRechts.Checked = True
                    AufgabeRechts = "k"
                End If
                If ZeichenPos = "l" Then
                    rbtKreisLinks.Checked = True
                    AufgabeLinks = "k"
                End If
            End If
            ZeichenPos = "m"
        End If
    End Sub

    ''' <summary>
    ''' Same as the Zeichen-left handler, with the right slot as the target.
    ''' </summary>
    Private Sub rbtZeichenRechts_CheckedChanged(sender As Object, e As EventArgs) Handles rbtZeichenRechts.CheckedChanged
        If rbtZeichenRechts.Checked Then
            If AufgabeRechts = "t" Then
                If ZeichenPos = "l" Then
                    rbtSkalaLinks.Checked = True
                    AufgabeLinks = "t"
                End If
                If ZeichenPos = "m" Then
                    rbtSkalaMitte.Checked = True
                    AufgabeMitte = "t"
                End If
            End If
            If AufgabeRechts = "k" Then
                If ZeichenPos = "l" Then
                    rbtKreisLinks.Checked = True
                    AufgabeLinks = "k"
                End If
                If ZeichenPos = "m" Then
                    rbtKreisMitte.Checked = True
                    AufgabeMitte = "k"
                End If
            End If
            ZeichenPos = "r"
        End If
    End Sub

    ''' <summary>
    ''' All four training check boxes share chkAufgaben_Anpassen, so the start button depends on the
    ''' combined state, not on which box changed.
    ''' </summary>
    Private Sub chkSkalaTraining_CheckedChanged(sender As Object, e As EventArgs) Handles chkSkalaTraining.CheckedChanged
        Call chkAufgaben_Anpassen()
    End Sub

    Private Sub chkKreisTraining_CheckedChanged(sender As Object, e As EventArgs) Handles chkKreisTraining.CheckedChanged
        Call chkAufgaben_Anpassen()
    End Sub

    Private Sub chkZeichenTraining_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeichenTraining.CheckedChanged
        Call chkAufgaben_Anpassen()
    End Sub

    Private Sub chkTonTraining_CheckedChanged(sender As Object, e As EventArgs) Handles chkTonTraining.CheckedChanged
        Call chkAufgaben_Anpassen()
    End Sub

    ''' <summary>
    ''' Decides cmdStartTraining.Enabled from the four training check boxes together with
    ''' blnTrainingMoeglich.
    ''' </summary>
    Private Sub chkAufgaben_Anpassen()
        ' With no training type selected, the button is always disabled. Because VB's And does not
        ' short-circuit, all four boxes are read every time.
        If chkSkalaTraining.Checked = False And chkKreisTraining.Checked = False And chkZeichenTraining.Checked = False And chkTonTraining.Checked = False Then
            cmdStartTraining.Enabled = False
        Else
            ' When at least one box is checked but blnTrainingMoeglich is False, the button keeps
            ' whatever state it already had rather than being disabled.
            If blnTrainingMoeglich = True Then
                cmdStartTraining.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The two direction buttons can only be used while chkAblenkerObenUnten is checked. Unchecking
    ''' it disables them but leaves their Checked values as they are.
    ''' </summary>
    Private Sub chkAblenkerObenUnten_CheckedChanged(sender As Object, e As EventArgs) Handles chkAblenkerObenUnten.CheckedChanged
        If chkAblenkerObenUnten.Checked Then
            rbtAblenkerNachLinks.Enabled = True
            rbtAblenkerNachRechts.Enabled = True
        Else
            rbtAblenkerNachLinks.Enabled = False
            rbtAblenkerNachRechts.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saving on close happens only when TrainingStart is True and blnNichtSpeichern is False. In
    ''' every other case the form closes without writing either configuration.
    ''' </summary>
    Private Sub Hauptformular_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If TrainingStart = True Then
            If blnNichtSpeichern = False Then
                ' The TrainPC configuration is written to strMainSavePath before the Trainer
                ' configuration is saved.
                Call TrainPC_Config_Speichern(strMainSavePath)
                Call Trainer_Config_Speichern()
            End If
        End If
    End Sub
End Class
