''' <summary>
''' Holds the settings of one graphic item as string and Short properties, and Disegno pairs a
''' drawing number with a file name. The properties only store and return values and do no checking.
''' Tipo is a plain Short, and TipoGrafica lists named codes for it, but callers must convert
''' between the property and the enum.
''' </summary>
Public Class Grafica

    ''' <summary>
    ''' Members take implicit values in declaration order, so [Null] is 0 and Casuale is 6.
    ''' </summary>
    Public Enum TipoGrafica
        [Null]
        Data
        Ora
        Totale
        Reparti
        Scontrino
        Casuale
    End Enum

    ''' <summary>
    ''' This has no initial value, so Da and Indice return Nothing until set, while FinoA and
    ''' NumeroDisegno start as empty strings.
    ''' </summary>
    Private mDa As String
    Public Property Da() As String
        Get
            Return mDa
        End Get
        Set(ByVal value As String)
            mDa = value
        End Set
    End Property

    Private mIndice As String
    Public Property Indice() As String
        Get
            Return mIndice
        End Get
        Set(ByVal value As String)
            mIndice = value
        End Set
    End Property

    Private mFinoA As String = ""
    Public Property FinoA() As String
        Get
            Return mFinoA
        End Get
        Set(ByVal value As String)
            mFinoA = value
        End Set
    End Property

    ''' <summary>
    ''' The drawing number is kept as text, while Disegno.Numero is an Integer, so callers must
    ''' convert between them.
    ''' </summary>
    Private mNumeroDisegno As String = ""
    Public Property NumeroDisegno() As String
        Get
            Return mNumeroDisegno
        End Get
        Set(ByVal value As String)
            mNumeroDisegno = value
        End Set
    End Property

    ''' <summary>
    ''' Tipo starts at 0, which matches TipoGrafica.Null when cast.
    ''' </summary>
    Private mTipo As Short
    Public Property Tipo() As Short
        Get
            Return mTipo
        End Get
        Set(ByVal value As Short)
            mTipo = value
        End Set
    End Property

End Class


Public Class Disegno
    ''' <summary>
    ''' This is the only constructor, so both values must be given when the object is created, and
    ''' the setters can change them afterwards.
    ''' </summary>
    Public Sub New(ByVal numero As Integer, ByVal nomeFile As String)
        mNumero = numero
        mNomeFile = nomeFile
    End Sub

    Private mNumero As Integer
    Public Property Numero() As Integer
        Get
            Return mNumero
        End Get
        Set(ByVal value As Integer)
            mNumero = value
        End Set
    End Property

    Private mNomeFile As String
    Public Property NomeFile() As String
        Get
            Return mNomeFile
        End Get
        Set(ByVal value As String)
            mNomeFile = value
        End Set
    End Property
End Class
