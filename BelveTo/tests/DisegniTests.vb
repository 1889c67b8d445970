Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit
Imports BelveTo.My.MyProject

' Drawings and graphics sent to the register stand-in: the Disegno button and the Grafica menu.
Public Class DisegniTests

    ' A small colour BMP: the left half of that colour, the right half red.
    Private Shared Function Immagine(ByVal nome As String, ByVal sinistra As Color) As String
        ' The file goes into the shared Cartella, so a second call with the same name overwrites
        ' the earlier picture.
        Dim nomeFile As String = Path.Combine(Cartella, nome)
        Using b As New Bitmap(16, 8)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(Color.Red)
                ' Only the left 8 of the 16 columns are painted; the right half keeps the Clear
                ' colour, red.
                g.FillRectangle(New SolidBrush(sinistra), 0, 0, 8, 8)
            End Using
            ' ImageFormat.Bmp writes BMP content whatever the file name's extension.
            b.Save(nomeFile, ImageFormat.Bmp)
        End Using
        Return nomeFile
    End Function

    ' The drawing the stand-in keeps: 1 bit a pixel, of that size, white where the picture was white.
    Private Shared Sub VerificaUnBit(ByVal nomeFile As String, ByVal larghezza As Integer, ByVal altezza As Integer)
        Using b As New Bitmap(nomeFile)
            Assert.Equal(PixelFormat.Format1bppIndexed, b.PixelFormat)
            Assert.Equal(New Size(larghezza, altezza), b.Size)
            ' One pixel is sampled in the middle of each half. For 384 x 160 the points are (96,
            ' 80), which must be white, and (288, 80), which must be black; a red half therefore
            ' comes out black.
            Assert.Equal(Color.White.ToArgb, b.GetPixel(larghezza \ 4, altezza \ 2).ToArgb)
            Assert.Equal(Color.Black.ToArgb, b.GetPixel(larghezza * 3 \ 4, altezza \ 2).ToArgb)
        End Using
    End Sub

    ' Mono's file dialog makes thumbnails of the pictures in its folder on a thread of its own,
    ' which fails and ends the process when the dialog closes first: the BMP dialogs start in an
    ' empty folder.
    Private Shared ReadOnly Vuota As String = Directory.CreateDirectory(Path.Combine(Cartella, "vuota")).FullName

    ' Starts the action that opens the dialog and chooses the file in it.
    Private Shared Function Scegli(ByVal dialogo As Func(Of OpenFileDialog), ByVal azione As Action, ByVal nomeFile As String) As IAsyncResult
        ' The dialog's InitialDirectory is set before the action opens the dialog, so the dialog
        ' starts in Vuota.
        Esegui(Sub() dialogo().InitialDirectory = Vuota)
        ' The action is started and not awaited, because it blocks on the modal dialog until
        ' ScegliFile picks the file.
        Dim avviata = Avvia(azione)
        ScegliFile(Leggi(dialogo), nomeFile)
        Return avviata
    End Function

    ' The toolbar's Disegno button.
    Private Shared Function Disegno(ByVal nomeFile As String) As IAsyncResult
        ' The Disegno button uses frmMain's own openFile. The form that follows depends on the
        ' model: frmDisegni2 for models 3 and 7, frmDisegni for model 1.
        Return Scegli(Function() Forms.frmMain.openFile, Sub() Forms.frmMain.tsbDisegno.PerformClick(), nomeFile)
    End Function

    <Fact>
    Public Sub Disegno2ArrivaAUnBitInTestaOInCodaConLeOpzioni()
        Dim bmp As String = Immagine("colori.bmp", Color.White)
        ' On model 3 with an EP serial, Button3 sends the picture as the one-bit 384 x 160 file
        ' disegno0. The two checkboxes come back as PZ;1;S; and PZ;2;N;.
        AvvioTests.ScegliModello(3)
        Using r As New Registro({}, "EP0012345678")
            Attendi(Disegno(bmp))
            Esegui(Sub()
                       Forms.frmDisegni2.chkDisegnoInizio.Checked = True
                       Forms.frmDisegni2.chkDisegnoFine.Checked = False
                   End Sub)
            Attendi(Avvia(Sub() Forms.frmDisegni2.Button3.PerformClick()))
            VerificaUnBit(Path.Combine(r.Cartella, "disegno0.bmp"), 384, 160)
            Assert.Contains("PZ;1;S;", r.Righe())
            Assert.Contains("PZ;2;N;", r.Righe())
        End Using

        ' On model 7 with the SF default, the same picture becomes the one-bit 640 x 192 file
        ' disegno1, and no disegno0 is written. The checkboxes are swapped, and so are their PZ
        ' records.
        AvvioTests.ScegliModello(7)
        Using r As New Registro({})
            Attendi(Disegno(bmp))
            Esegui(Sub()
                       Forms.frmDisegni2.chkDisegnoInizio.Checked = False
                       Forms.frmDisegni2.chkDisegnoFine.Checked = True
                   End Sub)
            Attendi(Avvia(Sub() Forms.frmDisegni2.Button4.PerformClick()))
            VerificaUnBit(Path.Combine(r.Cartella, "disegno1.bmp"), 640, 192)
            Assert.False(File.Exists(Path.Combine(r.Cartella, "disegno0.bmp")))
            Assert.Contains("PZ;1;N;", r.Righe())
            Assert.Contains("PZ;2;S;", r.Righe())
        End Using
    End Sub

    <Fact>
    Public Sub DisegnoEDisegni740e741InvianoIlFileTalQuale()
        Dim bmp As String = Immagine("colori.bmp", Color.White)
        Dim bmp740 As String = Immagine("blu.bmp", Color.Blue)
        AvvioTests.ScegliModello(1)
        Using r As New Registro({})
            ' frmDisegni always lands in this one file name, so the second send overwrites the
            ' first, and each comparison waits for the new bytes.
            Dim ricevuto As String = Path.Combine(r.Cartella, "disegno.bmp")
            Attendi(Disegno(bmp))
            Esegui(Sub() Forms.frmDisegni.Button2.PerformClick())
            AspettaUguale(bmp, ricevuto)

            ' The 740 and 741 menu item uses the same frmMain openFile dialog, and then Button2 on
            ' frmDisegni sends the chosen file, as after the Disegno button.
            Attendi(Scegli(Function() Forms.frmMain.openFile, Sub() Forms.frmMain.TrasferimentoDisegniCon740E741ToolStripMenuItem.PerformClick(), bmp740))
            Esegui(Sub() Forms.frmDisegni.Button2.PerformClick())
            AspettaUguale(bmp740, ricevuto)
        End Using
    End Sub

    ' frmDisegni sends no command after the drawing: the stand-in's file is waited for.
    Private Shared Sub AspettaUguale(ByVal inviato As String, ByVal ricevuto As String)
        ' The loop makes up to 50 tries, 100 ms apart, which is about five seconds, and stops
        ' early once the bytes match. The assert after the loop reports the difference if they
        ' never do.
        For i = 1 To 50
            If File.Exists(ricevuto) AndAlso File.ReadAllBytes(ricevuto).SequenceEqual(File.ReadAllBytes(inviato)) Then Exit For
            Thread.Sleep(100)
        Next
        Assert.Equal(File.ReadAllBytes(inviato), File.ReadAllBytes(ricevuto))
    End Sub

    <Fact>
    Public Sub UnFileCheNonEUnDisegnoDaIlMessaggio()
        Const messaggio As String = "Il file selezionato non è del formato richiesto"
        Dim testo As String = Path.Combine(Cartella, "testo.bmp")
        ' The file has a .bmp name but text content, and each of the three forms below refuses it
        ' with the same message.
        File.WriteAllText(testo, "non sono un disegno")
        AvvioTests.ScegliModello(1)
        Dim avviata = Disegno(testo)
        Assert.Equal(messaggio, Rispondi())
        Attendi(avviata)
        ' The form is closed so the next model's try starts without it.
        Esegui(Sub() Forms.frmDisegni.Close())

        AvvioTests.ScegliModello(3)
        avviata = Disegno(testo)
        Assert.Equal(messaggio, Rispondi())
        Attendi(avviata)
        Esegui(Sub() Forms.frmDisegni2.Close())

        ' This menu item opens the external drawings form without blocking, so it runs in Esegui.
        ' Adding a file then goes through that form's own openFile.
        Esegui(Sub() Forms.frmMain.TrasferimentoDisegniToolStripMenuItem1.PerformClick())
        avviata = Scegli(Function() Forms.frmDisegniEsterni.openFile, Sub() Forms.frmDisegniEsterni.cmdAggiungi.PerformClick(), testo)
        Assert.Equal(messaggio, Rispondi())
        Attendi(avviata)
        Esegui(Sub()
                   ' The refused file is not added to the list.
                   Assert.Equal(0, Forms.frmDisegniEsterni.lstDisegni.Items.Count)
                   Forms.frmDisegniEsterni.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DisegniEsterniNumeratiDa2()
        Dim rosso As String = Immagine("rosso.bmp", Color.Red)
        Dim bmp As String = Immagine("colori.bmp", Color.White)
        AvvioTests.ScegliModello(3)
        Using r As New Registro({}, "EP0012345678")
            Esegui(Sub() Forms.frmMain.TrasferimentoDisegniToolStripMenuItem1.PerformClick())
            ' Two pictures are added in turn, each through its own dialog.
            For Each nomeFile As String In {rosso, bmp}
                Attendi(Scegli(Function() Forms.frmDisegniEsterni.openFile, Sub() Forms.frmDisegniEsterni.cmdAggiungi.PerformClick(), nomeFile))
            Next
            Esegui(Sub()
                       Forms.frmDisegniEsterni.lstDisegni.SelectedIndex = 0
                       Forms.frmDisegniEsterni.cmdRimuovi.PerformClick()
                       ' After the first entry is removed, the remaining picture is listed as
                       ' number 2. It is sent as disegno2 with no disegno3, so the list is
                       ' numbered from 2.
                       Assert.Equal("2 - " & bmp, Forms.frmDisegniEsterni.lstDisegni.Items(0))
                   End Sub)
            Attendi(Avvia(Sub() Forms.frmDisegniEsterni.cmdTrasferisci.PerformClick()))
            ' The white-left picture is turned to one bit at 384 x 160, the size that frmDisegni2
            ' uses for model 3.
            VerificaUnBit(Path.Combine(r.Cartella, "disegno2.bmp"), 384, 160)
            Assert.False(File.Exists(Path.Combine(r.Cartella, "disegno3.bmp")))
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurazioneGraficaArrivaAlRegistratore()
        AvvioTests.ScegliModello(7)
        Using r As New Registro({})
            Esegui(Sub()
                       Forms.frmMain.ConfigurazioneGraficaToolStripMenuItem.PerformClick()
                       With Forms.frmGrafica
                           ' Each of the six checkboxes becomes one PZ record, numbered 24 to 29
                           ' in this order, with S when checked and N when not.
                           .chkScontrino.Checked = True
                           .chkData.Checked = False
                           .chkOra.Checked = True
                           .chkTotale.Checked = False
                           .chkReparti.Checked = False
                           .chkCasuale.Checked = False
                           ' Combo index 2 is sent as type 3 in the GR record, followed by the
                           ' three texts as typed.
                           .cmbTipo.SelectedIndex = 2
                           .txtTesto1.Text = "08:00"
                           .txtTesto2.Text = "12:00"
                           .txtTesto3.Text = "5"
                       End With
                   End Sub)
            Attendi(Avvia(Sub() Forms.frmGrafica.cmdTrasmetti.PerformClick()))
            Assert.Equal({"PZ;24;S;", "PZ;25;N;", "PZ;26;S;", "PZ;27;N;", "PZ;28;N;", "PZ;29;N;", "GR;3;08:00;12:00;5;"}, r.Righe())
            Esegui(Sub()
                       ' OpzioniGenerali is 0-based, so the options sent as records 24 to 26 sit
                       ' at indexes 23 to 25.
                       Assert.True(cfg.OpzioniGenerali(23).Valore)
                       Assert.False(cfg.OpzioniGenerali(24).Valore)
                       Assert.True(cfg.OpzioniGenerali(25).Valore)
                   End Sub)
        End Using
    End Sub
End Class
