Public Class Grafica

    ''' <summary>
    ''' [Null] comes first, so members run 0 to 6 in order. A Short left at 0 matches [Null], and
    ''' reordering the members shifts every value.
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
    ''' This has no initial value, so Param1 and Indice return Nothing until set, while Param2 and
    ''' Dis start as empty strings.
    ''' </summary>
    Private mDA As String
    Public Property Param1() As String
        Get
            Return mDA
        End Get
        Set(ByVal value As String)
            mDA = value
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
    Public Property Param2() As String
        Get
            Return mFinoA
        End Get
        Set(ByVal value As String)
            mFinoA = value
        End Set
    End Property

    Private mNumeroDisegno As String = ""
    Public Property Dis() As String
        Get
            Return mNumeroDisegno
        End Get
        Set(ByVal value As String)
            mNumeroDisegno = value
        End Set
    End Property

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
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The parameterless constructor leaves ID at 0 and Name at Nothing.
    ''' </summary>
    Public Sub New(ByVal UserId As Integer, ByVal Username As String)
        mID = UserId
        mName = Username
    End Sub

    Private mID As Integer
    Public Property ID() As Integer
        Get
            Return mID
        End Get
        Set(ByVal value As Integer)
            mID = value
        End Set
    End Property

    Private mName As String
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property
End Class
