' Writes one video frame to an image file by running an external command-line tool from the
' application's base directory. TakePicture builds the arguments. RunCommand starts the tool with
' no window, reads its redirected output and error streams asynchronously into handlers that
' discard them, and blocks until the tool exits.
Namespace VideoInfo
Public Class FfmpegHelper
    ''' <summary>
    ''' Writes the frame of the video at the given time into the picture file.
    ''' </summary>
    Public Sub TakePicture(ByVal video As String, ByVal time As String, ByVal picture As String)
        ' The quotes keep paths with spaces intact. -vframes 1 stops after one frame, and -y
        ' overwrites an existing picture.
        RunCommand("-ss " & time & " -i """ & video & """ -vframes 1 -y """ & picture & """")
    End Sub

    Private Sub RunCommand(ByVal scmd As String)
        Dim exePath As String = AppDomain.CurrentDomain.BaseDirectory
        Dim toolPath As String = exePath + ResourceStrings.ResourceLookup.GetString(578)
        Dim p As Process = New Process
        p.StartInfo.FileName = toolPath
        p.StartInfo.UseShellExecute = False
        p.StartInfo.Arguments = scmd
        p.StartInfo.UseShellExecute = False
        p.StartInfo.CreateNoWindow = True
        p.StartInfo.RedirectStandardInput = True
        p.StartInfo.RedirectStandardOutput = True
        p.StartInfo.RedirectStandardError = True
        AddHandler p.ErrorDataReceived, AddressOf p_ErrorDataReceived
        AddHandler p.OutputDataReceived, AddressOf p_OutputDataReceived
        p.StartInfo.UseShellExecute = False
        p.Start()
        p.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        ' Draining both streams keeps the tool from stalling on a full pipe while WaitForExit
        ' blocks.
        p.BeginErrorReadLine()
        p.BeginOutputReadLine()
        p.WaitForExit()
        p.Close()
        p.Dispose()
    End Sub

    Private Sub p_ErrorDataReceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        On Error Resume Next
    End Sub

    Private Sub p_OutputDataReceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        On Error Resume Next
    End Sub
End Class
End Namespace
