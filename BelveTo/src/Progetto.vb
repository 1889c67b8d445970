''' <summary>
''' Holds the feature flags and limits of one cash register model. New sets the defaults, then
''' Attiva switches on what the chosen model supports.
''' </summary>
Public Class Progetto

   '-- VARIABILI PUBBLICHE
   Public MessaggioPubblicitario As Boolean   '-- Per questo modello esiste la gestione del Messaggio Pubblicitario (Pubblicita')?
   Public ConfigurazioneTastiera As Boolean   '-- Per questo modello esiste la personalizzazione del nome Tasti Speciali (Tastiera Modello 1 o Tastiera Modello 2)?
   Public Grafica As Boolean                  '-- Per questo modello è abilitato il disegno?
   Public Retroilluminazione As Boolean       '-- Per questo modello è abilitata setup retroilluminazione?
   Public OpzioniTrasferimento As Boolean     '-- Per questo modello si puo' attivare l'opzione di blocco trasferimento e seriale di stampa?
   Public NewDisegno1 As Boolean              '-- Per questo modello va utilizzato il nuovo gestore del disegno (ActiveX)
   Public NewDisegno2 As Boolean              '-- Per questo modello va utilizzato il nuovo gestore del disegno (Vecchio Editor finestrella)
   Public Matricola As String                 '-- Questa è inserita nella stringa di identificazione dell'ECR e dei suoi PLU e Reparti, messaggi
   Public Modello As Short
   Public Tastiera As Short                   '-- Posizioni di memoria per nome tasti Speciali  (1 o 2)
   Public Sequenza720 As Boolean             '-- Modello per cui c'e' da riordinare i files 720
   Public maxRecord() As Short                'Max record nei file esistenti per ogni modello
   Public Tallons As Boolean                  '-- Per questo modello c'e la gestione dei tallons
   Public DoppioPrezzo As Boolean             '-- Per questo modello c'e la gestione del doppio prezzo
   Public ArticoliDoppiaAltezza As Boolean    '-- Per questo modello c'e la gestione degli articoli in doppia altezza per le sole etichette a barre
   Public ArticoliEspansi As Boolean          '-- Per questo modello c'e la gestione degli articoli extra
   Public Disegni740e741 As Boolean           '-- Per questo modello c'è la possibilità di eseguire disegni speciali nel file 740 e 741
   Public Cassieri As Boolean                 '-- Per questo modello ci sono i cassieri
   Public maxArticoliEsp As Short             '-- Quale numeroArticoloMax posso inserire?
   Public QuanteRigheCortesia As Short        '-- Quante righe di cortesia puo' gestire questo modello?
   Public QuantiCharHeader As Short           '-- Quanti caratteri nell'header ?
   Public LunghDescrRepPlu As Short           '-- Lunghezza Descrizione Reparto Plu

   '-- VARIABILI PRIVATE
   Private mNuovoHardware As Boolean         '-- Gestiamo nuovo hardware? (ZERO7)
   ''' <summary>
   ''' Each table has 13 limits in the same slot order for every model. SMARTY and ONE-LE use
   ''' identical values.
   ''' </summary>
   Private maxRecordZero() As Short = {8, 1, 8, 12, 3, 6, 130, 30, 10, 0, 0, 0, 0}
   Private maxRecordSmarty() As Short = {8, 1, 20, 12, 6, 6, 130, 30, 10, 50, 0, 40, 0}
   Private maxRecordOneLE() As Short = {8, 1, 20, 12, 6, 6, 130, 30, 10, 50, 0, 40, 0}
   Private maxRecordOneSX() As Short = {8, 1, 20, 13, 8, 6, 130, 30, 10, 50, 16, 56, 16}
   Private maxRecordOne() As Short = {8, 1, 40, 13, 6, 6, 130, 30, 10, 50, 0, 40, 0}
   Private maxRecordSF() As Short = {8, 1, 40, 13, 8, 6, 130, 30, 10, 50, 16, 40, 16}
   Private maxRecordZero7() As Short = {8, 1, 40, 13, 8, 6, 130, 30, 10, 50, 4, 40, 8}
   Private maxRecordZero7TT() As Short = {8, 1, 40, 13, 8, 6, 130, 30, 10, 50, 4, 56, 8}

   ''' <summary>
   ''' maxArticoliEsp and maxRecord are not set here. They stay 0 and Nothing until a model assigns
   ''' them.
   ''' </summary>
   Public Sub New()
      Disegni740e741 = False
      MessaggioPubblicitario = False
      ConfigurazioneTastiera = False
      OpzioniTrasferimento = False
      Retroilluminazione = False
      NewDisegno1 = False
      NewDisegno2 = False
      Sequenza720 = False
      Matricola = ""
      Tastiera = DatiModelli.KEY_5x8
      ArticoliEspansi = False
      Cassieri = False
      ' This goes through the property, but setting False never clears ArticoliEspansi.
      NuovoHardware = False
      Modello = 0
      Grafica = False
      QuanteRigheCortesia = 1
      QuantiCharHeader = 24
      LunghDescrRepPlu = 16
      Tallons = False
      DoppioPrezzo = False
      ArticoliDoppiaAltezza = False
   End Sub

   '-- PROPRIETA'
   Public Property NuovoHardware() As Boolean
      Get
         Return mNuovoHardware
      End Get
      Set(ByVal Value As Boolean)

         ' Setting True forces ArticoliEspansi on. Setting False leaves it as it was.
         mNuovoHardware = Value

         If NuovoHardware Then
            ' Con il nuovo hardware non c'è spazio sufficiente per gestire le descrizioni dei PLU e dei Reparti in R.A.M. per cui gestiremo
            ' gli articoli con il concetto di "Articoli Espansi".
            ArticoliEspansi = True
         End If

      End Set
   End Property

   '-- FUNZIONI
   Public Function Attiva(ByVal model As Short) As Integer
      Modello = model

      Select Case model
         Case DatiModelli.ZERO7
            MessaggioPubblicitario = True
            Disegni740e741 = True
            ConfigurazioneTastiera = True
            ArticoliEspansi = True  ' Solo per vecchio hardware
            maxArticoliEsp = 2500
            Matricola = "CT"
            ' maxRecord shares the array with the private table rather than copying it, so a write
            ' through maxRecord changes the limits for every later Attiva on this instance.
            maxRecord = maxRecordZero7
            Cassieri = True
         Case DatiModelli.ZERO7_TT
            MessaggioPubblicitario = True
            Disegni740e741 = True
            ConfigurazioneTastiera = True
            OpzioniTrasferimento = True
            Matricola = "CT"
            ' The default is 1. Models with Tastiera 2 keep all special key names in file 800.
            Tastiera = DatiModelli.KEY_7x8 ' I nomi tasimo speciali li mettiamo in memoria tutti nel file 800
            ' SEVEN-T reuses this same table.
            maxRecord = maxRecordZero7TT
            Cassieri = True
         Case DatiModelli.ONE
            Disegni740e741 = True
            Matricola = "EP"
            ConfigurazioneTastiera = True
            maxRecord = maxRecordOne
            NewDisegno2 = True
            Sequenza720 = True
            ArticoliEspansi = True
            maxArticoliEsp = 2500
            Grafica = True
            DoppioPrezzo = True
         Case DatiModelli.ONE_LE
            Matricola = "LE"
            NewDisegno1 = True
            OpzioniTrasferimento = True
            ConfigurazioneTastiera = True
            Sequenza720 = True
            maxRecord = maxRecordOneLE
            Grafica = True
            ArticoliEspansi = True
            maxArticoliEsp = 1000
         Case DatiModelli.ONE_SX
            MessaggioPubblicitario = True
            Disegni740e741 = True
            ConfigurazioneTastiera = True
            Modello = DatiModelli.ONE_SX ' Per la procedura di download
            Matricola = "EP"
            Tastiera = DatiModelli.KEY_7x8 ' I nomi tasimo speciali li mettiamo in memoria tutti nel file 800
            NewDisegno2 = True
            OpzioniTrasferimento = True
            Sequenza720 = True
            maxRecord = maxRecordOneSX
            Cassieri = True
            Grafica = True
            ' Only ONE_SX, SEVEN-T and SF raise the courtesy lines from the default 1 to 4.
            QuanteRigheCortesia = 4
            DoppioPrezzo = True
            Tallons = True
         Case DatiModelli.SEVEN_T
            MessaggioPubblicitario = True
            ConfigurazioneTastiera = True
            OpzioniTrasferimento = True
            Modello = DatiModelli.SEVEN_T ' Per la procedura di download
            Matricola = "CT"
            Tastiera = DatiModelli.KEY_7x8 ' I nomi tasimo speciali li mettiamo in memoria tutti nel file 800
            maxRecord = maxRecordZero7TT
            Cassieri = True
            Grafica = True
            NewDisegno2 = True
            QuanteRigheCortesia = 4
            DoppioPrezzo = True
            Tallons = True
            ArticoliEspansi = True  ' Solo per vecchio hardware
            maxArticoliEsp = 5000
         Case DatiModelli.SMARTY
            Modello = DatiModelli.SMARTY
            Matricola = "SM"
            Retroilluminazione = True
            NewDisegno1 = True
            OpzioniTrasferimento = True
            ConfigurazioneTastiera = True
            Sequenza720 = True
            maxRecord = maxRecordSmarty
            ArticoliEspansi = True
            Grafica = True
            maxArticoliEsp = 1000
            '-- MODELLO ZERO
         Case DatiModelli.ZERO
            Modello = DatiModelli.ZERO
            Matricola = "ZR"
            ' These are set False explicitly so ZERO cannot inherit them from an earlier Attiva on
            ' the same instance.
            Retroilluminazione = False
            NewDisegno1 = True
            OpzioniTrasferimento = True
            '-- Per il download dobbiamo comportarci come se gestisse le righe riordinanti
            Sequenza720 = True
            maxRecord = maxRecordZero
            ArticoliEspansi = False
            Grafica = True
         Case DatiModelli.SF
            MessaggioPubblicitario = True
            ConfigurazioneTastiera = True
            OpzioniTrasferimento = True
            Modello = DatiModelli.SF    ' Per la procedura di download
            Matricola = "SF"
            ' SF is the only model with Tastiera 3, spreading the key names over file 800 and the
            ' files after it.
            Tastiera = DatiModelli.KEY_8x5 ' I nomi tasimo speciali li mettiamo in memoria nei file 800 e sucessivi
            NewDisegno2 = True    ' Vecchio Editor finestrella
            Sequenza720 = True
            maxRecord = maxRecordSF
            ArticoliEspansi = True
            maxArticoliEsp = 5000
            Cassieri = True
            Grafica = True
            QuanteRigheCortesia = 4
            ' Only SF widens the header from 24 to 32 chars and the department/PLU description
            ' from 16 to 24.
            QuantiCharHeader = 32
            LunghDescrRepPlu = 24
            Tallons = True
            DoppioPrezzo = True
            ArticoliDoppiaAltezza = True
      End Select

      ' The size comes from ModelloSelezionato, not from the model argument: 640 by 192 for SF,
      ' 384 by 160 for every other model.
      If ModelloSelezionato.Modello = DatiModelli.SF Then
         numPixelHeight = 192
         numPixelWidth = 640
      Else
         numPixelHeight = 160
         numPixelWidth = 384
      End If

      ' This runs last so the main window reads the final flags and pixel sizes. Attiva always
      ' returns 0.
      frmMain.NuovaConfig()
      Return 0
   End Function

End Class
