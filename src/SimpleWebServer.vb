Imports System.Net
Imports System.Threading

Namespace Webserver

    ''' <summary>
    ''' Listens on one prefix and raises RequestReceived for each request, on ConnThread, until
    ''' the thread is aborted or the listener is closed.
    ''' </summary>
    Public Class SimpleWebServer
        Private ReadOnly prefix As String

        Public Event RequestReceived(sender As Object, context As HttpListenerContext)

        Public Sub New(prefix As String)
            Me.prefix = prefix
        End Sub

        Public Sub ServerStart()
            listener = New HttpListener
            listener.Prefixes.Add(prefix)
            listener.Start()
            ConnThread = New Thread(AddressOf Listen)
            ConnThread.Start()
        End Sub

        Private Sub Listen()
            Dim server As HttpListener = listener
            Do While server.IsListening
                Try
                    RaiseEvent RequestReceived(Me, server.GetContext())
                Catch ex As Exception
                End Try
            Loop
        End Sub
    End Class

End Namespace
