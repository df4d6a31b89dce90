Imports System.Net.Sockets

''' <summary>
''' Checks the scaling helper FormResizer and the scrolling match display
''' TKW_MultipleMatches_scroll. It also checks the frames that CreateNDI sends to a receiver on the
''' loopback port.
''' </summary>
Public Class DisplayTests
    <Fact>
    Public Sub FormResizerScalesNamedControlsFromTheirFirstSize()
        Dim outer As New Panel With {.Name = "outer", .Size = New Size(800, 600)}
        Dim unnamed As New Panel With {.Size = New Size(400, 300)}
        Dim label As New Label With {.Name = "lbl", .Location = New Point(100, 50), .Size = New Size(200, 100), .Font = New Font(FontFamily.GenericSansSerif, 10)}
        unnamed.Controls.Add(label)
        outer.Controls.Add(unnamed)
        Dim resizer As New FormResizer

        ' Nothing has been recorded by FindAllControls yet, so this resize leaves the label as it
        ' was.
        resizer.ResizeAllControls(outer, 1200, 900)
        Assert.Equal(New Rectangle(100, 50, 200, 100), label.Bounds)

        resizer.FindAllControls(outer)
        resizer.ResizeAllControls(outer, 1200, 900)
        ' Worked example: 800x600 to 1200x900 is a factor of 1.5, so (100,50,200,100) becomes
        ' (150,75,300,150) and font size 10 becomes 15.
        Assert.Equal(New Rectangle(150, 75, 300, 150), label.Bounds)
        Assert.Equal(15, label.Font.Size)
        ' The unnamed panel keeps its size while its named child is scaled.
        Assert.Equal(New Size(400, 300), unnamed.Size)

        ' A second FindAllControls keeps the first recorded sizes. Resizing to 800x600 therefore
        ' brings the label back to its first bounds and font size 10.
        resizer.FindAllControls(outer)
        resizer.ResizeAllControls(outer, 800, 600)
        Assert.Equal(New Rectangle(100, 50, 200, 100), label.Bounds)
        Assert.Equal(10, label.Font.Size)
    End Sub

    <Fact>
    Public Sub DisplayShowsTheShownCourtsAndKeepsTheScrollMode()
        ' Eight courts with offset 2 show courts 3 to 8. That gives six labels and six coming-up
        ' panels, while all ten fight panels exist and only the first six hold a panel image.
        Dim d As TKW_MultipleMatches_scroll = OpenDisplay(0, 8, 2, scrollmode:=3)
        Run(Sub()
                Assert.Equal({"3", "4", "5", "6", "7", "8"}, d.courtnumber.Select(Function(l) l.Text))
                Assert.Equal(6, d.NextMatch.Count)
                Assert.Equal(10, d.Fight.Count)
                Assert.NotNull(d.Fight(5).PanelImage)
                Assert.Null(d.Fight(6).PanelImage)
                Assert.Equal(1008, d.NextMatch(0).Left)
                Assert.True(d.Fight(9).Bottom <= d.pnlOverview.PanelContainer.ClientSize.Height)
            End Sub)

        ' Maximised, then resized: every panel is rescaled in proportion, whatever scales by font,
        ' and each court keeps its own row however far the panel was scrolled.
        Dim before As Size = Run(Function() d.Size)
        ' Two sizes are tried: full HD, then half the size the form first had.
        For Each size As Size In {New Size(1920, 1080), New Size(before.Width \ 2, before.Height \ 2)}
            Run(Sub() d.Size = size)
            ' Widths scale from the first size, not the previous one. A first width of 886 is
            ' multiplied by the current form width over the first form width, then truncated.
            Assert.True(WaitFor(Function() d.Fight(0).Width = Int(886 * d.Width / before.Width)))
            ' However far the panel was scrolled, each of the ten rows must end above the next
            ' one's top.
            Assert.True(Run(Function() Enumerable.Range(0, 9).All(Function(i) d.Fight(i).Bottom < d.Fight(i + 1).Top)))
        Next
        ' Worked example: with a first width of 1000, half size gives Int(1008*500/1000) = 504 for
        ' the coming-up panel's left edge. Height 157 scales the same way by height.
        Assert.Equal({CInt(Int(1008 * (before.Width \ 2) / before.Width)), CInt(Int(157 * (before.Height \ 2) / before.Height))}, Run(Function() {d.NextMatch(0).Left, d.Fight(0).Height}))

        d = OpenDisplay(0, 8, 2, scrollmode:=1)
        ' A 100 ms rotate interval lets the smooth scroll finish within WaitFor.
        Run(Sub() d.tmrRotate.Interval = 100)
        ' Smooth rotates to the last shown court, court 8, with no blank panel after it.
        Assert.True(WaitFor(Function() d.Fight(5).Bottom <= d.pnlOverview.PanelContainer.ClientSize.Height AndAlso d.Fight(6).Bottom > d.pnlOverview.PanelContainer.ClientSize.Height))
        ' After reaching court 8, the rotation must come back to the top.
        Assert.True(WaitFor(Function() d.pnlOverview.PanelContainer.VerticalScroll.Value = 0))
    End Sub

    <Fact>
    Public Sub NdiSendsTheLastScreenToAReceiver()
        Dim marker As Form = Run(Function()
                                     Dim f As New Form With {.FormBorderStyle = FormBorderStyle.None, .BackColor = Color.FromArgb(255, 0, 255),
                                         .StartPosition = FormStartPosition.Manual, .Location = Point.Empty, .Size = New Size(100, 100), .TopMost = True}
                                     TKW_MultipleMatches_scroll_public.Dispose()
                                     f.Show()
                                     f.Refresh()
                                     Return f
                                 End Function)
        ' Gives the marker time to be drawn before the sender starts capturing.
        Thread.Sleep(300)
        useNDI = 1
        ThreadAbort = False
        Dim ndi As New Thread(AddressOf CreateNDI)
        ndi.Start()
        Dim screenBounds As Rectangle = Screen.AllScreens.Last().Bounds
        ' One frame is width times height times 4 bytes of the last screen, the size each send
        ' writes.
        Dim frame(screenBounds.Width * screenBounds.Height * 4 - 1) As Byte
        Try
            Using receiver As New TcpClient
                ' Connecting is retried until CreateNDI has opened loopback port 5961.
                Assert.True(WaitFor(Function()
                                        Try
                                            receiver.Connect("127.0.0.1", 5961)
                                        Catch ex As SocketException
                                        End Try
                                        Return receiver.Connected
                                    End Function))
                Dim stream As NetworkStream = receiver.GetStream()
                Dim got As Integer = 0
                ' A read may return fewer bytes than asked, so the loop gathers one whole frame. A
                ' return of zero means the sender closed the connection.
                Do While got < frame.Length
                    Dim n As Integer = stream.Read(frame, got, frame.Length - got)
                    Assert.True(n > 0)
                    got += n
                Loop
            End Using
        Finally
            StopThread(ndi)
            useNDI = 0
            Run(Sub() marker.Close())
        End Try
        ' Pixel (50,50) lies inside the 100x100 marker at the screen origin. Each row is Width
        ' pixels of 4 bytes, so its offset is (50*Width+50)*4.
        Dim pixel As Integer = (50 * screenBounds.Width + 50) * 4
        ' The bytes come in blue, green, red order, so offsets +2, +1, +0 give red, green, blue,
        ' expected to be 255, 0, 255.
        Assert.Equal({255, 0, 255}, {frame(pixel + 2), frame(pixel + 1), frame(pixel)}.Select(Function(b) CInt(b)))
    End Sub
End Class
