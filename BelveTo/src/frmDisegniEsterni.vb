Imports System.IO
Imports System.Threading

Public Class frmDisegniEsterni

    ' Drawings 0 and 1 are the head and tail of the receipt (frmDisegni2, DS0/DS1), so the
    ' drawings of this list are numbered from 2 on, in list order.
    Private Const PRIMO_DISEGNO = 2

    ' Numero is the drawing number sent after DS, NomeFile the BMP file.
    Private disegni As New List(Of Disegno)

    Private Sub frmDisegniEsterni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "Ogni disegno viene trasferito monocromatico di " & numPixelWidth & " x " & numPixelHeight & " pixel (BelveTo provvede al ridimensionamento)."
    End Sub

    Private Sub cmdAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAggiungi.Click
        openFile.Filter = "BMP files (*.bmp)| *.bmp"
        openFile.FileName = ""
        openFile.ShowDialog()
        If openFile.FileName <> "" Then
            AggiungiDisegno(openFile.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Adds a picture file to the list with the next drawing number; a file that is not a
    ''' picture is refused.
    ''' </summary>
    Public Sub AggiungiDisegno(ByVal nomeFile As String)
        Try
            disegno.Load(nomeFile)
        Catch
            MsgBox("Il file selezionato non è del formato richiesto")
            Exit Sub
        End Try
        disegni.Add(New Disegno(PRIMO_DISEGNO + disegni.Count, nomeFile))
        AggiornaLista()
        lstDisegni.SelectedIndex = disegni.Count - 1
    End Sub

    Private Sub cmdRimuovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRimuovi.Click
        If lstDisegni.SelectedIndex < 0 Then Exit Sub
        disegni.RemoveAt(lstDisegni.SelectedIndex)
        ' The drawings after the removed one move up a number.
        For i As Integer = 0 To disegni.Count - 1
            disegni(i).Numero = PRIMO_DISEGNO + i
        Next
        disegno.Image = Nothing
        AggiornaLista()
    End Sub

    Private Sub AggiornaLista()
        lstDisegni.Items.Clear()
        For Each d As Disegno In disegni
            lstDisegni.Items.Add(d.Numero.ToString & " - " & d.NomeFile)
        Next
    End Sub

    Private Sub lstDisegni_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDisegni.SelectedIndexChanged
        If lstDisegni.SelectedIndex < 0 Then Exit Sub
        Try
            disegno.Load(disegni(lstDisegni.SelectedIndex).NomeFile)
        Catch
        End Try
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.Close()
    End Sub

    Private Sub cmdTrasferisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrasferisci.Click
        If disegni.Count = 0 Then Exit Sub
        If com.InizioLD(0) = False Then Exit Sub
        Thread.Sleep(400)
        For Each d As Disegno In disegni
            If TrasferisciDisegno(d) = False Then
                com.FineLD()
                Exit Sub
            End If
            Thread.Sleep(500)
        Next
        com.FineLD()
        Me.Close()
    End Sub

    ''' <summary>
    ''' "DS" and the drawing number, then the BMP bytes with no frame, paced as frmDisegni2 sends
    ''' them: header and palette, a pause, then the pixel rows with a pause every 48 bytes.
    ''' </summary>
    Private Function TrasferisciDisegno(ByVal d As Disegno) As Boolean
        Dim nomeFile As String = d.NomeFile
        Dim dati() As Byte
        Dim inizioDati As Integer

        Try
            ' To the model's size in one bit per pixel (ImgConv.bmp in the work folder).
            RidimensionaImmagine(nomeFile)
            dati = File.ReadAllBytes(nomeFile)
        Catch
            MsgBox("Il file " & d.NomeFile & " non è del formato richiesto")
            Return False
        End Try

        If com.Trasmetti("DS" & d.Numero.ToString) = False Then Return False
        Thread.Sleep(100)
        ' Bytes 10 and 11: where the pixel data start.
        inizioDati = dati(10) + dati(11) * 256
        For n As Integer = 0 To dati.Length - 1
            If n = inizioDati Then Thread.Sleep(50)
            com.TrasmettiByte(dati(n))
            If n >= inizioDati AndAlso (n - inizioDati + 1) Mod 48 = 0 Then Thread.Sleep(50)
            progressBar1.Value = CInt(((n + 1) * 100) / dati.Length)
        Next
        Return True
    End Function

End Class
