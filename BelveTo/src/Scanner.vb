Imports System.IO.Ports

''' <summary>
''' Barcode scanner on a serial port. The four settings are saved to scanner.xml with
''' XmlSerializer. Each code read, ended by a carriage return, goes into codiceBarreLetto.
''' </summary>
Public Class Scanner

    Private mPortaSeriale As String = ""
    Private mBaudRate As String = "9600"
    Private mAfterPosition As Short = 0
    Private mInsPosition As Short = 0

    ' Not serialized: only public read/write members are.
    Private porta As SerialPort
    Private WithEvents tmrLettura As New System.Windows.Forms.Timer
    Private buffer As String = ""

    Public Sub New()
        tmrLettura.Enabled = False
        tmrLettura.Interval = 50
    End Sub

    ''' <summary>
    ''' Nome della porta seriale dello scanner
    ''' </summary>
    Public Property PortaSeriale() As String
        Get
            Return mPortaSeriale
        End Get
        Set(ByVal value As String)
            mPortaSeriale = value
        End Set
    End Property

    ''' <summary>
    ''' Velocita' della porta seriale
    ''' </summary>
    Public Property BaudRate() As String
        Get
            Return mBaudRate
        End Get
        Set(ByVal value As String)
            mBaudRate = value
        End Set
    End Property

    ''' <summary>
    ''' Where the article list moves after a code: 0 next record, 1 first free record, 2 stays.
    ''' </summary>
    Public Property AfterPosition() As Short
        Get
            Return mAfterPosition
        End Get
        Set(ByVal value As Short)
            mAfterPosition = value
        End Set
    End Property

    ''' <summary>
    ''' Where a new code is written: 0 current record, 1 first free record.
    ''' </summary>
    Public Property InsPosition() As Short
        Get
            Return mInsPosition
        End Get
        Set(ByVal value As Short)
            mInsPosition = value
        End Set
    End Property

    ''' <summary>
    ''' Opens the port and starts reading. Returns 0 when the port is open, -1 otherwise.
    ''' </summary>
    Public Function Open() As Integer
        Try
            If porta IsNot Nothing AndAlso porta.IsOpen Then porta.Close()
            porta = New SerialPort(mPortaSeriale, CInt(mBaudRate), Parity.None, 8, StopBits.One)
            porta.Open()
        Catch
            Return -1
        End Try

        buffer = ""
        tmrLettura.Enabled = True
        Return 0
    End Function

    ' Chiude la porta seriale
    Public Sub Close()
        tmrLettura.Enabled = False
        Try
            If porta IsNot Nothing AndAlso porta.IsOpen Then porta.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Polls the port, as comSeriale does. Bytes are read only when some are waiting, so the read
    ''' never blocks. One code at a time: the next is handed over once the reader has taken
    ''' (cleared) the last one.
    ''' </summary>
    Private Sub tmrLettura_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrLettura.Tick
        Dim fine As Integer
        Dim codice As String

        If porta Is Nothing OrElse porta.IsOpen = False Then Exit Sub
        Try
            If porta.BytesToRead > 0 Then buffer += porta.ReadExisting()
        Catch
            Exit Sub
        End Try

        Do While codiceBarreLetto = ""
            fine = buffer.IndexOf(CR)
            If fine < 0 Then Exit Do
            codice = buffer.Substring(0, fine).Replace(LF, "").Trim()
            buffer = buffer.Substring(fine + 1)
            If codice <> "" Then codiceBarreLetto = codice
        Loop
    End Sub

End Class
