' Stand-in for the NDI sender library (NewTek.NDI), which no package registry serves here.
' A Sender makes its frames available to receivers on this machine: it listens on loopback TCP
' port 5961, and each frame it sends is written to every connected receiver as its raw bytes,
' height x stride, 32 bits a pixel.
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Threading

Namespace NewTek.NDI

    Public Class VideoFrame
        Implements IDisposable
        Public ReadOnly Property BufferPtr As IntPtr
        Public ReadOnly Property Stride As Integer
        Friend ReadOnly Height As Integer
        Friend ReadOnly FrameTicks As Long

        Public Sub New(width As Integer, height As Integer, aspectRatio As Single, frameRateNumerator As Integer, frameRateDenominator As Integer)
            Stride = width * 4
            Me.Height = height
            FrameTicks = TimeSpan.TicksPerSecond * frameRateDenominator \ frameRateNumerator
            BufferPtr = Marshal.AllocHGlobal(Stride * height)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Marshal.FreeHGlobal(BufferPtr)
        End Sub
    End Class

    Public Class Sender
        Implements IDisposable
        Private Const ReceiverPort As Integer = 5961
        Private ReadOnly listener As TcpListener
        Private ReadOnly receivers As New List(Of TcpClient)
        Private ReadOnly clockVideo As Boolean
        Private nextSend As DateTime = DateTime.MinValue

        Public Sub New(name As String, clockVideo As Boolean)
            Me.clockVideo = clockVideo
            Try
                listener = New TcpListener(IPAddress.Loopback, ReceiverPort)
                listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
                listener.Start()
                Dim acceptThread As New Thread(AddressOf AcceptReceivers) With {.IsBackground = True}
                acceptThread.Start()
            Catch ex As SocketException
                ' The port can't be had: this sender simply has no receivers.
                listener = Nothing
            End Try
        End Sub

        Private Sub AcceptReceivers()
            Try
                Do
                    Dim receiver As TcpClient = listener.AcceptTcpClient()
                    SyncLock receivers
                        receivers.Add(receiver)
                        Monitor.PulseAll(receivers)
                    End SyncLock
                Loop
            Catch ex As Exception
                ' The listener was stopped.
            End Try
        End Sub

        ''' <summary>
        ''' Waits up to timeoutMs for a receiver and returns how many are connected.
        ''' </summary>
        Public Function GetConnections(timeoutMs As Integer) As Integer
            Dim deadline As DateTime = DateTime.Now.AddMilliseconds(timeoutMs)
            SyncLock receivers
                receivers.RemoveAll(Function(r) r.Client.Poll(0, SelectMode.SelectRead) AndAlso r.Available = 0)
                Do While receivers.Count = 0
                    Dim remaining As TimeSpan = deadline - DateTime.Now
                    If remaining <= TimeSpan.Zero Then Exit Do
                    Monitor.Wait(receivers, remaining)
                Loop
                Return receivers.Count
            End SyncLock
        End Function

        ''' <summary>
        ''' Writes the frame to every connected receiver, dropping those that have gone; with
        ''' clockVideo, sends are paced to the frame's rate.
        ''' </summary>
        Public Sub Send(frame As VideoFrame)
            If clockVideo Then
                Dim wait As TimeSpan = nextSend - DateTime.Now
                If wait > TimeSpan.Zero Then Thread.Sleep(wait)
                nextSend = DateTime.Now.AddTicks(frame.FrameTicks)
            End If
            Dim bytes(frame.Height * frame.Stride - 1) As Byte
            Marshal.Copy(frame.BufferPtr, bytes, 0, bytes.Length)
            SyncLock receivers
                For Each receiver As TcpClient In receivers.ToArray()
                    Try
                        receiver.GetStream().Write(bytes, 0, bytes.Length)
                    Catch ex As Exception
                        receiver.Close()
                        receivers.Remove(receiver)
                    End Try
                Next
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If listener IsNot Nothing Then listener.Stop()
            SyncLock receivers
                For Each receiver As TcpClient In receivers
                    receiver.Close()
                Next
                receivers.Clear()
            End SyncLock
        End Sub
    End Class

End Namespace
