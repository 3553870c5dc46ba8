' Stand-in for the MJPEG stream decoder library (Namespace MjpegProcessor) that the program
' used but that is not part of its source. Written from its callers (dialog_preset.vb):
' New, ParseStream(Uri), StopStream(), event FrameReady(sender, FrameReadyEventArgs) with
' .Bitmap (and .FrameBuffer, the JPEG bytes). It reads an MJPEG-over-HTTP stream with
' HttpWebRequest on a background thread, cuts each JPEG out of the multipart stream at its
' start (FF D8) and end (FF D9) markers and raises FrameReady on the thread that created the
' decoder (the form's UI thread), so the handler may set a PictureBox's Image directly.
Imports System.Drawing
Imports System.IO
Imports System.Net
Imports System.Threading

Namespace Global.MjpegProcessor

    Public Class FrameReadyEventArgs
        Inherits EventArgs

        Public Property FrameBuffer As Byte()
        Public Property Bitmap As Bitmap
    End Class

    Public Class MjpegDecoder

        Public Event FrameReady As EventHandler(Of FrameReadyEventArgs)

        Private ReadOnly context As SynchronizationContext
        Private running As Boolean
        Private request As HttpWebRequest

        Public Sub New()
            context = SynchronizationContext.Current
        End Sub

        ' Starts reading the stream at uri in the background; a running stream is stopped first.
        Public Sub ParseStream(ByVal uri As Uri)
            StopStream()
            Dim req As HttpWebRequest = CType(WebRequest.Create(uri), HttpWebRequest)
            request = req
            running = True
            Dim t As New Thread(Sub() ReadStream(req))
            t.IsBackground = True
            t.Start()
        End Sub

        Public Sub StopStream()
            running = False
            Dim req As HttpWebRequest = request
            request = Nothing
            If req IsNot Nothing Then
                Try
                    req.Abort()
                Catch
                End Try
            End If
        End Sub

        Private Sub ReadStream(ByVal req As HttpWebRequest)
            Try
                Using resp As WebResponse = req.GetResponse(), s As Stream = resp.GetResponseStream()
                    Dim chunk(8191) As Byte
                    Dim frame As New MemoryStream()
                    Dim inFrame As Boolean = False
                    Dim last As Integer = -1
                    While running AndAlso req Is request
                        Dim n As Integer = s.Read(chunk, 0, chunk.Length)
                        If n <= 0 Then Exit While
                        For i As Integer = 0 To n - 1
                            Dim b As Integer = chunk(i)
                            If Not inFrame Then
                                If last = &HFF AndAlso b = &HD8 Then
                                    inFrame = True
                                    frame.SetLength(0)
                                    frame.WriteByte(&HFF)
                                    frame.WriteByte(&HD8)
                                End If
                            Else
                                frame.WriteByte(CByte(b))
                                If last = &HFF AndAlso b = &HD9 Then
                                    inFrame = False
                                    OnFrame(frame.ToArray())
                                    b = -1
                                End If
                            End If
                            last = b
                        Next
                    End While
                End Using
            Catch
                ' Aborted or broken stream: reading simply ends, as after StopStream.
            End Try
        End Sub

        Private Sub OnFrame(ByVal jpeg As Byte())
            Dim bmp As Bitmap
            Try
                Using ms As New MemoryStream(jpeg), img As Image = Image.FromStream(ms)
                    bmp = New Bitmap(img)
                End Using
            Catch
                Return ' not a decodable picture: skip it
            End Try
            Dim args As New FrameReadyEventArgs With {.FrameBuffer = jpeg, .Bitmap = bmp}
            If context IsNot Nothing Then
                context.Post(Sub(o) RaiseEvent FrameReady(Me, args), Nothing)
            Else
                RaiseEvent FrameReady(Me, args)
            End If
        End Sub

    End Class

End Namespace
