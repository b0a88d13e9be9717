''' <summary>
''' Start procedure of the training module: runs the main window as the program's message loop.
''' </summary>
Module TrainingsModul
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(Hauptformular)
    End Sub
End Module
