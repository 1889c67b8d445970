''' <summary>
''' Main keyboard of the models whose keyboard code is 3, SF-EP80 (8 rows of 5 keys).
''' </summary>
Public Class frmTastiera8x5
    Inherits frmTastiera

    Public Sub New()
        Righe = 8 : Colonne = 5
        Text = "Tastiera"
    End Sub

End Class
