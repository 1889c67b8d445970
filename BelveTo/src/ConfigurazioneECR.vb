''' <summary>
''' Two-letter codes at the start of each message. FD ends a data transfer and ER carries an error
''' code.
''' </summary>
Module CostantiGlobali
  ' Costanti applicazione
  Public Const RX_FINE_DATI As String = "FD"
  ''' <summary>
  ''' frmArticoliEsp stops reading replies on any message that starts with the literal "FD", not on
  ''' this constant, so changing this value does not move that end point.
  ''' </summary>
  Public Const RX_ERRORE As String = "ER"
  Public Const RX_MATRICOLA As String = "MT"

  ' Formattazione seriale
  Public Const SOH As Char = Chr(&H1)
  Public Const STX As Char = Chr(&H2)
  Public Const ETX As Char = Chr(&H3)
  Public Const EOT As Char = Chr(&H4)
  Public Const ACK As Char = Chr(&H6)
  ''' <summary>
  ''' Scanner cuts its buffer at each CR into one code and strips any LF from the code, so a reader
  ''' that ends lines with CR LF or with CR alone gives the same result.
  ''' </summary>
  Public Const CR As Char = Chr(&HD)
  Public Const LF As Char = Chr(&HA)
  ''' <summary>
  ''' The item records in frmArticoliEsp are built and split on a literal ";", so they follow this
  ''' separator only while it stays ";".
  ''' </summary>
  Public Const SEP As String = ";"

  ' Comandi di trasmissione 
  Public Const RX_REPARTI As String = "RP"
  ''' <summary>
  ''' frmArticoliEsp sends and matches "PL" as a literal. Each record is the 1-based slot,
  ''' description, department, price, code, the enabled flag and then the optional fields.
  ''' </summary>
  Public Const RX_ARTICOLI As String = "PL"
  ''' <summary>
  ''' frmArticoliEsp applies a "PT" record only in Tutto or Movimentati mode. It fills Totale and
  ''' Quantita of the slot given by the 1-based number in field 1.
  ''' </summary>
  Public Const RX_ARTICOLI_TOTALI As String = "PT"
  Public Const RX_CLIENTI As String = "CN"
  Public Const RX_CASSIERI As String = "CS"
  Public Const RX_RAGIONE_SOCIALE As String = "RS"
  Public Const RX_MODIFICATORI As String = "MD"
  Public Const RX_HEADER As String = "HE"
  Public Const RX_PAGAMENTI As String = "PG"
  Public Const RX_OPZIONI As String = "PZ"
  Public Const RX_TASTIERA As String = "KB"
  Public Const RX_TASTIERA24 As String = "K2"
  Public Const RX_TASTIERA60 As String = "K6"
  Public Const RX_CORTESIA As String = "TR"
  Public Const RX_MES_PUB As String = "MS"
  Public Const RX_AUTORIZZAZIONI As String = "AU"
  Public Const RX_IVA As String = "IV"
  Public Const RX_REV As String = "RV"
  Public Const RX_VARIE As String = "VR"
  Public Const RX_FATTURA As String = "FR"

End Module

''' <summary>
''' XmlSerializer saves and loads this whole object as Articoli.xml. After each load frmArticoliEsp
''' pads or trims the list to exactly maxArticoliEsp slots, because the form indexes the slots
''' directly.
''' </summary>
Public Class ConfigurazioneArticoli
  ''' <summary>
  ''' Item rows prepared for export.
  ''' </summary>
  Public ArticoliEsp As New List(Of ArticoliEsp)
End Class

