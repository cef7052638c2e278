Imports VideoInfo

Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a fresh random folder under the temp path, which Dispose deletes with
    ''' everything in it.
    ''' </summary>
    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly video As String = IO.Path.Combine(folder, "clip.mp4")
    Private ReadOnly form As New Main_Form
    ' The test host's base directory has no trailing separator, so RunCommand looks for the
    ' tool under the output folder's name followed by 578: it is copied there.
    Private ReadOnly tool As String = AppDomain.CurrentDomain.BaseDirectory & "578"

    Public Sub New()
        IO.Directory.CreateDirectory(folder)
        If Not IO.File.Exists(tool) Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "578"), tool)
        ' A 5-second 64x48 clip at 10 frames per second is generated with ffmpeg's lavfi test
        ' source. Waiting for exit makes sure the clip exists before any test runs.
        Process.Start("ffmpeg", "-loglevel error -f lavfi -i testsrc=duration=5:size=64x48:rate=10 """ & video & """").WaitForExit()
        ' The form is shown so that its buttons are visible and PerformClick raises Click.
        form.Show()
        form.txtFile.Text = video
        form.txtFolder.Text = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub CaptureByTimeWritesEachPictureAndListsIt()
        ' The times mix a comma and a full-width semicolon, and both must split, giving three
        ' pictures, clip_1 to clip_3.
        form.txtTimes.Text = "00:00:01,00:00:02；00:00:03"
        form.btnCapture.PerformClick()
        Assert.Equal(3, form.lvPics.Items.Count)
        For n = 1 To 3
            Assert.True(IO.File.Exists(IO.Path.Combine(folder, "clip_" & n & ".jpg")))
        Next
    End Sub

    <Fact>
    Public Sub CaptureFinishesWhenToolFillsStandardOutput()
        Dim saved As String = IO.File.ReadAllText(tool)
        ' The tool becomes a script that writes a megabyte to standard output before running
        ' ffmpeg. The call finishes only if that output is read while RunCommand waits, and the
        ' 30-second wait bounds a hang.
        IO.File.WriteAllText(tool, "#!/bin/sh" & vbLf & "head -c 1000000 /dev/zero" & vbLf & "exec ffmpeg ""$@""" & vbLf)
        Try
            Dim pic As String = IO.Path.Combine(folder, "big.jpg")
            Assert.True(Task.Run(Sub() Call New FfmpegHelper().TakePicture(video, "00:00:01", pic)).Wait(30000))
            Assert.True(IO.File.Exists(pic))
        Finally
            ' Restoring in Finally keeps the real tool in place for later tests even when an
            ' assertion fails.
            IO.File.WriteAllText(tool, saved)
        End Try
    End Sub

    <Fact>
    Public Sub CaptureByCountThenExportWritesCsv()
        form.rbCount.Checked = True
        form.numCount.Value = 2
        form.txtTotal.Text = "00:00:04"
        form.btnCapture.PerformClick()
        Assert.Equal(2, form.lvPics.Items.Count)

        Dim csv As String = IO.Path.Combine(folder, "pics.csv")
        form.ExportCsv(csv)
        Dim lines = IO.File.ReadAllLines(csv)
        ' 4 seconds over 2 points steps by 4/3 s, so the first time truncates to 0:0:1, unpadded.
        ' The file holds a header plus two rows, three lines.
        Assert.Equal({"Time,Picture", "0:0:1," & IO.Path.Combine(folder, "clip_1.jpg")}, lines.Take(2))
        Assert.Equal(3, lines.Length)
    End Sub
End Class
