' Stand-in for the hand reader SDK (RecogSys.RdrAccess), which drives a device that is not here.
' It holds only the members the two forms call. The clock at a host is a text file in the working
' directory named after the host, e.g. 127.0.0.1.hp: its first line is the reader's address, and
' each further line is one datalog, "format operand year month day hour minute second".
Imports System.IO

Namespace RecogSys.RdrAccess

    ' The forms give the formats by number: 7 is a punch and 3 an error record.
    Public Enum RSI_DATALOG_FORMAT
        None = 0
    End Enum

    Public Class RSI_STATUS
        Public dlog_rdy As Integer
    End Class

    Public Class RSI_READER_INFO
    End Class

    Public Class RSI_DATALOG
        Public format As RSI_DATALOG_FORMAT
        Public pOperand As New Operand
        Public pTimestamp As New Timestamp

        Public Class Operand
            Friend ID As Integer

            Public Function GetID() As Integer
                Return ID
            End Function
        End Class

        Public Class Timestamp
            Public year, month, day, hour, minute, second As Integer
        End Class
    End Class

    Public Class CRsiComWinsock
        Private Host As String
        Friend Connected As Boolean

        Friend ReadOnly Property ClockFile As String
            Get
                Return Host & ".hp"
            End Get
        End Property

        ' Returns 1 where the host's clock file exists, else 0.
        Public Function Connect(ByVal Host As String) As Integer
            Me.Host = Host
            Connected = File.Exists(ClockFile)
            Return If(Connected, 1, 0)
        End Function

        Public Sub SetHost(ByVal Host As String)
            Me.Host = Host
        End Sub

        Public Sub Disconnect()
            Connected = False
        End Sub

        Public Sub Dispose()
            Connected = False
        End Sub
    End Class

    Public Class CRsiNetwork
        Friend Com As CRsiComWinsock

        Public Sub New()
        End Sub

        Public Sub New(ByVal Com As CRsiComWinsock)
            Me.Com = Com
        End Sub

        Public Sub Attach(ByVal Reader As CRsiHandReader)
            Reader.Network = Me
        End Sub

        Public Sub Detach(ByVal Reader As CRsiHandReader)
            If Reader.Network Is Me Then Reader.Network = Nothing
        End Sub

        Public Sub SetCom(ByVal Com As CRsiComWinsock)
            Me.Com = Com
        End Sub
    End Class

    Public Class CRsiHandReader
        Friend Network As CRsiNetwork
        Private Address As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal Network As CRsiNetwork, ByVal Address As Integer)
            Me.Network = Network
            Me.Address = Address
        End Sub

        Public Sub SetAddress(ByVal Address As Integer)
            Me.Address = Address
        End Sub

        ' Returns 1 and the number of datalogs left when the reader answers, else 0.
        Public Function CmdGetStatus(ByVal Status As RSI_STATUS) As Integer
            Dim Lines As List(Of String) = ReadClock()
            If Lines Is Nothing Then Return 0
            Status.dlog_rdy = Lines.Count - 1
            Return 1
        End Function

        ' Hands out the oldest datalog once: its line leaves the clock file. A line that is not eight
        ' numbers is a record that arrives garbled: it leaves the file too, and the call returns 0.
        Public Function CmdGetDatalog(ByVal Datalog As RSI_DATALOG) As Integer
            Dim Lines As List(Of String) = ReadClock()
            If Lines Is Nothing OrElse Lines.Count < 2 Then Return 0
            Dim Parts() As String = Lines(1).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Lines.RemoveAt(1)
            File.WriteAllLines(Network.Com.ClockFile, Lines)
            If Parts.Length <> 8 OrElse Not Parts.All(Function(P) Integer.TryParse(P, Nothing)) Then Return 0
            Datalog.format = CInt(Parts(0))
            Datalog.pOperand.ID = CInt(Parts(1))
            With Datalog.pTimestamp
                .year = CInt(Parts(2))
                .month = CInt(Parts(3))
                .day = CInt(Parts(4))
                .hour = CInt(Parts(5))
                .minute = CInt(Parts(6))
                .second = CInt(Parts(7))
            End With
            Return 1
        End Function

        ' The stand-in keeps no history.
        Public Function CmdGetPreviousDatalog(ByVal Datalog As RSI_DATALOG) As Integer
            Return 0
        End Function

        ' The clock file's lines, or Nothing where the reader's network has no connected com or the
        ' reader's address is not the clock's.
        Private Function ReadClock() As List(Of String)
            If Network Is Nothing OrElse Network.Com Is Nothing OrElse Not Network.Com.Connected Then Return Nothing
            Dim Lines As List(Of String) = File.ReadAllLines(Network.Com.ClockFile).Where(Function(L) L.Trim() <> "").ToList()
            If Lines.Count = 0 OrElse Val(Lines(0)) <> Address Then Return Nothing
            Return Lines
        End Function
    End Class

End Namespace
