' Builds lists of time strings, and groups the settings those lists relate to. PicParameter holds
' an on flag, a folder, a times text with its flag, and a count with its flag. timesMag fills
' Times either by splitting a delimited list or by spacing count points evenly across a total
' duration.
Namespace VideoInfo
Public Class PicParameter
    Public isOn As Boolean = False
    Public folder As String = ""
    Public isByTime As Boolean = False
    Public times As String = ""
    Public isByCount As Boolean = False
    Public count As Integer = 0
End Class

Public Class timesMag
    Public Times As New List(Of String)
    Public Sub New(ByVal times As String)
        On Error Resume Next
        Dim tArr() As String
        ' The full-width semicolon is turned into a comma, so either separator splits the list the
        ' same way.
        Dim times2 As String = times.Replace("；", ",")
        tArr = times2.Split(",")

        Me.Times.AddRange(tArr)
    End Sub

    Public Sub New(ByVal totalTime As String, ByVal count As Integer)
        On Error Resume Next
        Dim ttotal As Long = getSeconds(totalTime)
        ' Dividing by count + 1 keeps the points off the start and end. For example, "0:1:40" (100
        ' s) with count 3 gives part 33 and times "0:0:33", "0:1:6" and "0:1:39".
        Dim part As Long = Math.Floor(ttotal / (count + 1))
        Dim tmptime As Long
        For i As Integer = 1 To count
            tmptime = part * i
            Dim ntime As String = getDesc(tmptime)

            Times.Add(ntime)
        Next
    End Sub

    Private Function getSeconds(ByVal c As String) As Long
        On Error Resume Next
        ' Fractional seconds are dropped, so "01:02:03.50" becomes "01:02:03". Text without
        ' exactly three colon-separated parts yields 0.
        If c.IndexOf(".") >= 0 Then
            c = c.Substring(0, c.IndexOf("."))
        End If
        Dim t() As String = c.Split(":")
        If t.Length <> 3 Then Return 0

        Dim h As Integer = Convert.ToInt32(t(0))
        Dim m As Integer = Convert.ToInt32(t(1))
        Dim s As Integer = Convert.ToInt32(t(2))

        Return h * 3600 + m * 60 + s

    End Function

    Private Function getDesc(ByVal c As Long) As String
        On Error Resume Next
        Dim hour As Integer = Math.Floor(c / 3600)
        Dim min As Integer = Math.Floor((c - hour * 3600) / 60)
        Dim sec As Integer = c - hour * 3600 - min * 60

        ' Fields are not zero-padded, so 3725 seconds gives "1:2:5".
        Return hour.ToString & ":" & min.ToString & ":" & sec.ToString

    End Function
End Class
End Namespace
