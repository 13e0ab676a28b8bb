' The form as the program runs it: its own timer ticks while the test pumps messages, and images or
' text come onto the X clipboard from xclip, as from another program. One class: the clipboard is one.
Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly form As New frmMain
    Private stateAfterLoad As FormWindowState
    Private ReadOnly appPath As String = Path.GetDirectoryName(GetType(frmMain).Assembly.Location) & "\"

    Public Sub New()
        DeleteShots()
        ' Runs after the form's own Load handler. Once shown, Mono reports the X window's state, which
        ' stays Normal under Xvfb with no window manager to minimize it.
        AddHandler form.Load, Sub() stateAfterLoad = form.WindowState
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        DeleteShots()
    End Sub

    <Fact>
    Public Sub AppPathSavesEachImageAsJpegNamedByItsTimeAndCountsIt()
        Assert.Equal(FormWindowState.Minimized, stateAfterLoad)
        Dim saved As New List(Of String)
        For Each size In {New Size(30, 20), New Size(40, 25)}
            Dim before As Date = Now
            before = before.AddTicks(-(before.Ticks Mod TimeSpan.TicksPerSecond))
            CopyImage(size.Width, size.Height)
            Pump()
            Dim shot As String = Shots(appPath).Except(saved).Single()
            Dim taken As Date = Date.ParseExact(shot.Substring(appPath.Length), "yyyyMMddHHmmss'.jpg'", Nothing)
            Assert.InRange(taken, before, Now)
            Assert.Equal(size, ReadJpegSize(shot))
            saved.Add(shot)
        Next
        Assert.Equal("2 Shot Taken.", form.Controls("lblCap").Text)
        Assert.DoesNotContain("image/png", Xclip("-t TARGETS -o"))
    End Sub

    <Fact>
    Public Sub CDriveChosenSavesUnderCDrivePath()
        CType(form.Controls("optCDrive"), RadioButton).Checked = True
        CopyImage(30, 20)
        Pump()

        Assert.Single(Shots("C:\"))
        Assert.Empty(Shots(appPath))
    End Sub

    <Fact>
    Public Sub TextOnClipboardIsLeftAlone()
        Dim caption As String = form.Controls("lblCap").Text
        Dim text As String = Path.GetTempFileName()
        File.WriteAllText(text, "not an image")
        Xclip("-i " & text)
        Pump()

        Assert.Empty(Shots(appPath).Concat(Shots("C:\")))
        Assert.Equal(caption, form.Controls("lblCap").Text)
        Assert.Equal("not an image", Xclip("-o"))
    End Sub

    Private Shared Sub Pump()
        Dim until As Date = Now.AddSeconds(2)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Shared Sub CopyImage(ByVal width As Integer, ByVal height As Integer)
        Dim png As String = Path.GetTempFileName()
        Using picture As New Bitmap(width, height), g As Graphics = Graphics.FromImage(picture)
            g.Clear(Color.Red)
            picture.Save(png, Imaging.ImageFormat.Png)
        End Using
        Xclip("-t image/png -i " & png)
    End Sub

    Private Shared Function ReadJpegSize(ByVal file As String) As Size
        Using shot As New Bitmap(file)
            Assert.Equal(Imaging.ImageFormat.Jpeg, shot.RawFormat)
            Return shot.Size
        End Using
    End Function

    ' The .jpg files whose path, as the form builds it, begins with prefix: under Mono the "\" stays
    ' in the file's name, so they lie beside the folder that prefix names.
    Private Shared Function Shots(ByVal prefix As String) As String()
        Dim marker As String = Path.GetFullPath(prefix & "x")
        Dim start As String = marker.Remove(marker.Length - 1)
        Return Directory.GetFiles(Path.GetDirectoryName(marker), "*.jpg").Where(Function(f) f.StartsWith(start)).ToArray()
    End Function

    Private Sub DeleteShots()
        For Each shot In Shots(appPath).Concat(Shots("C:\"))
            File.Delete(shot)
        Next
    End Sub

    ' xclip's -i leaves a child holding the selection with our stdout, so only -o output is read.
    Private Shared Function Xclip(ByVal args As String) As String
        Dim info As New ProcessStartInfo("xclip", "-selection clipboard " & args) With {
            .UseShellExecute = False, .RedirectStandardOutput = args.EndsWith("-o")}
        Using run As Process = Process.Start(info)
            Dim output As String = If(info.RedirectStandardOutput, run.StandardOutput.ReadToEnd(), "")
            run.WaitForExit()
            Return output
        End Using
    End Function
End Class
