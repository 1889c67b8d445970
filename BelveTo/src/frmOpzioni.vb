Public Class frmOpzioni

    Private Sub frmOpzioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        CaricaArrayOpzioniGenerali()
        ' Option i is numbered from 1 as the register numbers it (OpzioniGenerali.Indice), so it is
        ' list item i - 1, named by listaOpzioni(i - 1) and held in arrayOpzioniGenerali(i).
        For i = 1 To ModelloSelezionato.maxRecord(FILE_OPZIONI)
            lstOpzioni.Items.Add(i.ToString & " - " & listaOpzioni(i - 1), arrayOpzioniGenerali(i))
        Next
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        Dim i As Short
        For i = 1 To ModelloSelezionato.maxRecord(FILE_OPZIONI)
            arrayOpzioniGenerali(i) = lstOpzioni.GetItemChecked(i - 1)
        Next
        ' Serial reloads the array from cfg, so the values go into cfg first.
        ScaricaArrayOpzioniGenerali()
        Serial(fileTemporaneo, cfg)
    End Sub

End Class
