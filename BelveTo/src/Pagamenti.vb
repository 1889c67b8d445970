''' <summary>
''' Tabella configurazione Pagamenti
''' </summary>
Public Class Pagamenti

    Private mDescrizione As String = ""
    Private mAutorizzazione As Boolean = False
    Private mVuoleSubt As Boolean = False
    Private mApreCassetto As Boolean = False
    ''' <summary>
    ''' The maximum amount and maximum change are kept as text and start empty; any numeric
    ''' comparison needs a conversion by the caller.
    ''' </summary>
    Private mMaxImporto As String = ""
    Private mMaxResto As String = ""
    ''' <summary>
    ''' Stored as Short although QualeResto is exposed as Long, so only values from -32768 to 32767
    ''' fit.
    ''' </summary>
    Private mQualeResto As Short
    Private mCredito As Boolean = False
    Private mDivietoResto As Boolean = False
    ''' <summary>
    ''' It starts False, the Boolean default, so meal vouchers stay off unless set.
    ''' </summary>
    Private mBuoniMensa As Boolean
    ''' <summary>
    ''' This field has no initializer, unlike the other text fields, so DescrBuoniMensa returns
    ''' Nothing, not an empty string, until it is set.
    ''' </summary>
    Private mDescrBuoniMensa As String

    ''' <summary>
    ''' Descrizione della modalita di pagamento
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
    ''' Indica se il modalita di pagamento richiede autorizzazione
    ''' </summary>
    Public Property Autorizzazione() As Boolean
        Get
            Return mAutorizzazione
        End Get
        Set(ByVal value As Boolean)
            mAutorizzazione = value
        End Set
    End Property
    ''' <summary>
    ''' Indica se il pagamento richiede integrazione con subt ei pagamenti.
    ''' </summary>
    Public Property VuoleSubt() As Boolean
        Get
            Return mVuoleSubt
        End Get
        Set(ByVal value As Boolean)
            mVuoleSubt = value
        End Set
    End Property
    ''' <summary>
    ''' Indica se con il pagamento deve essere aperto il cassetto dei soldi.
    ''' </summary>
    Public Property ApreCassetto() As Boolean
        Get
            Return mApreCassetto
        End Get
        Set(ByVal value As Boolean)
            mApreCassetto = value
        End Set
    End Property
    ''' <summary>
    ''' Importo massimo per la modalita di pagamento.
    ''' </summary>
    Public Property MaxImporto() As String
        Get
            Return mMaxImporto
        End Get
        Set(ByVal value As String)
            mMaxImporto = value
        End Set
    End Property
    ''' <summary>
    ''' Massimo resto ammesso per la modalita di pagamento.
    ''' </summary>
    Public Property MaxResto() As String
        Get
            Return mMaxResto
        End Get
        Set(ByVal value As String)
            mMaxResto = value
        End Set
    End Property
    ''' <summary>
    ''' Indica quale autorizzazione e necessaria per superare il massimo resto.
    ''' </summary>
    Public Property QualeResto() As Long
        Get
            Return mQualeResto
        End Get
        Set(ByVal value As Long)
            ' A Long outside the Short range raises an OverflowException here rather than being
            ' truncated.
            mQualeResto = value
        End Set
    End Property
    ''' <summary>
    ''' Indica se il pagamento risulta a credito
    ''' </summary>
    Public Property Credito() As Boolean
        Get
            Return mCredito
        End Get
        Set(ByVal value As Boolean)
            mCredito = value
        End Set
    End Property
    ''' <summary>
    ''' Indica se la modalita di pagamento prevede la possibilita di emettere il resto.
    ''' </summary>
    Public Property DivietoResto() As Boolean
        Get
            Return mDivietoResto
        End Get
        Set(ByVal value As Boolean)
            mDivietoResto = value
        End Set
    End Property

    Public Property BuoniMensa() As Boolean
        Get
            Return mBuoniMensa
        End Get
        Set(ByVal value As Boolean)
            mBuoniMensa = value
        End Set
    End Property

    Public Property DescrBuoniMensa() As String
        Get
            Return mDescrBuoniMensa
        End Get
        Set(ByVal value As String)
            mDescrBuoniMensa = value
        End Set
    End Property


End Class
