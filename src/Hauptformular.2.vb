Partial Public Class Hauptformular
    Inherits System.Windows.Forms.Form

#Region "Deklarationsteil Hauptformular"
#End Region
End Class
