''' <summary>
''' Sends a bitmap logo to the device over the com link as a head or tail drawing, then pushes two
''' general options. On load the two option flags are copied into the checkboxes, and the file named
''' in the shared fileDisegno is resized and previewed. The buttons shown depend on the selected
''' model. Sending opens the link, streams the file byte by byte with pauses, sends the option
''' records if the follow-up command succeeds, and then closes the link. Closing the form clears
''' fileDisegno.
''' </summary>
Public Class frmDisegni2
    Private Sub frmDisegni2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        fileDisegno = ""
    End Sub

    Private Sub frmDisegni2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Options 0 and 1 may be Nothing; in that case the checkbox keeps its designer state.
        If cfg.OpzioniGenerali(0) IsNot Nothing Then
            If cfg.OpzioniGenerali(0).Valore Then
                chkDisegnoInizio.Checked = True
            Else
                chkDisegnoInizio.Checked = False
            End If
        End If
        If cfg.OpzioniGenerali(1) IsNot Nothing Then
            If cfg.OpzioniGenerali(1).Valore Then
                chkDisegnoFine.Checked = True
            Else
                chkDisegnoFine.Checked = False
            End If
        End If


        Try
            ' Any failure while resizing or loading goes to the Catch, which only shows a format
            ' message, so the label and button changes below are skipped.
            RidimensionaImmagine(fileDisegno)
            disegno.Load(fileDisegno)
            ' Default target for Button2; Button3 and Button4 override this value before calling
            ' it.
            QualeDisegno = "0"
            ' SF takes a wider logo than the others.
            If ModelloSelezionato.Modello = DatiModelli.SF Then
                Label1.Text = " 640 x 192 pixel"
            Else
                Label1.Text = " 384 x 160 pixel"
            End If
            ' Models with NewDisegno2 pick head or tail through Button3 and Button4 instead of
            ' Button2.
            If ModelloSelezionato.NewDisegno2 Then
                Button2.Visible = False
                Button3.Visible = True
                Button4.Visible = True
            End If


        Catch
            MsgBox("Il file selezionato non è del formato richiesto")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The cancel path still ends the link session before closing.
        com.FineLD()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim intestazioneBmp(54) As Byte
        Dim inizioDati As Integer
        Dim bloccoptr As Integer
        Dim stream As System.IO.Stream
        Dim reader As System.IO.BinaryReader
        Dim car As Byte
        Dim n As Integer
        stream = System.IO.File.Open(fileDisegno, IO.FileMode.Open, IO.FileAccess.Read)
        reader = New System.IO.BinaryReader(stream)
        ' The file is already open here, so it is closed before returning if the link cannot
        ' start.
        If com.InizioLD(0) = False Then
            stream.Close()
            Exit Sub
        End If
        System.Threading.Thread.Sleep(400)
        ' If the DS command fails no bytes are sent, but the option step below still runs.
        If com.Trasmetti("DS" & QualeDisegno) Then    'Disegno 0 in Testa scontrino 1 in coda 
            System.Threading.Thread.Sleep(100)
            n = 0
            ' The first 54 bytes are the BMP headers, kept so the pixel data offset can be read.
            Do While n < 54
                car = reader.ReadByte
                intestazioneBmp(n) = car
                com.TrasmettiByte(car)
                n = n + 1
                ' Progress is a percentage of file length; for example, 54 bytes of 5000 gives
                ' CInt(1.08) = 1.
                progressBar1.Value = CInt((n * 100) / stream.Length)
            Loop

            ' Bytes 10 and 11 are the low 16 bits of the little-endian data offset; for example,
            ' 3E 00 gives 62. Bytes before that offset are sent without pacing.
            inizioDati = intestazioneBmp(10) + intestazioneBmp(11) * 256
            Do While n < inizioDati
                car = reader.ReadByte
                com.TrasmettiByte(car)
                n = n + 1
                progressBar1.Value = CInt((n * 100) / stream.Length)
            Loop
            System.Threading.Thread.Sleep(50)
            bloccoptr = 0
            ' Pixel data is paced with a 50 ms sleep after every 48 bytes sent.
            Do While n < stream.Length
                car = reader.ReadByte
                com.TrasmettiByte(car)
                n = n + 1
                bloccoptr = bloccoptr + 1
                If bloccoptr >= 48 Then
                    bloccoptr = 0
                    System.Threading.Thread.Sleep(50)
                End If
                progressBar1.Value = CInt((n * 100) / stream.Length)
            Loop

        End If
        System.Threading.Thread.Sleep(500)
        ' The option records are sent only if this command is accepted.
        If com.Trasmetti("XL" & matricolaCript & "04000") Then
            AggiornaOpzioniDisegno()
        End If
        com.FineLD()  'chiudi comunicazione
        stream.Close()
        stream.Dispose()
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        QualeDisegno = "0"
        Button2_Click(sender, e)
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        QualeDisegno = "1"
        Button2_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Options are written to cfg only when present, but both PZ records, numbered 1 and 2, are
    ''' always sent from the checkbox states.
    ''' </summary>
    Private Sub AggiornaOpzioniDisegno()
        ' ATTENZIONE
        ' Questo codice duplica ma non riproduce fedelmente quello che avviene sulla cassa terminata l'ultima trasmissione con la XL
        ' Non aggiorna lo stato effettivo della cassa ma solo le opzioni in caso di lettura successiva
        If cfg.OpzioniGenerali(0) IsNot Nothing Then
            If chkDisegnoInizio.Checked Then
                cfg.OpzioniGenerali(0).Valore = True
            Else
                cfg.OpzioniGenerali(0).Valore = False
            End If

        End If
        If cfg.OpzioniGenerali(1) IsNot Nothing Then
            If chkDisegnoFine.Checked Then
                cfg.OpzioniGenerali(1).Valore = True
            Else
                cfg.OpzioniGenerali(1).Valore = False
            End If

        End If
        buffTX = "PZ;"
        buffTX = buffTX & "1;" & CaricaOpzione(chkDisegnoInizio.Checked) & ";"
        com.Trasmetti(buffTX)
        buffTX = "PZ;"
        buffTX = buffTX & "2;" & CaricaOpzione(chkDisegnoFine.Checked) & ";"
        com.Trasmetti(buffTX)
    End Sub

End Class
