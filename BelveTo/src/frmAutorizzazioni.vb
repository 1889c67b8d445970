Public Class frmAutorizzazioni
    Private Sub frmAutorizzazioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Binding to cfg.Autorizzazioni makes grid edits change that shared list, which the save
        ' button writes out.
        AutorizzazioniBindingSource.DataSource = cfg.Autorizzazioni
    End Sub

    Private Sub AutorizzazioniDataGridView_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AutorizzazioniDataGridView.CellEndEdit
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 2 Then
            ' Only the third column is checked; an empty cell also has length 0 and gets the
            ' warning.
            If Len(AutorizzazioniDataGridView.Item(2, e.RowIndex).Value) <> 5 Then
                MsgBox("Il codice di autorizzazione deve essere di 5 cifre.")
                Dim cod As String = AutorizzazioniDataGridView.Item(2, e.RowIndex).Value
                ' Only overlong codes are cut, so "1234567" becomes "12345", while "123" stays as
                ' typed after the message.
                If Len(cod) > 5 Then AutorizzazioniDataGridView.Item(2, e.RowIndex).Value = cod.Substring(0, 5)
            End If
        End If
    End Sub
    Private Sub AutorizzazioniBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutorizzazioniBindingNavigatorSaveItem.Click
        ' The whole cfg object is passed to Serial, not only the authorizations.
        Serial(fileTemporaneo, cfg)
    End Sub
End Class
