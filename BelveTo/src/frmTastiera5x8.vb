''' <summary>
''' Main keyboard of the models whose keyboard code is 1 (5 rows of 8 keys).
''' </summary>
Public Class frmTastiera5x8
    Inherits frmTastiera

    Public Sub New()
        Righe = 5 : Colonne = 8
        Text = "Tastiera"
    End Sub

End Class
