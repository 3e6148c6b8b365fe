''' <summary>
''' The transponder decoder on a serial port. It sends one ASCII record a line:
'''   P,transponder no,decoder time ms,hits,signal strength     a passing
'''   N,decoder time ms,noise level                             a noise sample
''' A thread reads the lines and hands them to the lap database (CDecoder_Base).
''' </summary>
Public Class CDecoderICTag
    Inherits CDecoder_Base

    Public ComPortName As String = ""
    Public DecoderConnected As Boolean

    Private mSerial As IO.Ports.SerialPort
    Private mStream As IO.Stream

    Public Sub New(ByVal pAppMode As AppModeType)
        MyBase.New(pAppMode)
    End Sub

    ''' <summary>
    ''' Opens the port and starts reading it. ComPortName is the port that opened.
    ''' </summary>
    Public Function SerialConnect(ByVal pPortName As String) As Boolean
        Try
            mSerial = New IO.Ports.SerialPort(pPortName, 9600)
            Try
                mSerial.Open()
                mStream = mSerial.BaseStream
            Catch ex As IO.IOException
                ' Mono cannot set the modem lines of a pseudo-terminal (a decoder reached through
                ' socat), so such a port is read as a plain device file.
                mStream = New IO.FileStream(pPortName, IO.FileMode.Open, IO.FileAccess.Read)
            End Try

            ComPortName = pPortName
            DecoderConnected = True
            ' Mono raises no DataReceived, so a thread of its own reads the port.
            Dim reader As New Threading.Thread(AddressOf ReadLines)
            reader.IsBackground = True
            reader.Start(mStream)

        Catch ex As Exception
            DecoderConnected = False
        End Try

        Return DecoderConnected
    End Function

    Public Sub SerialClose()
        DecoderConnected = False
        If mStream IsNot Nothing Then
            Dim stream As IO.Stream = mStream
            mStream = Nothing
            stream.Close()
            mSerial.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reads lines until the port is lost or closed. A read blocked on Linux returns only with the
    ''' next line, which is then dropped since its port is no longer mStream.
    ''' </summary>
    Private Sub ReadLines(ByVal pStream As Object)
        Dim reader As New IO.StreamReader(CType(pStream, IO.Stream), Text.Encoding.ASCII)
        Dim line As String

        Try
            line = reader.ReadLine()
            While line IsNot Nothing AndAlso pStream Is mStream
                Try
                    ParseLine(line)
                Catch ex As Exception
                    ' A garbled line is skipped.
                End Try
                line = reader.ReadLine()
            End While
        Catch ex As Exception
        End Try

        reader.Close()
        If pStream Is mStream Then
            DecoderConnected = False
        End If
    End Sub

    Private Sub ParseLine(ByVal pLine As String)
        Dim item() As String = pLine.Trim().Split(","c)

        Select Case item(0)
            Case "P"
                ChkTimeOut(CLng(item(2)))
                AddPassing(CLng(item(1)), CLng(item(2)), CInt(item(3)), CInt(item(4)))
            Case "N"
                ChkTimeOut(CLng(item(1)))
                AddNoise(CLng(item(1)), CInt(item(2)))
        End Select
    End Sub

End Class
