''' <summary>
''' Holds the constants the parallel I/O form passes to GetPort, GetAll and PutPort: the device
''' identifier, port numbers and the signal values OFF 0 and ON 1. DO ports 0 to 15 equal their own
''' numbers. Status and step ports sit in blocks of eight from 100, so adding 8 selects the next
''' block: PORT_GATE0 100 plus 8 gives PORT_GATE1 108, and PORT_STEP1 109 plus 8 gives PORT_STEP2
''' 117. Several names share a number, such as PORT_DSA0 and PORT_GATE0 at 100, PORT_STEP0 and
''' PORT_BUSY at 101, and PORT_ACK and PORT_DILINE0 at 200.
''' </summary>
Public Class SharedClass
    Public Const IDENT_PARALLELIO As String = "ParallelIo"

    Public Const PORT_DO0 As Integer = 0
    Public Const PORT_DO1 As Integer = 1
    Public Const PORT_DO2 As Integer = 2
    Public Const PORT_DO3 As Integer = 3
    Public Const PORT_DO4 As Integer = 4
    Public Const PORT_DO5 As Integer = 5
    Public Const PORT_DO6 As Integer = 6
    Public Const PORT_DO7 As Integer = 7
    Public Const PORT_DO8 As Integer = 8
    Public Const PORT_DO9 As Integer = 9
    Public Const PORT_DO10 As Integer = 10
    Public Const PORT_DO11 As Integer = 11
    Public Const PORT_DO12 As Integer = 12
    Public Const PORT_DO13 As Integer = 13
    Public Const PORT_DO14 As Integer = 14
    Public Const PORT_DO15 As Integer = 15

    Public Const PORT_GATE0 As Integer = 100
    Public Const PORT_BUSY As Integer = 101
    Public Const PORT_OR0 As Integer = 102
    Public Const PORT_ERROR As Integer = 103
    Public Const PORT_RUN As Integer = 104
    Public Const PORT_READY0 As Integer = 105
    Public Const PORT_GATE1 As Integer = 108
    Public Const PORT_BUSY1 As Integer = 109
    Public Const PORT_OR1 As Integer = 110
    Public Const PORT_ERROR1 As Integer = 111
    Public Const PORT_RUN1 As Integer = 112
    Public Const PORT_READY1 As Integer = 113
    Public Const PORT_DSA0 As Integer = 100
    Public Const PORT_STEP0 As Integer = 101
    Public Const PORT_DSA1 As Integer = 108
    Public Const PORT_STEP1 As Integer = 109
    Public Const PORT_STEP2 As Integer = 117
    Public Const PORT_STEP3 As Integer = 125
    Public Const PORT_STEP4 As Integer = 133
    Public Const PORT_STEP5 As Integer = 141
    Public Const PORT_STEP6 As Integer = 149
    Public Const PORT_STEP7 As Integer = 157

    Public Const PORT_DILINE0 As Integer = 200
    Public Const PORT_DILINE1 As Integer = 201
    Public Const PORT_DILINE2 As Integer = 202

    Public Const PORT_ACK As Integer = 200

    Public Const PORT_SIGNAL_OFF As Integer = 0
    Public Const PORT_SIGNAL_ON As Integer = 1
End Class