'Classe Articoli esportazione
Public Class ArticoliEsp
  ''' <summary>
  ''' Prices and totals are kept as text with a comma decimal separator, defaulting to "0,00".
  ''' Reparto starts at 1, not 0.
  ''' </summary>
  Public Property Descrizione() As String
    Get
      Return mDescrizione
    End Get
    Set(ByVal value As String)
      mDescrizione = value
    End Set
  End Property
  ''' <summary>
  ''' Grid edits are cut to the model's LunghDescrRepPlu length and upper-cased. Sending pads the
  ''' text with PadRight to LUNGH_DESCR, and PadRight never shortens, so a longer text goes out at
  ''' full length.
  ''' </summary>
  Private mDescrizione As String = ""

  ''' <summary>
  ''' Sent through CaricaOpzione. When read back, only the field value "S" gives True, and any other
  ''' text gives False.
  ''' </summary>
  Public Property Abilitato() As Boolean
    Get
      Return mAbilitato
    End Get
    Set(ByVal value As Boolean)
      mAbilitato = value
    End Set
  End Property
  Private mAbilitato As Boolean = False

  Public Property Modificato() As Boolean
    Get
      Return mModificato
    End Get
    Set(ByVal value As Boolean)
      mModificato = value
    End Set
  End Property
  ''' <summary>
  ''' frmArticoliEsp sets this on every grid cell the user leaves, on a scan and on a delete. It
  ''' clears it for each non-empty slot it passes while sending, and then saves the file.
  ''' </summary>
  Private mModificato As Boolean

  ''' <summary>
  ''' A grid edit outside 1 to maxRecord(FILE_REPARTI) is put back to 1. A received "PL" record sets
  ''' the value through CShort with no range check.
  ''' </summary>
  Public Property Reparto() As Short
    Get
      Return mReparto
    End Get
    Set(ByVal value As Short)
      mReparto = value
    End Set
  End Property
  Private mReparto As Short = 1

  ''' <summary>
  ''' New and padded slots get i + 1 here, so the first slot holds 1. A received record overwrites
  ''' it with field 1 of the message.
  ''' </summary>
  Public Property Indice() As Short
    Get
      Return mIndice
    End Get
    Set(ByVal value As Short)
      mIndice = value
    End Set
  End Property
  Private mIndice As Short

  Public Property Prezzo() As String
    Get
      Return mPrezzo
    End Get
    Set(ByVal value As String)
      mPrezzo = value
    End Set
  End Property
  Private mPrezzo As String = "0,00"

  Public Property Prezzo2() As String
    Get
      Return mPrezzo2
    End Get
    Set(ByVal value As String)
      mPrezzo2 = value
    End Set
  End Property
  Private mPrezzo2 As String = "0,00"

  Public Property Codice() As String
    Get
      Return mCodice
    End Get
    Set(ByVal value As String)
      mCodice = value
    End Set
  End Property
  ''' <summary>
  ''' This has no initial value, so it stays Nothing until set. Sending writes "0" for Nothing and
  ''' otherwise pads the code with PadRight to 13 characters, so an empty string goes out as 13
  ''' spaces.
  ''' </summary>
  Private mCodice As String

  ''' <summary>
  ''' Sent only when the selected model has ArticoliDoppiaAltezza. When read back it is set only if
  ''' the message splits into more than nine parts.
  ''' </summary>
  Public Property DoppiaAltezza() As Boolean
    Get
      Return mDoppiaAltezza
    End Get
    Set(ByVal value As Boolean)
      mDoppiaAltezza = value
    End Set
  End Property
  Private mDoppiaAltezza As Boolean = False

  ''' <summary>
  ''' Only "PT" records fill this. If Totale or Quantita fails to convert, it is set back to "0,00"
  ''' together with Quantita.
  ''' </summary>
  Public Property Totale() As String
    Get
      Return mTotale
    End Get
    Set(ByVal value As String)
      mTotale = value
    End Set
  End Property
  Private mTotale As String = "0,00"


  Public Property Quantita() As String
    Get
      Return mQuantita
    End Get
    Set(ByVal value As String)
      mQuantita = value
    End Set
  End Property
  ''' <summary>
  ''' Received values pass through FormattaQuantita before they are stored here.
  ''' </summary>
  Private mQuantita As String = "0"
  
End Class

Public Class TipoTasto
  Public CodificaPC As String
  Public ParteNumerica As String
  Public Descrizione As String
  Public IndiceTerminatore As String
  Public NumeroTastoDiretto As String
  Public Tipo As Short
End Class

''' <summary>
''' Complete register configuration. Array bounds are upper indexes, so Reparti(39) holds 40
''' departments, matching the largest maxRep, and Articoli(129) holds 130 items.
''' </summary>
Public Class ConfigurazioneECR
  Public Modello As Short

  Public Structure typeAzzeramentoAutomatico
    Public abilitato As Boolean
    Public modalità As Short
    Public ore As Short
    Public minuti As Short
  End Structure
  ''' <summary>
  ''' This is a public field of a structure type, so members such as ore can be assigned in place,
  ''' as the constructor does. If it were a property, VB would reject such an assignment, because
  ''' the property returns a copy.
  ''' </summary>
  Public azzeramentoAutomatico As typeAzzeramentoAutomatico

  Public Structure typeSpegnimentoAutomatico
    Public modalita As Short
    Public tempo As Short
    Public illuminazione As Short
    Public tempo_ill As Short
  End Structure
  Public spegnimentoAutomatico As typeSpegnimentoAutomatico

  Public Structure typeFattura
    Public doppiaCopia As Boolean
    Public stampaIntestazione As Boolean
    Public richiestaFruitore As Boolean
    Public numAlfa As Char
    Public numero As Long
    Public iniHeader As Short
    Public iniCliente As Short
    Public iniData As Short
    Public iniItem As Short
    Public fineItem As Short
    Public iniDetIva As Short
    Public lfNoCliente As Short
  End Structure
  Public fattura As typeFattura

  Public Structure typeRicevuta
    Public doppiaCopia As Boolean
    Public stampaIntestazione As Boolean
    Public iniHeader As Short
    Public iniItem As Short
    Public fineItem As Short
    Public iniDetIva As Short
  End Structure
  Public ricevuta As typeRicevuta

  ''' <summary>
  ''' Array slots start as Nothing and must be created before use.
  ''' </summary>
  Public Intestazione(MAX_LINEE_INTESTAZIONE - 1) As Intestazione
  Public Reparti(MAX_REPARTI - 1) As Reparto
  Public Modificatori(MAX_MODIFICATORI - 1) As Modificatori
  Public Pagamenti(MAX_PAGAMENTI - 1) As Pagamenti
  Public Autorizzazioni(MAX_AUTORIZZAZIONI - 1) As Autorizzazioni
  Public OpzioniGenerali(MAX_OPZIONI - 1) As OpzioniGenerali
  Public Iva(MAX_IVE - 1) As Iva
  Public Cortesia(MAX_CORTESIA - 1) As Cortesia
  Public MesPub(MAX_MESPUB - 1) As MesPub
  Public MesPubOre(4) As Short
  Public Tastiera(MAX_TASTI - 1) As Tastiera
  Public Articoli(MAX_ARTICOLI - 1) As Articoli
  Public Clienti(MAX_CLIENTI - 1) As Clienti
  ''' <summary>
  ''' Only slots 0 to 12 are filled, one per name below. Slot 13 stays Nothing.
  ''' </summary>
  Public TabDati(13) As TabDati
  Public Cassieri(MAX_CASSIERI - 1) As Cassieri
  ''' <summary>
  ''' The two keyboard arrays have fixed bounds, 24 and 60 slots, and do not follow a constant. Like
  ''' the other arrays, their slots start as Nothing.
  ''' </summary>
  Public Tastiera24(23) As Tastiera
  Public Tastiera60(59) As Tastiera
  Public tipoStampanteEsterna As String


  ' Costruttore della classe
  Public Sub New()
    Dim i As Short
    Dim tabTypes() As String

    ' Valorizza la tabella dei types 
    tabTypes = New String() {"Intestazione", "Messaggio cortesia", "Reparti", _
                                "Modificatori", "Pagamenti", "Iva", _
                                "Articoli", "Opzioni", "Autorizzazioni", _
                                "Clienti", "Messaggio Pubblicitario", "Tastiera", "Cassieri"}

    ' The bound 12 matches the 13 names in tabTypes. Adding a type needs a new name, a higher
    ' bound here and a larger TabDati array, or the loop reads past tabTypes.
    For i = 0 To 12
      TabDati(i) = New TabDati
      TabDati(i).NumRecord = 0
      TabDati(i).NomeFile = tabTypes(i)
    Next

    ' The model is copied once, so a later change of selection does not reach an existing
    ' configuration.
    Modello = ModelloSelezionato.Modello

    ' Slot 4 keeps its default of 0.
    MesPubOre(0) = 24
    MesPubOre(1) = 0
    MesPubOre(2) = 0
    MesPubOre(3) = 0

    ' A new instance already holds False and zeros in these structure fields, so these assignments
    ' only restate those defaults.
    azzeramentoAutomatico.abilitato = False
    azzeramentoAutomatico.modalità = 0
    azzeramentoAutomatico.ore = 0
    azzeramentoAutomatico.minuti = 0

    spegnimentoAutomatico.modalita = 0
    spegnimentoAutomatico.tempo = 0
    spegnimentoAutomatico.illuminazione = 0
    spegnimentoAutomatico.tempo_ill = 0

    ' The one-character string is converted to the space Char. The number starts at -1, not 0.
    fattura.numAlfa = " "
    fattura.numero = -1
  End Sub

