Imports System.Drawing.Imaging
Imports NewTek
Imports NewTek.NDI
Imports System.Threading
Imports System.Drawing
Module NDI

    Public Sub CreateNDI()
        Dim run As Boolean = True

        ' Receivers list this source as TELVERIX; leaving the Using block removes it from the
        ' network.
        Using ndiSender As New Sender("TELVERIX", True)
            ' Captures the last entry of Screen.AllScreens; its size is read once, so later
            ' resolution changes are not followed.
            Dim screenWidth As Integer = Screen.AllScreens(UBound(Screen.AllScreens)).Bounds.Width
            Dim screenHeight As Integer = Screen.AllScreens(UBound(Screen.AllScreens)).Bounds.Height

            ' create a video frame at 16:9 and RGBA 8 bits-per-channel
            Using ndiVideoFrame As New VideoFrame(screenWidth, screenHeight, 16 / 9, 10000, 1001)
                Dim Destination As Rectangle = Screen.AllScreens(UBound(Screen.AllScreens)).Bounds
                Do While run = True
                    If useNDI = 1 Then
                        ' The bitmap wraps the frame's own buffer and stride, so drawing into it
                        ' fills the frame without a copy.
                        Using bitmap As Bitmap = New Bitmap(Destination.Width, Destination.Height, ndiVideoFrame.Stride, PixelFormat.Format32bppPArgb, ndiVideoFrame.BufferPtr)
                            ' our picture object will be making updates to the video buffer via the bitmap
                            Using g As Graphics = Graphics.FromImage(bitmap)

                                ' copy the screen into the video buffer
                                g.CopyFromScreen(Destination.Left, Destination.Top, 0, 0, Destination.Size, CopyPixelOperation.SourceCopy)

                                g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

                                ' test for a connection
                                If ndiSender.GetConnections(10000) < 1 Then

                                    ' we have no connections. We wont render anything so we aren't chewing up GPU time
                                    Console.WriteLine("No current connections, so no rendering needed.")

                                    ' make sure to sleep for longer, cause we are inactive anyway
                                    System.Threading.Thread.Sleep(50)
                                Else
                                    ' make sure we keep NDI in the loop as to when we are rendering
                                    ndiSender.Send(ndiVideoFrame)
                                End If

                            End Using
                        End Using
                    End If
                    ' ThreadAbort is read once per pass, so the loop ends only after the current
                    ' capture and send.
                    If ThreadAbort Then
                        run = False
                    End If
                Loop
            End Using

            ' Ensure we clean up resources
            ndiSender.Dispose()
        End Using
    End Sub
End Module
