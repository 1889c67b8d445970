Public Class frmCassieri

    Private Sub frmCassieri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Binding the grid to cfg.Cassieri makes cell edits change that collection directly, so
        ' the save button passes them on with cfg.
        CassieriBindingSource.DataSource = cfg.Cassieri

    End Sub


    Private Sub dgCassieri_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCassieri.CellEndEdit
        ' A negative row index means the header row, so nothing is checked there.
        If e.RowIndex >= 0 Then
            Dim dato As String
            If e.ColumnIndex = 0 Then
                ' Appending "" turns an empty (Nothing) cell into an empty string, so Substring
                ' and ToUpper do not fail on it.
                dato = dgCassieri(e.ColumnIndex, e.RowIndex).Value & ""
                ' Longer text is cut to its first LUNGH_DESCR characters after the warning and is
                ' then stored in upper case.
                If Len(dgCassieri(e.ColumnIndex, e.RowIndex).Value) > LUNGH_DESCR Then
                    MsgBox("La descrizione del Reparto non può essere più lunga di 16 caratteri.")
                    dato = dato.Substring(0, LUNGH_DESCR)
                End If
                dgCassieri(e.ColumnIndex, e.RowIndex).Value = dato.ToUpper
            End If
            If e.ColumnIndex = 2 Then
                ' Len of an empty cell is 0, so a blank value also gets the warning and is
                ' cleared; only exactly 11 characters are kept.
                If Len(dgCassieri(e.ColumnIndex, e.RowIndex).Value) <> 11 Then
                    MsgBox("La partita IVA  deve essere di 11 cifre")
                    dgCassieri(e.ColumnIndex, e.RowIndex).Value = ""
                Else
                    dato = dgCassieri(e.ColumnIndex, e.RowIndex).Value
                    dato = dato.Substring(0, 11)
                End If
            End If
            If e.ColumnIndex = 3 Then
                ' Only exactly 16 characters pass; the value is then stored in upper case.
                If Len(dgCassieri(e.ColumnIndex, e.RowIndex).Value) <> 16 Then
                    MsgBox("Il Codice Fiscale deve essere di 16 caratteri")
                    dgCassieri(e.ColumnIndex, e.RowIndex).Value = ""
                Else
                    dato = dgCassieri(e.ColumnIndex, e.RowIndex).Value()
                    dato = dato.Substring(0, 16)
                    dgCassieri(e.ColumnIndex, e.RowIndex).Value = dato.ToUpper
                End If
            End If
        End If

    End Sub

    Private Sub CassieriBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CassieriBindingNavigatorSaveItem.Click
        ' Passes the whole cfg, including the bound Cassieri edits, and fileTemporaneo to Serial.
        Serial(fileTemporaneo, cfg)

    End Sub


End Class
