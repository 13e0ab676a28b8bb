' Stand-in for My.Computer.Clipboard under Mono, compiled into the program only when not building on
' Windows (see src/ScreenShotSaver.vbproj). Mono's X11 clipboard carries no images: it crashes reading
' an image/png that another program put there, and reads back Nothing for one set in the same process.
' This hands the three calls that frmMain makes on to xclip (Debian's package), on the X clipboard.
Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly xclipClipboard As New XclipClipboard

        Public Shadows ReadOnly Property Clipboard() As XclipClipboard
            Get
                Return xclipClipboard
            End Get
        End Property
    End Class

    Friend Class XclipClipboard

        Public Function ContainsImage() As Boolean
            Dim targets As String = System.Text.Encoding.ASCII.GetString(Read("TARGETS"))
            Return Array.IndexOf(targets.Split(ControlChars.Cr, ControlChars.Lf), "image/png") >= 0
        End Function

        Public Function GetImage() As Image
            Return New Bitmap(New IO.MemoryStream(Read("image/png")))
        End Function

        Public Sub Clear()
            ' Not redirected: xclip leaves a child that holds the selection and keeps the caller's
            ' stdout open, so reading it would never end.
            Process.Start(New ProcessStartInfo("xclip", "-selection clipboard -i /dev/null") With {.UseShellExecute = False}).WaitForExit()
        End Sub

        Private Function Read(ByVal target As String) As Byte()
            Dim info As New ProcessStartInfo("xclip", "-selection clipboard -t " & target & " -o") With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            Using xclip As Process = Process.Start(info), output As New IO.MemoryStream
                xclip.StandardOutput.BaseStream.CopyTo(output)
                xclip.WaitForExit()
                Return output.ToArray()
            End Using
        End Function
    End Class
End Namespace
