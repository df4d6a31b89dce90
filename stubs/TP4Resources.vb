' Stand-in for the TP4Resources flag library, which can't be had: Flag returns a blank
' placeholder image of the flag box's size with the code written on it.
Namespace TP4Resources

    Public Class Flags
        Public Function Flag(code As String) As Image
            Dim placeholder As New Bitmap(50, 30)
            Using g As Graphics = Graphics.FromImage(placeholder)
                g.Clear(Color.LightGray)
                g.DrawRectangle(Pens.DimGray, 0, 0, 49, 29)
                Using f As New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold)
                    g.DrawString(code, f, Brushes.Black, New RectangleF(0, 0, 50, 30), New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
                End Using
            End Using
            Return placeholder
        End Function
    End Class

End Namespace
