''' <summary>
''' Main keyboard of the models whose keyboard code is 2, SEVEN-T and the like (56 keys, 7 rows of 8).
''' </summary>
Public Class frmTastiera56
    Inherits frmTastiera

    Public Sub New()
        Righe = 7 : Colonne = 8
        Text = "Tastiera"
    End Sub

End Class
