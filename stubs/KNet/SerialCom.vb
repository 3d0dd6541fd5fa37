' Stand-in for the card reader library's SerialCom (KNet): a small working replacement.
' Connect opens the serial device named COM<port> as a file (on this machine the link that
' socat makes in the working folder) and a background reader raises DataReceived with each
' chunk received, one character per byte.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading

Namespace KNet

    Public Class SerialCom

        Public Event DataReceived(ByVal sData As String)

        <StructLayout(LayoutKind.Sequential)>
        Private Structure PollFd
            Public fd As Integer
            Public events As Short
            Public revents As Short
        End Structure

        Private Declare Function poll Lib "libc" (ByRef fds As PollFd, ByVal nfds As UInteger, ByVal timeout As Integer) As Integer
        Private Declare Function tcflush Lib "libc" (ByVal fd As Integer, ByVal queue As Integer) As Integer

        Private Const POLLIN As Short = 1
        Private Const TCIFLUSH As Integer = 0

        ''' <summary>
        ''' The open device; its reader stops and closes it once this no longer names it.
        ''' </summary>
        Private m_oStream As FileStream

        ''' <summary>
        ''' sSettings is "port,baud,parity,bits,stop", as in "5,9600,n,8,1". Answers 0 once the
        ''' device is open; throws when it can't be opened.
        ''' </summary>
        Public Function Connect(ByVal sSettings As String) As Byte
            Dim oStream As New FileStream("COM" & Split(sSettings, ",")(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            ' As a port does when it opens, what the line held before is dropped.
            tcflush(oStream.SafeFileHandle.DangerousGetHandle().ToInt32(), TCIFLUSH)
            Disconnect()
            m_oStream = oStream
            Dim oReader As New Thread(AddressOf ReadLoop)
            oReader.IsBackground = True
            oReader.Start(oStream)
            Return 0
        End Function

        ''' <summary>
        ''' Ends the reading and closes the device. Does nothing when nothing is open.
        ''' </summary>
        Public Sub Disconnect()
            m_oStream = Nothing
        End Sub

        Private Sub ReadLoop(ByVal oState As Object)
            Dim oStream As FileStream = CType(oState, FileStream)
            Dim tFd As PollFd
            Dim arrBuf(255) As Byte
            Dim iLen As Integer
            Dim sData As String
            Dim i As Integer

            tFd.fd = oStream.SafeFileHandle.DangerousGetHandle().ToInt32()
            tFd.events = POLLIN
            Try
                ' Every 100 ms the reader looks whether it is still the open one.
                Do While m_oStream Is oStream
                    If poll(tFd, 1, 100) > 0 AndAlso m_oStream Is oStream Then
                        iLen = oStream.Read(arrBuf, 0, arrBuf.Length)
                        If iLen = 0 Then Exit Do
                        sData = ""
                        For i = 0 To iLen - 1
                            sData = sData & ChrW(arrBuf(i))
                        Next
                        RaiseEvent DataReceived(sData)
                    End If
                Loop
            Finally
                oStream.Close()
            End Try
        End Sub

    End Class

End Namespace
