''' <summary>
''' Classe configurazione tabella modificatori
''' </summary>
Public Class Modificatori

    Private mDescrizione As String = ""
    Private mAutorizzazione As Boolean = False
    Private mValore As String = "0"
    Private mMax As String = "0"

    ''' <summary>
    ''' Descrizione del modificatore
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
    ''' Indica se il modificatore presenta autorizzazioni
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
    ''' Valore del modificatore
    ''' </summary>
    Public Property Valore() As String
        Get
            Return mValore
        End Get
        Set(ByVal value As String)
            ' Any text is accepted, and nothing here checks that Valore stays within Max.
            mValore = value
        End Set
    End Property
    ''' <summary>
    ''' Massimo consentito del modificatore
    ''' </summary>
    Public Property Max() As String
        Get
            Return mMax
        End Get
        Set(ByVal value As String)
            mMax = value
        End Set
    End Property

End Class
