Public Class frmMain
    Private shotCount As Integer
    Dim AppPath As String = My.Application.Info.DirectoryPath
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not AppPath.Substring(AppPath.Length - 1, 1) = "\" Then AppPath += "\"
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub tmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMain.Tick
        If My.Computer.Clipboard.ContainsImage Then
            Dim shot As Image = My.Computer.Clipboard.GetImage
            If Me.optCDrive.Checked Then
                shot.Save("C:\" & Format(Now, "yyyyMMddHHmmss") & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            Else
                shot.Save(My.Application.Info.DirectoryPath & "\" & Format(Now, "yyyyMMddHHmmss") & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            End If
            shot.Dispose()
            shotCount += 1
            lblCap.Text = shotCount & " Shot Taken."
            ' Clearing stops the same image from being saved again on the next one-second tick.
            My.Computer.Clipboard.Clear()
        End If
    End Sub
End Class
