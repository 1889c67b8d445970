''' <summary>
''' Classe per l'accesso a tabella Cortesia
''' </summary>
Public Class Cortesia
    ''' <summary>
    ''' The numeric values are 0, 1 and 2, in declaration order.
    ''' </summary>
    Public Enum tipo
        STAMPA_DISABILITATA
        STAMPA_NORMALE
        STAMPA_DOPPIA_ALTEZZA
    End Enum

    Private mMessaggio As String = ""
    ''' <summary>
    ''' The mode is kept as text, and the default "0" matches the numeric value of
    ''' STAMPA_DISABILITATA. Nothing in this class ties Modalita to DoppiaAltezza or Abilitata,
    ''' which are set independently.
    ''' </summary>
    Private mModalita As String = "0"
    Private mCentrata As Boolean
    Private mDoppiaAltezza As Boolean
    ''' <summary>
    ''' It starts False, so a new message stays disabled until enabled.
    ''' </summary>
    Private mAbilitata As Boolean

    ''' <summary>
    ''' messaggio di cortesia
    ''' </summary>
    Public Property Messaggio() As String
        Get
            Return mMessaggio
        End Get
        Set(ByVal value As String)
            mMessaggio = value
        End Set
    End Property
    ''' <summary>
    ''' La modalita di stampa
    ''' </summary>
    Public Property Modalita() As String
        Get
            Return mModalita
        End Get
        Set(ByVal value As String)
            mModalita = value
        End Set
    End Property
    ''' <summary>
    ''' Indica se deve essere centrata la stampa
    ''' </summary>
    Public Property Centrata() As Boolean
        Get
            Return mCentrata
        End Get
        Set(ByVal value As Boolean)
            mCentrata = value
        End Set
    End Property
    ''' <summary>
    ''' Indica se la stampa richiede la doppia altezza
    ''' </summary>
    Public Property DoppiaAltezza() As Boolean
        Get
            Return mDoppiaAltezza
        End Get
        Set(ByVal value As Boolean)
            mDoppiaAltezza = value
        End Set
    End Property
    ''' <summary>
    ''' Indica se la cortesia e abilitata
    ''' </summary>
    Public Property Abilitata() As Boolean
        Get
            Return mAbilitata
        End Get
        Set(ByVal value As Boolean)
            mAbilitata = value
        End Set
    End Property



End Class
