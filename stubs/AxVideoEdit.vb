' Stand-in for the third-party ActiveX video editing control (AxVIDEOEDITLib.AxVideoEdit and its
' VIDEOEDITLib types), which can't be had here: there is no COM. It keeps the timeline that the
' program builds, reads a clip's length with ffprobe, paints in its own area what the preview would
' play and hands an export to ffmpeg. The effects themselves are not rendered: that is the
' renderer's work, which is not rebuilt.
Namespace VIDEOEDITLib
    Public Enum MYEFFECT
        MYEFFECT_POSTERIZATION
        MYEFFECT_ARTISTIC
    End Enum
End Namespace

Namespace AxVIDEOEDITLib
    Public Class AxVideoEdit
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        ' One line for each clip and effect on the timeline, in the order they were added.
        Private ReadOnly timeline As New List(Of String)
        Private totalDuration As Double
        Private videoFile As String
        Private videoStart, videoEnd As Double

        Public Property OcxState As System.Windows.Forms.AxHost.State
        ' No licence key is valid here, so the preview is always watermarked.
        Public Property LicenseKey As String

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub InitControl()
            timeline.Clear()
            totalDuration = 0
            videoFile = Nothing
        End Sub

        ' The program passes 0 as the last argument; its meaning is not known here.
        Public Sub AddVideo(ByVal fileName As String, ByVal startTime As Double, ByVal endTime As Double, ByVal track As Integer)
            videoFile = fileName
            videoStart = startTime
            videoEnd = endTime
            AddClip("Video", fileName, startTime, endTime)
        End Sub

        Public Sub AddAudio(ByVal fileName As String, ByVal startTime As Double, ByVal endTime As Double)
            AddClip("Audio", fileName, startTime, endTime)
        End Sub

        Private Sub AddClip(ByVal kind As String, ByVal fileName As String, ByVal startTime As Double, ByVal endTime As Double)
            timeline.Add(String.Format("{0}: {1}, {2} - {3} s", kind, fileName, startTime, endTime))
            totalDuration = Math.Max(totalDuration, endTime)
        End Sub

        Public Sub AddEffect(ByVal effect As VIDEOEDITLib.MYEFFECT, ByVal startTime As Double, ByVal endTime As Double, ByVal param1 As String, ByVal param2 As String, ByVal param3 As String, ByVal param4 As String)
            timeline.Add(String.Format("Effect {0}, {1} - {2} s: {3}, {4}, {5}, {6}", effect, startTime, endTime, param1, param2, param3, param4))
        End Sub

        Public Function GetTotalDuration() As Double
            Return totalDuration
        End Function

        ' The file's length in seconds, or 0 where ffprobe can't read it.
        Public Function GetFileDuration(ByVal fileName As String) As Double
            Dim info As New ProcessStartInfo("ffprobe", "-v error -show_entries format=duration -of csv=p=0 """ & fileName & """")
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            Dim seconds As Double
            Using ffprobe As Process = Process.Start(info)
                Dim output As String = ffprobe.StandardOutput.ReadToEnd().Trim()
                ffprobe.WaitForExit()
                If Double.TryParse(output, NumberStyles.Float, CultureInfo.InvariantCulture, seconds) Then Return seconds
            End Using
            Return 0
        End Function

        Public Sub Preview()
            Text = String.Join(vbCrLf, timeline) & vbCrLf & "WATERMARKED: no valid licence key"
            Invalidate()
        End Sub

        Public Sub [Stop]()
            Text = "Preview stopped"
            Invalidate()
        End Sub

        ' Encodes the timeline's video clip over its span to WMV; throws with ffmpeg's error when it fails.
        Public Sub SaveToFile(ByVal fileName As String)
            Dim info As New ProcessStartInfo("ffmpeg", String.Format(CultureInfo.InvariantCulture, "-y -v error -ss {0} -t {1} -i ""{2}"" -c:v wmv2 -c:a wmav2 ""{3}""", videoStart, videoEnd - videoStart, videoFile, fileName))
            info.UseShellExecute = False
            info.RedirectStandardError = True
            Using ffmpeg As Process = Process.Start(info)
                Dim errors As String = ffmpeg.StandardError.ReadToEnd().Trim()
                ffmpeg.WaitForExit()
                If ffmpeg.ExitCode <> 0 Then Throw New System.IO.IOException(errors)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            e.Graphics.Clear(Color.Black)
            e.Graphics.DrawString(Text, Font, Brushes.White, ClientRectangle)
        End Sub
    End Class
End Namespace
