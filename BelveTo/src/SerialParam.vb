''' <summary>
''' Holds plain data for serial transfers. ArticoloVendita keeps one sold article's description,
''' code, quantity and two prices as strings. SerialParam holds the port, speed and protocol
''' settings with a set of flags chosen per data group. Both only store values and do no checking or
''' conversion.
''' </summary>
Public Class ArticoloVendita
    Private mDescrizione As String = ""
    Public Property Descrizione() As String
        Get
            Return mDescrizione
        End Get
        Set(ByVal value As String)
            mDescrizione = value
        End Set
    End Property

    ''' <summary>
    ''' Prezzo reads and writes mPrezzoEsteso, and PrezzoUnitario reads and writes mPrezzoUnitario.
    ''' The two prices are independent, so setting one never updates the other.
    ''' </summary>
    Private mPrezzoUnitario As String = ""
    Private mPrezzoEsteso As String = ""
    Public Property Prezzo() As String
        Get
            Return mPrezzoEsteso
        End Get
        Set(ByVal value As String)
            mPrezzoEsteso = value
        End Set
    End Property

    Private mCodice As String = ""
    Public Property Codice() As String
        Get
            Return mCodice
        End Get
        Set(ByVal value As String)
            mCodice = value
        End Set
    End Property

    ''' <summary>
    ''' With no initializer, Pezzi returns Nothing until it is set, unlike the other strings here,
    ''' which start empty.
    ''' </summary>
    Private mPezzi As String
    Public Property Pezzi() As String
        Get
            Return mPezzi
        End Get
        Set(ByVal value As String)
            mPezzi = value
        End Set
    End Property

    Public Property PrezzoUnitario() As String
        Get
            Return mPrezzoUnitario
        End Get
        Set(ByVal value As String)
            mPrezzoUnitario = value
        End Set
    End Property

End Class

''' <summary>
''' These are public fields rather than properties. SerialPort and Baudrate start as Nothing, so
''' they must be assigned before use.
''' </summary>
Public Class SerialParam
    Public SerialPort As String
    Public Baudrate As String
    ''' <summary>
    ''' The PROT_XON_XOFF constant must fit in a Short.
    ''' </summary>
    Public Protocollo As Short = PROT_XON_XOFF
    Public RitardoTx As Boolean = False

    ''' <summary>
    ''' The eight flags from txIntestazione to txOpzioni start True. The scanner and every other tx
    ''' flag start False.
    ''' </summary>
    Public ScannerAbilitato As Boolean = False
    Public txArticoli As Boolean = False
    Public txIntestazione As Boolean = True
    Public txCortesia As Boolean = True
    Public txReparti As Boolean = True
    Public txModificatori As Boolean = True
    Public txPagamenti As Boolean = True
    Public txIva As Boolean = True
    Public txAutorizzazioni As Boolean = True
    Public txOpzioni As Boolean = True
    Public txMesPub As Boolean = False
    Public txTastiera As Boolean = False
    Public txTastiera24 As Boolean = False
    Public txTastiera60 As Boolean = False
    Public txClienti As Boolean = False
    Public txRagioneSociale As Boolean = False
    Public txCassieri As Boolean = False
    Public txFattura As Boolean = False
    Public txVarie As Boolean = False
    Public txGrafica As Boolean = False

End Class
