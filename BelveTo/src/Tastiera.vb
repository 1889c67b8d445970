''' <summary>
''' Classe per la configurazione di tabella tastiera.
''' </summary>
Public Class Tastiera

    ''' <summary>
    ''' All three values are kept as strings, Indice included, and each starts empty.
    ''' </summary>
    Private mIndice As String = ""
    Private mTasto As String = ""
    Private mDescrizione As String = ""

    Public Property Indice() As String
        Get
            Return mIndice
        End Get
        Set(ByVal value As String)
            mIndice = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Autorizzazioni index setter, setting a value here leaves Descrizione unchanged.
    ''' </summary>
    Public Property Tasto() As String
        Get
            Return mTasto
        End Get
        Set(ByVal value As String)
            mTasto = value
        End Set
    End Property

    Public Property Descrizione() As String
        Get
            Return mDescrizione
        End Get
        Set(ByVal value As String)
            mDescrizione = value
        End Set
    End Property


End Class