End Class

Public Class Intestazione
  Public Enum tipo
    STAMPA_DISABILITATA = 0
    STAMPA_NORMALE = 1
    STAMPA_DOPPIA_ALTEZZA = 2
  End Enum

  Public Property Descrizione() As String
    Get
      Return mDescrizione
    End Get
    Set(ByVal value As String)
      mDescrizione = value
    End Set
  End Property
  Private mDescrizione As String = ""

  Public Property Modalita() As String
    Get
      Return mModalita
    End Get
    Set(ByVal value As String)
      mModalita = value
    End Set
  End Property
  ''' <summary>
  ''' The text "0" matches the value of STAMPA_DISABILITATA in the tipo enum above. Nothing in this
  ''' class links the string to the enum.
  ''' </summary>
  Private mModalita As String = "0"

  Public Property Centrata() As Boolean
    Get
      Return mCentrata
    End Get
    Set(ByVal value As Boolean)
      mCentrata = value
    End Set
  End Property
  Private mCentrata As Boolean

  Public Property DoppiaAltezza() As Boolean
    Get
      Return mDoppiaAltezza
    End Get
    Set(ByVal value As Boolean)
      mDoppiaAltezza = value
    End Set
  End Property
  Private mDoppiaAltezza As Boolean

  Public Property Abilitata() As Boolean
    Get
      Return mAbilitata
    End Get
    Set(ByVal value As Boolean)
      mAbilitata = value
    End Set
  End Property
  Private mAbilitata As Boolean
