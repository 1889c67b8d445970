''' <summary>
''' The 24-key keyboard (cfg.Tastiera24, K2 records), 4 rows of 6 keys.
''' </summary>
Public Class frmTastiera24
    Inherits frmTastiera

    Public Sub New()
        Righe = 4 : Colonne = 6 : TastiFissi = 24
        Text = "Tastiera (24 tasti)"
    End Sub

End Class
