' camstub: a stand-in for a network camera (video streamer) as dialog_preset reaches it: it serves
' an MJPEG stream over HTTP on 127.0.0.1 at /stream ("Laden" in dialog_preset opens
' http://<address>:<port>/stream). Each frame is a JPEG it draws itself: a frame counter, the time
' and a bar that moves, so a running stream shows a moving picture.
'
' Usage:   dotnet build stubs/camstub/camstub.vbproj -c Release
'          mono stubs/camstub/bin/Release/net48/camstub.exe [port]        (default port 8080)
' Answer: HTTP/1.0 200, Content-Type multipart/x-mixed-replace; boundary=frame, then parts of
' "--frame", Content-Type image/jpeg and Content-Length, about 5 frames a second, until the
' client closes. Any other path gets 404. Each connection runs on its own thread.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module CamStub

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8080)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("camstub: http://127.0.0.1:" & port & "/stream")
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Serve(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    Sub Serve(client As TcpClient)
        Try
            Using c As TcpClient = client, s As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(s, Encoding.ASCII)
                Dim request As String = reader.ReadLine()
                Do While reader.ReadLine() <> ""
                Loop
                Console.WriteLine("<- " & request)
                Dim parts As String() = If(request, "").Split(" "c)
                If parts.Length < 2 OrElse parts(1) <> "/stream" Then
                    Write(s, "HTTP/1.0 404 Not Found" & vbCrLf & "Content-Length: 0" & vbCrLf & vbCrLf)
                    Return
                End If
                Write(s, "HTTP/1.0 200 OK" & vbCrLf & "Content-Type: multipart/x-mixed-replace; boundary=frame" & vbCrLf & "Cache-Control: no-cache" & vbCrLf & vbCrLf)
                Dim n As Integer = 0
                Do
                    n += 1
                    Dim jpeg As Byte() = Frame(n)
                    Write(s, "--frame" & vbCrLf & "Content-Type: image/jpeg" & vbCrLf & "Content-Length: " & jpeg.Length & vbCrLf & vbCrLf)
                    s.Write(jpeg, 0, jpeg.Length)
                    Write(s, vbCrLf)
                    Thread.Sleep(200)
                Loop
            End Using
        Catch ex As Exception
            Console.WriteLine("   connection ended: " & ex.Message)
        End Try
    End Sub

    Sub Write(s As Stream, text As String)
        Dim b As Byte() = Encoding.ASCII.GetBytes(text)
        s.Write(b, 0, b.Length)
    End Sub

    ' Frame n: 320 x 240, dark background, "Kamera" and the counter n, the time, and a bar whose
    ' position moves with n.
    Function Frame(n As Integer) As Byte()
        Using bmp As New Bitmap(320, 240), g As Graphics = Graphics.FromImage(bmp), ms As New MemoryStream()
            g.Clear(Color.FromArgb(20, 40, 70))
            Using f As New Font(FontFamily.GenericSansSerif, 28, FontStyle.Bold), klein As New Font(FontFamily.GenericSansSerif, 12)
                g.DrawString("Kamera " & n, f, Brushes.White, 20, 70)
                g.DrawString(DateTime.Now.ToString("HH:mm:ss.f"), klein, Brushes.LightGray, 20, 130)
            End Using
            g.FillRectangle(Brushes.Orange, (n * 8) Mod 300, 200, 20, 20)
            bmp.Save(ms, ImageFormat.Jpeg)
            Return ms.ToArray()
        End Using
    End Function

End Module
