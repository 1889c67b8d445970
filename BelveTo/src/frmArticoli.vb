' Edits the article list and department table held in cfg through two bound grids, and passes cfg
' to Serial when the navigator's save button is clicked. Edited cells are checked against limits
' taken from ModelloSelezionato (description length, department range) and a 13-character EAN
' limit; an offending value is truncated or reset after a message. Price text without a comma goes
' through FormattaImporto, both in the grid and in txtPrezzo2.
Option Explicit On

Public Class frmArticoli

    Private Sub frmArticoli_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ArticoliBindingSource.DataSource = cfg.Articoli
        RepartoBindingSource.DataSource = cfg.Reparti
        'aggiorna dgReparti
        Dim i As Short
        ' The Num column has no bound property, so department numbers 1 to
        ' maxRecord(FILE_REPARTI) are written here; the grid must already hold that many rows.
        For i = 0 To ModelloSelezionato.maxRecord(FILE_REPARTI) - 1
            dgReparti(0, i).Value = (i + 1).ToString
        Next
    End Sub

    Private Sub dgArticoli_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticoli.CellEndEdit
        ' Header cells report a row index of -1, so they are ignored.
        If e.RowIndex < 0 Then Exit Sub
        Dim st As String
        If e.ColumnIndex = 0 Then
            'descrizione
            st = dgArticoli(e.ColumnIndex, e.RowIndex).Value & ""
            If Len(dgArticoli(e.ColumnIndex, e.RowIndex).Value) > ModelloSelezionato.LunghDescrRepPlu Then
                MsgBox("La descrizione dell'articolo non può essere più lunga di " _
                       & ModelloSelezionato.LunghDescrRepPlu.ToString & " caratteri.")
                ' Over-long text is cut to exactly LunghDescrRepPlu characters; with a limit of
                ' 18, a 25-character description keeps its first 18 characters and is then
                ' upper-cased.
                st = dgArticoli(e.ColumnIndex, e.RowIndex).Value
                st = st.Substring(0, ModelloSelezionato.LunghDescrRepPlu)
            End If
            dgArticoli(e.ColumnIndex, e.RowIndex).Value = st.ToUpper
        End If
        ' A department outside 1 to the model's maximum is reset to 1.
        If e.ColumnIndex = 1 AndAlso (Val(dgArticoli(e.ColumnIndex, e.RowIndex).Value) > ModelloSelezionato.maxRecord(FILE_REPARTI) OrElse Val(dgArticoli(e.ColumnIndex, e.RowIndex).Value) < 1) Then
            MsgBox("Il Reparto di riferimento associabile deve essere un valore compreso tra 1 e " _
                   & ModelloSelezionato.maxRecord(FILE_REPARTI).ToString & ".")
            dgArticoli(e.ColumnIndex, e.RowIndex).Value = 1S
        End If
        ' Len counts characters, not only digits, so any value longer than 13 characters is cut to
        ' its first 13.
        If e.ColumnIndex = 3 AndAlso Len(dgArticoli(e.ColumnIndex, e.RowIndex).Value) > 13 Then
            MsgBox("Il codice EAN non può avere più di 13 cifre")
            st = dgArticoli(e.ColumnIndex, e.RowIndex).Value
            st = st.Substring(0, 13)
            dgArticoli(e.ColumnIndex, e.RowIndex).Value = st
        End If
    End Sub

    Private Sub dgArticoli_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgArticoli.CellFormatting
        If e.RowIndex < 0 Then Exit Sub
        Dim st As String
        ' Column 2 holds the price; a value that already contains a comma is treated as formatted
        ' and left as it is.
        If e.ColumnIndex = 2 Then
            st = dgArticoli(e.ColumnIndex, e.RowIndex).Value
            If InStr(st, ",") = 0 Then dgArticoli(e.ColumnIndex, e.RowIndex).Value = FormattaImporto(st)
        End If
    End Sub

    Private Sub ArticoliBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArticoliBindingNavigatorSaveItem.Click
        ' The whole cfg object is written, not just the articles.
        Serial(fileTemporaneo, cfg)
    End Sub

    Private Sub txtPrezzo2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrezzo2.Validated
        Dim importo As String = txtPrezzo2.Text
        ' This is the same comma test used for the grid's price column.
        If InStr(importo, ",") = 0 Then
            txtPrezzo2.Text = FormattaImporto(importo)
        End If
    End Sub


End Class
