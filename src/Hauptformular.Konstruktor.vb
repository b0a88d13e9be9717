Partial Public Class Hauptformular
    Inherits System.Windows.Forms.Form

#Region "Deklarationsteil Hauptformular"
    Public Sub New()
        InitializeComponent()
        ' Load uses these before anything else allocates them.
        stwTestStopWatch = New Stopwatch
        ReDim dblMS(6)
        ReDim strTestProdSysKey(8)
        intUserMaximalMenge = CInt(updMaxUsers.Value)
        ' The designer checks Zeichen left, Kreis middle and Skala right.
        AufgabeLinks = "z"c
        AufgabeMitte = "k"c
        AufgabeRechts = "t"c
    End Sub
#End Region
End Class
