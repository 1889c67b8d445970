''' <summary>
''' Classe configurazione mespub
''' </summary>
Public Class MesPub

    ''' <summary>
    ''' Codice starts empty, never Nothing.
    ''' </summary>
    Private mCodice As String = ""
    ''' <summary>
    ''' This field has no initializer, so it starts False and automatic start stays off until set
    ''' explicitly.
    ''' </summary>
    Private mAvvioAutomatico As Boolean

    ''' <summary>
    ''' Indica se e necessario attivare l'avvio automatico a fine chiusura.
    ''' </summary>
    Public Property AvvioAutomatico() As Boolean
        Get
            Return mAvvioAutomatico
        End Get
        Set(ByVal value As Boolean)
            mAvvioAutomatico = value
        End Set
    End Property
    ''' <summary>
    ''' Codice del MesPub
    ''' </summary>
    Public Property Codice() As String
        Get
            Return mCodice
        End Get
        Set(ByVal value As String)
            mCodice = value
        End Set
    End Property


End Class
