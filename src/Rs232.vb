Imports System.IO.Ports

''' <summary>
''' Serial port COM&lt;port&gt;. Characters map to bytes one to one both ways.
''' </summary>
Public Class Rs232
    Public Enum DataParity
        Parity_None = Parity.None
    End Enum

    Public Enum DataStopBit
        StopBit_1 = StopBits.One
    End Enum

    Private port As SerialPort
    Private m_InputStreamString As String = ""

    Public Sub Open(ByVal portNumber As Integer, ByVal baud As Integer, ByVal dataBits As Integer, ByVal parity As DataParity, ByVal stopBits As DataStopBit, ByVal bufferSize As Integer)
        port = New SerialPort("COM" & portNumber, baud, parity, dataBits, stopBits)
        port.ReadBufferSize = bufferSize
        port.WriteBufferSize = bufferSize
        port.ReadTimeout = 500
        port.Open()
    End Sub

    Public Sub Write(ByVal data As String)
        Dim buffer(data.Length - 1) As Byte
        For i As Integer = 0 To data.Length - 1
            buffer(i) = AscW(data.Chars(i)) And &HFF
        Next
        port.Write(buffer, 0, buffer.Length)
    End Sub

    ' Reads up to count bytes into InputStreamString and returns how many; throws a
    ' TimeoutException when nothing arrives within ReadTimeout.
    Public Function Read(ByVal count As Integer) As Integer
        Dim buffer(count - 1) As Byte
        Dim got As Integer = port.Read(buffer, 0, count)
        m_InputStreamString = ""
        For i As Integer = 0 To got - 1
            m_InputStreamString &= ChrW(buffer(i))
        Next
        Return got
    End Function

    Public ReadOnly Property InputStreamString() As String
        Get
            Return m_InputStreamString
        End Get
    End Property

    Public Sub Close()
        If port IsNot Nothing Then port.Close()
        port = Nothing
    End Sub
End Class
