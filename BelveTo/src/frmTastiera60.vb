''' <summary>
''' The 60-key keyboard (cfg.Tastiera60, K6 records), 6 rows of 10 keys.
''' </summary>
Public Class frmTastiera60
    Inherits frmTastiera

    Public Sub New()
        Righe = 6 : Colonne = 10 : TastiFissi = 60
        Text = "Tastiera (60 tasti)"
    End Sub

End Class