End Class

Public Class Reparto
  Public Property Descrizione() As String
    Get
      Return mDescrizione
    End Get
    Set(ByVal value As String)
      mDescrizione = value
    End Set
  End Property
  Private mDescrizione As String = ""

  ''' <summary>
  ''' The property exposes text but stores a Short, so the value is converted on each access. Text
  ''' that is not a number fails on assignment.
  ''' </summary>
  Public Property Iva() As String
    Get
      Return mIva
    End Get
    Set(ByVal value As String)
      mIva = value
    End Set
  End Property
  Private mIva As Short = 0

  Public Property Singolo() As Boolean
    Get
      Return mSingolo
    End Get
    Set(ByVal value As Boolean)
      mSingolo = value
    End Set
  End Property
  Private mSingolo As Boolean = False

  Public Property Min() As String
    Get
      Return mMin
    End Get
    Set(ByVal value As String)
      mMin = value
    End Set
  End Property
  ''' <summary>
  ''' Min and Max have no initial value, so they return Nothing until set, unlike the other text
  ''' fields of Reparto.
  ''' </summary>
  Private mMin As String

  Public Property Max() As String
    Get
      Return mMax
    End Get
    Set(ByVal value As String)
      mMax = value
    End Set
  End Property
  Private mMax As String

  Public Property Prezzo() As String
    Get
      Return mPrezzo
    End Get
    Set(ByVal value As String)
      mPrezzo = value
    End Set
  End Property
  ''' <summary>
  ''' The numeric 0 becomes the text "0", not "0,00" as in ArticoliEsp.
  ''' </summary>
  Private mPrezzo As String = "0"

  Public Property Prezzo2() As String
    Get
      Return mPrezzo2
    End Get
    Set(ByVal value As String)
      mPrezzo2 = value
    End Set
  End Property
  Private mPrezzo2 As String = "0"

  Public Property Sconto() As String
    Get
      Return mSconto
    End Get
    Set(ByVal value As String)
      mSconto = value
    End Set
  End Property
  ''' <summary>
  ''' Like the prices, the discount starts as the text "0" with no decimal part.
  ''' </summary>
  Private mSconto As String = "0"

  Public Property TallonSingolo() As Boolean
    Get
      Return mTallonSingolo
    End Get
    Set(ByVal value As Boolean)
      mTallonSingolo = value
    End Set
  End Property
  Private mTallonSingolo As Boolean = False

  Public Property TallonCumulativo() As Boolean
    Get
      Return mTallonCumulativo
    End Get
    Set(ByVal value As Boolean)
      mTallonCumulativo = value
    End Set
  End Property
  Private mTallonCumulativo As Boolean = False

  Public Property DoppiaAltezza() As Boolean
    Get
      Return mDoppiaAltezza
    End Get
    Set(ByVal value As Boolean)
      mDoppiaAltezza = value
    End Set
  End Property
  Private mDoppiaAltezza As Boolean
End Class

' Classe per i PLU
Public Class Articoli

  ''' <summary>
  ''' This has the same first fields as ArticoliEsp, but with no Indice, no flags and the prices
  ''' defaulting to "0". Copying data between the two types needs its own mapping.
  ''' </summary>
  Public Property Descrizione() As String
    Get
      Return mDescrizione
    End Get
    Set(ByVal value As String)
      mDescrizione = value
    End Set
  End Property
  Private mDescrizione As String = ""

  Public Property Reparto() As Short
    Get
      Return mReparto
    End Get
    Set(ByVal value As Short)
      mReparto = value
    End Set
  End Property
  ''' <summary>
  ''' Department defaults to 1.
  ''' </summary>
  Private mReparto As Short = 1

  Public Property Prezzo() As String
    Get
      Return mPrezzo
    End Get
    Set(ByVal value As String)
      mPrezzo = value
    End Set
  End Property
  Private mPrezzo As String = "0"

  Public Property Prezzo2() As String
    Get
      Return mPrezzo2
    End Get
    Set(ByVal value As String)
      mPrezzo2 = value
    End Set
  End Property
  Private mPrezzo2 As String = "0"

  Public Property Codice() As String
    Get
      Return mCodice
    End Get
    Set(ByVal value As String)
      mCodice = value
    End Set
  End Property
  ''' <summary>
  ''' This starts as Nothing, as the code does in ArticoliEsp.
  ''' </summary>
  Private mCodice As String

End Class
