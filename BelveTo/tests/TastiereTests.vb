Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit
Imports BelveTo.My.MyProject

' The keyboard editors (Tastiera, Tastiera 24 and 60 tasti) as Modifica opens them, with the
' register stand-in.
Public Class TastiereTests

    <Fact>
    Public Sub ITastiProgrammatiArrivanoAlRegistratore()
        ' The layout test below shows that model 7 opens frmTastiera8x5 with 8 rows of 5 keys.
        AvvioTests.ScegliModello(7)
        ' The memory starts empty, so every line read at the end came from this transfer.
        Using r As New Registro({})
            Esegui(Sub()
                       ' Only the keyboards are sent.
                       serialP = New SerialParam With {.txIntestazione = False, .txCortesia = False, .txReparti = False, .txModificatori = False,
                           .txPagamenti = False, .txIva = False, .txAutorizzazioni = False, .txOpzioni = False,
                           .txTastiera = True, .txTastiera24 = True, .txTastiera60 = True}
                       Forms.frmMain.TastieraToolStripMenuItem1.PerformClick()
                       With Forms.frmTastiera8x5
                           ' Department index 2 is stored as "[3-REP]". Conferma puts it on the
                           ' chosen key, and Salva keeps it before the form closes.
                           DirectCast(.pnlTasti.Controls(2), Button).PerformClick()
                           .lstReparti.SelectedIndex = 2
                           .cmdConferma.PerformClick()
                           .cmdSalva.PerformClick()
                           .Close()
                       End With
                       Forms.frmMain.Tastiera24TastiToolStripMenuItem.PerformClick()
                       With Forms.frmTastiera24
                           ' The digits 1 and 2, then payment index 1, come out as "12[2-TEN]":
                           ' the digits go before the key code.
                           DirectCast(.pnlTasti.Controls(4), Button).PerformClick()
                           .cmd1.PerformClick()
                           .cmd2.PerformClick()
                           .lstPagamenti.SelectedIndex = 1
                           .cmdConferma.PerformClick()
                           .cmdSalva.PerformClick()
                           .Close()
                       End With
                       Forms.frmMain.Tastiera60TastiToolStripMenuItem.PerformClick()
                       With Forms.frmTastiera60
                           DirectCast(.pnlTasti.Controls(59), Button).PerformClick()
                           .lstTerminatori.SelectedIndex = 11
                           .cmdConferma.PerformClick()
                           .cmdSalva.PerformClick()
                           .Close()
                       End With
                   End Sub)
            ' The transfer shows modal boxes, so it is started without waiting. With Esegui the
            ' test thread would block and never reach Rispondi. The first box is answered Yes, and
            ' the second carries the end text.
            Dim invio = Avvia(Sub() Forms.frmMain.TrasferimentoToolStripMenuItem.PerformClick())
            Rispondi(DialogResult.Yes)
            ' The comparison is exact, so the trailing space is part of the expected text.
            Assert.Equal("Fine Trasmissione..... ", Rispondi())
            Attendi(invio)
            Assert.Contains("KB;3;[3-REP];", r.Righe())
            Assert.Contains("K2;5;12[2-TEN];", r.Righe())
            Assert.Contains("K6;60;SBT;", r.Righe())
        End Using
        ' serialP is shared by every test, so a fresh one replaces the keyboards-only settings.
        Esegui(Sub() serialP = New SerialParam)
    End Sub

    ''' <summary>
    ''' Each bad step shows "Sequenza errata." in a modal box, so each is started with Avvia,
    ''' answered, and then awaited.
    ''' </summary>
    <Fact>
    Public Sub UnaSequenzaErrataNonCambiaIlTasto()
        AvvioTests.ScegliModello(7)
        Esegui(Sub()
                   Forms.frmMain.Tastiera24TastiToolStripMenuItem.PerformClick()
                   DirectCast(Forms.frmTastiera24.pnlTasti.Controls(0), Button).PerformClick()
                   Forms.frmTastiera24.lstReparti.SelectedIndex = 0
               End Sub)
        ' A second key in a row, then a digit after the key.
        Dim secondo = Avvia(Sub() Forms.frmTastiera24.lstPagamenti.SelectedIndex = 0)
        ' Choosing a payment right after the department is a second key in a row.
        Assert.Equal("Sequenza errata.", Rispondi())
        Attendi(secondo)
        Dim cifra = Avvia(Sub() Forms.frmTastiera24.cmd5.PerformClick())
        ' A digit after a key is refused as well.
        Assert.Equal("Sequenza errata.", Rispondi())
        Attendi(cifra)
        ' Neither refused step changed the text being built.
        Assert.Equal("[1-REP]", Leggi(Function() Forms.frmTastiera24.TextBox1.Text))
        ' Digits with no key after them are not a key.
        Esegui(Sub()
                   DirectCast(Forms.frmTastiera24.pnlTasti.Controls(1), Button).PerformClick()
                   Forms.frmTastiera24.cmd1.PerformClick()
                   Forms.frmTastiera24.cmd2.PerformClick()
               End Sub)
        ' Key 1 gets only the digits 12. Confirming digits with no key after them is refused.
        Dim conferma = Avvia(Sub() Forms.frmTastiera24.cmdConferma.PerformClick())
        Assert.Equal("Sequenza errata.", Rispondi())
        Attendi(conferma)
        Esegui(Sub()
                   ' Key 1 keeps its value "NUL" because nothing was confirmed.
                   Assert.Equal("NUL", cfg.Tastiera24(1).Tasto)
                   Forms.frmTastiera24.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' The memory holds department 2, named PANE, and one key for each keyboard. Key n of a record
    ''' appears on control n-1 with its own caption and colour.
    ''' </summary>
    <Fact>
    Public Sub OgniTastieraSiApreConITastiRicevuti()
        AvvioTests.ScegliModello(7)
        Using r As New Registro({"RP;2;PANE;90;1;N;0;4000;9000;0;N;N;N;N;", "KB;1;[2-REP];", "K2;3;SBT;", "K6;7;5[1-TEN];"})
            Esegui(Sub()
                       ' Departments are received too, because the 8x5 key shows the name PANE
                       ' from department 2's RP record.
                       serialP.txReparti = True
                       serialP.txTastiera = True
                       serialP.txTastiera24 = True
                       serialP.txTastiera60 = True
                       Forms.frmMain.RicezioneToolStripMenuItem1.PerformClick()
                   End Sub)
        End Using
        Esegui(Sub()
                   Forms.frmMain.TastieraToolStripMenuItem1.PerformClick()
                   Assert.Equal("PANE", Forms.frmTastiera8x5.pnlTasti.Controls(0).Text)
                   Assert.Equal(Color.Yellow, Forms.frmTastiera8x5.pnlTasti.Controls(0).BackColor)
                   Forms.frmTastiera8x5.Close()
                   Forms.frmMain.Tastiera24TastiToolStripMenuItem.PerformClick()
                   ' "K2;3;SBT;" gives the caption SUBTOT.
                   Assert.Equal("SUBTOT", Forms.frmTastiera24.pnlTasti.Controls(2).Text)
                   Assert.Equal(Color.LightGreen, Forms.frmTastiera24.pnlTasti.Controls(2).BackColor)
                   Forms.frmTastiera24.Close()
                   Forms.frmMain.Tastiera60TastiToolStripMenuItem.PerformClick()
                   With Forms.frmTastiera60
                       Assert.Equal("5 TEN. 1", .pnlTasti.Controls(6).Text)
                       Assert.Equal(Color.Pink, .pnlTasti.Controls(6).BackColor)
                       ' Clicking the key loads its stored sequence back into the edit box.
                       DirectCast(.pnlTasti.Controls(6), Button).PerformClick()
                       Assert.Equal("5[1-TEN]", .TextBox1.Text)
                       .Close()
                   End With
               End Sub)
    End Sub

    ''' <summary>
    ''' The layout is counted as distinct Top values by distinct Left values. Model 8, for example,
    ''' gives 7 rows of 8 keys, 56 in all.
    ''' </summary>
    <Fact>
    Public Sub IlCodiceTastieraDelModelloSceglieLaDisposizione()
        ' Model, form, rows x columns.
        For Each caso In {(7, "frmTastiera8x5", "8x5"), (8, "frmTastiera56", "7x8"), (1, "frmTastiera5x8", "5x8")}
            AvvioTests.ScegliModello(caso.Item1)
            Esegui(Sub()
                       Forms.frmMain.TastieraToolStripMenuItem1.PerformClick()
                       ' frmTastiera matches each of the three forms, and GetType.Name gives the
                       ' concrete one. Single fails if an earlier case left a keyboard open, so
                       ' each pass must close its form.
                       Dim f As frmTastiera = Windows.Forms.Application.OpenForms.OfType(Of frmTastiera).Single()
                       Dim tasti = f.pnlTasti.Controls.Cast(Of Control)()
                       Assert.Equal(caso.Item2, f.GetType.Name)
                       Assert.Equal(caso.Item3, tasti.Select(Function(t) t.Top).Distinct.Count & "x" & tasti.Select(Function(t) t.Left).Distinct.Count)
                       f.Close()
                   End Sub)
        Next
    End Sub
End Class
