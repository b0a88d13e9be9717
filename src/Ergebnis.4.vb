Partial Public Class Ergebnis
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Merges one result record into amtTrainingsdaten, which must stay sorted by the order the
    ''' record type's own comparison defines. BinarySearch relies on that order, and an unsorted
    ''' list gives undefined results.
    ''' </summary>
    Private Sub Trainingsdaten_Integrieren(ByVal ErgebnisDatensatz As mtTrainingsDaten)

        ' nach binärer Suche
        Dim intTrainingdatenIndex As Integer = amtTrainingsdaten.BinarySearch(ErgebnisDatensatz)

        ' An empty list goes straight to Add. BinarySearch would return -1 there, and Add gives
        ' the same result as inserting at index 0.
        If amtTrainingsdaten.Count > 0 Then
            ' A non-negative index means an equal record is already present. If several are equal,
            ' BinarySearch may return any one of them.
            If intTrainingdatenIndex > -1 Then
                ' Values already in the list take precedence. A field is filled from the new
                ' record only while it is still zero, so a later record never overwrites earlier
                ' data. If the new value is also zero, the field stays zero. The same rule applies
                ' to all seven slots of each group below.
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosLO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosLO = ErgebnisDatensatz.TrainAufgDateiPosLO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosMO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosMO = ErgebnisDatensatz.TrainAufgDateiPosMO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosRO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosRO = ErgebnisDatensatz.TrainAufgDateiPosRO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosLU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosLU = ErgebnisDatensatz.TrainAufgDateiPosLU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosMU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosMU = ErgebnisDatensatz.TrainAufgDateiPosMU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosRU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosRU = ErgebnisDatensatz.TrainAufgDateiPosRU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosTon = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosTon = ErgebnisDatensatz.TrainAufgDateiPosTon
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypLO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypLO = ErgebnisDatensatz.TrainAufgTypLO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypMO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypMO = ErgebnisDatensatz.TrainAufgTypMO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypRO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypRO = ErgebnisDatensatz.TrainAufgTypRO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypLU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypLU = ErgebnisDatensatz.TrainAufgTypLU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypMU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypMU = ErgebnisDatensatz.TrainAufgTypMU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypRU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypRU = ErgebnisDatensatz.TrainAufgTypRU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypTon = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypTon = ErgebnisDatensatz.TrainAufgTypTon
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_LO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_LO = ErgebnisDatensatz.TrainAufgMW_LO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_MO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_MO = ErgebnisDatensatz.TrainAufgMW_MO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_RO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_RO = ErgebnisDatensatz.TrainAufgMW_RO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_LU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_LU = ErgebnisDatensatz.TrainAufgMW_LU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_MU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_MU = ErgebnisDatensatz.TrainAufgMW_MU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_RU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_RU = ErgebnisDatensatz.TrainAufgMW_RU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_Ton = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_Ton = ErgebnisDatensatz.TrainAufgMW_Ton
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_LO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_LO = ErgebnisDatensatz.TrainAufgPkte_LO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_MO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_MO = ErgebnisDatensatz.TrainAufgPkte_MO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_RO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_RO = ErgebnisDatensatz.TrainAufgPkte_RO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_LU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_LU = ErgebnisDatensatz.TrainAufgPkte_LU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_MU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_MU = ErgebnisDatensatz.TrainAufgPkte_MU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_RU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_RU = ErgebnisDatensatz.TrainAufgPkte_RU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_Ton = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_Ton = ErgebnisDatensatz.TrainAufgPkte_Ton
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_LO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_LO = ErgebnisDatensatz.TrainAufgQual_LO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_MO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_MO = ErgebnisDatensatz.TrainAufgQual_MO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_RO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_RO = ErgebnisDatensatz.TrainAufgQual_RO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_LU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_LU = ErgebnisDatensatz.TrainAufgQual_LU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_MU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_MU = ErgebnisDatensatz.TrainAufgQual_MU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_RU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_RU = ErgebnisDatensatz.TrainAufgQual_RU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_Ton = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_Ton = ErgebnisDatensatz.TrainAufgQual_Ton
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_LO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_LO = ErgebnisDatensatz.TrainAufgMax_LO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_MO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_MO = ErgebnisDatensatz.TrainAufgMax_MO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_RO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_RO = ErgebnisDatensatz.TrainAufgMax_RO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_LU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_LU = ErgebnisDatensatz.TrainAufgMax_LU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_MU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_MU = ErgebnisDatensatz.TrainAufgMax_MU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_RU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_RU = ErgebnisDatensatz.TrainAufgMax_RU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_Ton = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_Ton = ErgebnisDatensatz.TrainAufgMax_Ton
                lngTrainingsDatumIndex = intTrainingdatenIndex
            Else
                ' A negative result is the bitwise complement of the insertion point, so
                ' Abs(index) equals the insertion point plus one. For example, with Count = 3 and
                ' a record that belongs before index 1, the result is -2; Abs gives 2, 3 >= 2
                ' holds, and the record is inserted at 1. A record that belongs after the last
                ' element gives -4; Abs gives 4, which exceeds 3, so the record is appended.
                If amtTrainingsdaten.Count >= Math.Abs(intTrainingdatenIndex) Then
                    ' -index - 1 undoes the complement to get the insertion point, which keeps the
                    ' list sorted.
                    amtTrainingsdaten.Insert(intTrainingdatenIndex * (-1) - 1, ErgebnisDatensatz)
                Else
                    ' The insertion point equals Count here, so appending places the record after
                    ' all smaller ones.
                    amtTrainingsdaten.Add(ErgebnisDatensatz)
                End If
            End If
        Else
            amtTrainingsdaten.Add(ErgebnisDatensatz)
        End If

    End Sub

End Class
