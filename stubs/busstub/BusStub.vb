' busstub: a stand-in for the serial bus interface (PC1-I/FBI12x0) and the bus devices behind it,
' so CymeLin can go online, search, identify, read and write devices without the hardware.
' Written from what the program sends and expects (Modul_SP.vb, form_main.Bus.vb SP_Bus_DataReceived,
' form_main.Projects.vb geraetkennung_ermitteln, Form_Fortschritt.vb, eeprom.vb restore2bus*).
'
' Usage (Linux, Mono):
'   build:   cd stubs/busstub && dotnet build busstub.vbproj -c Release      (gives bin/Release/net48/busstub.exe)
'            cd stubs && gcc -shared -fPIC -o ptyioctl.so ptyioctl.c -ldl
'   run, in the folder the program is started from (its working directory):
'            socat pty,raw,echo=0,link=COM1 pty,raw,echo=0,link=bus &
'            mono /path/to/busstub.exe [devices.txt] [bus] &
'            LD_PRELOAD=/path/to/ptyioctl.so mono CymeLin.exe COM1
'   Mono opens the port name "COM1" as the file COM1 in the working directory (the socat link);
'   ptyioctl.so lets Mono's SerialPort.Open work on a pseudo-terminal. busstub holds the "bus"
'   side open so the pair survives the program closing and reopening COM1.
'   devices.txt (default: devices.txt in the working directory) lists the interface and the
'   devices (format in the sample file). Written pages are kept in devices.txt.store, so a later
'   run reads back what was written; delete that file to start from the seeds again.
'
' Frames are Chr(1) & payload & Chr(4) both ways. Requests answered:
'   "(01" -> "#"                      ".3F" -> "." + 5 hex serial + 2 sw chars + 2 type chars
'   " 580X" -> "%1" (family X)        " 5200" -> "$5" + S + "0" + X for each device of family X
'   " 5" + S + "C0" -> "%" + H + KKK + "D" + FFF (identification)
'   " 81" + P + S -> "%1" if device S has page P (one hex digit); " 81" + HH -> "%1" if it has page HH
'   " 84" + AA -> "%" + the 4 bytes at AA..AA+3      " 82" + AA + DDDD -> stores 2 bytes, "%1"
'   " 88C0" -> "%" + per-position (address mod 4) XOR of all bytes written to the device since the
'              last " 5100" or the selection of another device (all pages and retries count)
'   " 5100" -> "%1", deselects          " 8800" -> "$8801"     " 8880" -> "$8881"
'   " A1" + AS -> the key reader with that AS address presents its next key (see Key reader below)
'   " 5" + S + "C1" (DCS module search) -> " 0C" + B + slot + "0" + FFF for each module of the
'              device's "module:" field (B = C, D, E for 1, 2, 3 keys; slot 0..3; FFF its firmware)
'   " 6" + S + "CC" (key test) -> "%1", and a second later " 680" + the "taste:" field + "CC";
'              for a station listed with "funk" (radio sensor test) " 690000CC" instead
'   Anything else (SMS words, alarm test, programming mode, camera) gets no answer.
Imports System.IO
Imports System.Text
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO

Module BusStub

    Class Geraet
        Public Serial As Integer
        Public Family As String
        Public TypeCode As String
        Public Hw As String
        Public Fw As String
        Public Pages As New HashSet(Of Integer)
        Public Eep As New Dictionary(Of Integer, String)
        Public Keys As New List(Of String), KeyNext As Integer   ' key reader: keys=... in the list
        Public Modules As String = "", Taste As String = ""   ' keys per DCS module slot; key pressed in the key test
        Public Funk As Boolean   ' a radio sensor is triggered in the radio sensor test
    End Class

    Dim geraete As New List(Of Geraet)
    Dim store As New Dictionary(Of String, Byte())
    Dim written As New HashSet(Of String)
    Dim storeFile As String
    Dim psiSerial As Integer = 1, psiSw As String = "10", psiType As String = "00"
    Dim port As FileStream
    Dim family As String = ""
    Dim selDev As Geraet
    Dim selPage As Integer = -1
    Dim csum(3) As Byte

    Sub Main(args As String())
        Dim devFile As String = If(args.Length > 0, args(0), "devices.txt")
        Dim portName As String = If(args.Length > 1, args(1), "bus")
        storeFile = devFile & ".store"
        LoadDevices(devFile)
        LoadStore()
        port = New FileStream(portName, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Dim leser As New Thread(AddressOf KeyReaders) With {.IsBackground = True}
        leser.Start()
        Console.WriteLine("busstub: " & geraete.Count & " devices, listening on " & portName)

        Dim frame As StringBuilder = Nothing
        Dim buf(255) As Byte
        Do
            Dim n As Integer = port.Read(buf, 0, buf.Length)
            If n <= 0 Then
                Thread.Sleep(10)
                Continue Do
            End If
            For i As Integer = 0 To n - 1
                Select Case buf(i)
                    Case 1
                        frame = New StringBuilder()
                    Case 4
                        If frame IsNot Nothing Then
                            Try
                                SyncLock geraete
                                    Answer(frame.ToString())
                                End SyncLock
                            Catch ex As Exception
                                Console.WriteLine("   (ignored: " & ex.Message & ")")
                            End Try
                        End If
                        frame = Nothing
                    Case Else
                        If frame IsNot Nothing Then frame.Append(ChrW(buf(i)))
                End Select
            Next
        Loop
    End Sub

    Sub Answer(r As String)
        Console.WriteLine("<- " & r)
        lastReceived = Now
        If KeyAck(r) Then Return
        If r = "(01" Then
            Send("#")
        ElseIf r = ".3F" Then
            Send("." & Hex5(psiSerial) & psiSw & psiType)
        ElseIf r.Length = 5 AndAlso r.StartsWith(" 580") Then
            family = r.Substring(4, 1)
            Send("%1")
        ElseIf r = " 5200" Then
            For Each d As Geraet In geraete
                If d.Family = family Then Send("$5" & Hex5(d.Serial) & "0" & d.Family)
            Next
        ElseIf r = " 5100" Then
            selDev = Nothing
            selPage = -1
            Array.Clear(csum, 0, 4)
            Send("%1")
        ElseIf r.Length = 9 AndAlso r.StartsWith(" 5") AndAlso r.EndsWith("C0") Then
            Dim d As Geraet = Find(r.Substring(2, 5))
            If d IsNot Nothing Then Send("%" & d.Hw & d.TypeCode & "D" & d.Fw)
        ElseIf r.Length = 9 AndAlso r.StartsWith(" 81") Then
            Dim d As Geraet = Find(r.Substring(4, 5))
            If d Is Nothing Then Return
            If d IsNot selDev Then Array.Clear(csum, 0, 4)
            selDev = d
            SelectPage(Convert.ToInt32(r.Substring(3, 1), 16))
        ElseIf r.Length = 5 AndAlso r.StartsWith(" 81") Then
            If selDev IsNot Nothing Then SelectPage(Convert.ToInt32(r.Substring(3, 2), 16))
        ElseIf r.Length = 5 AndAlso r.StartsWith(" 84") Then
            If selPage < 0 Then Return
            Dim p As Byte() = GetPage(selDev, selPage)
            Dim a As Integer = Convert.ToInt32(r.Substring(3, 2), 16)
            Dim s As String = "%"
            For i As Integer = 0 To 3
                s &= p((a + i) And 255).ToString("X2")
            Next
            Send(s)
        ElseIf r.Length = 9 AndAlso r.StartsWith(" 82") Then
            If selPage < 0 Then Return
            Dim p As Byte() = GetPage(selDev, selPage)
            Dim a As Integer = Convert.ToInt32(r.Substring(3, 2), 16)
            For i As Integer = 0 To 1
                Dim b As Byte = Convert.ToByte(r.Substring(5 + 2 * i, 2), 16)
                p((a + i) And 255) = b
                csum((a + i) Mod 4) = csum((a + i) Mod 4) Xor b
            Next
            written.Add(PageKey(selDev, selPage))
            SaveStore()
            Send("%1")
        ElseIf r = " 88C0" Then
            If selDev IsNot Nothing Then Send("%" & csum(0).ToString("X2") & csum(1).ToString("X2") & csum(2).ToString("X2") & csum(3).ToString("X2"))
        ElseIf r.Length = 9 AndAlso ((r.StartsWith(" 5") AndAlso r.EndsWith("C1")) OrElse (r.StartsWith(" 6") AndAlso r.EndsWith("CC"))) Then
            Dim d As Geraet = Find(r.Substring(2, 5))
            If d Is Nothing Then Return
            If r.StartsWith(" 5") Then
                For slot As Integer = 0 To d.Modules.Length - 1
                    If d.Modules(slot) <> "0"c Then Send(" 0C" & Hex(11 + Val(d.Modules(slot))) & slot & "0" & d.Fw)
                Next
            Else
                Send("%1")
                If d.Taste = "" AndAlso Not d.Funk Then Return
                Thread.Sleep(1000)
                Send(If(d.Funk, " 690000CC", " 680" & d.Taste & "CC"))
            End If
        ElseIf r = " 8800" Then
            Send("$8801")
        ElseIf r = " 8880" Then
            Send("$8881")
        End If
    End Sub

    ' Selects a page of selDev; only an existing page answers.
    Sub SelectPage(page As Integer)
        selPage = -1
        If selDev.Pages.Contains(page) Then
            selPage = page
            Send("%1")
        End If
    End Sub

    ' The device with these 5 hex serial digits, preferring the family chosen by " 580X".
    Function Find(serialHex As String) As Geraet
        Dim sn As Integer = Convert.ToInt32(serialHex, 16)
        Dim other As Geraet = Nothing
        For Each d As Geraet In geraete
            If (d.Serial And &HFFFFF) = sn Then
                If d.Family = family Then Return d
                If other Is Nothing Then other = d
            End If
        Next
        Return other
    End Function

    Sub Send(payload As String)
        Thread.Sleep(25)
        Console.WriteLine("-> " & payload)
        Dim b As Byte() = Encoding.ASCII.GetBytes(Chr(1) & payload & Chr(4))
        SyncLock port
            port.Write(b, 0, b.Length)
            port.Flush()
        End SyncLock
    End Sub

    Function Hex5(n As Integer) As String
        Return (n And &HFFFFF).ToString("X5")
    End Function

    Function PageKey(d As Geraet, page As Integer) As String
        Return d.Family & " " & d.Serial & " " & page.ToString("X2")
    End Function

    ' A page's 256 bytes: from the store file, else seeded from the device's .eep file, else FF.
    Function GetPage(d As Geraet, page As Integer) As Byte()
        Dim key As String = PageKey(d, page)
        Dim p As Byte() = Nothing
        If store.TryGetValue(key, p) Then Return p
        p = New Byte(255) {}
        For i As Integer = 0 To 255
            p(i) = &HFF
        Next
        If d.Eep.ContainsKey(page) Then
            ' Program default file: lines of exactly 28 characters, 8 hex bytes at columns 5, 8, ..., 26.
            Dim j As Integer = 0
            For Each line As String In File.ReadAllLines(d.Eep(page))
                If line.Length = 28 Then
                    For c As Integer = 5 To 26 Step 3
                        If j < 256 Then p(j) = Convert.ToByte(line.Substring(c, 2), 16)
                        j += 1
                    Next
                End If
            Next
        End If
        store(key) = p
        Return p
    End Function

    Sub LoadDevices(devFile As String)
        Dim folder As String = Path.GetDirectoryName(Path.GetFullPath(devFile))
        Using tp As New TextFieldParser(devFile)
            tp.TextFieldType = FieldType.Delimited
            tp.SetDelimiters(" ", vbTab)
            tp.HasFieldsEnclosedInQuotes = True
            tp.CommentTokens = New String() {"#"}
            While Not tp.EndOfData
                Dim f As New List(Of String)
                For Each s As String In tp.ReadFields()
                    If s <> "" Then f.Add(s)
                Next
                If f.Count = 0 Then Continue While
                If f(0).ToUpper() = "PSI" Then
                    psiSerial = CInt(f(1))
                    psiSw = f(2)
                    psiType = f(3)
                    Continue While
                End If
                Dim d As New Geraet With {
                    .Serial = CInt(f(0)),
                    .Family = f(1).ToUpper(),
                    .TypeCode = f(2).ToUpper().PadLeft(3, "0"c),
                    .Hw = f(3).ToUpper(),
                    .Fw = f(4).ToUpper().PadLeft(3, "0"c)}
                Dim pages As String = "0-22,80-89"
                For k As Integer = 5 To f.Count - 1
                    Dim colon As Integer = f(k).IndexOf(":"c)
                    If f(k).StartsWith("keys=") Then
                        d.Keys.AddRange(f(k).Substring(5).ToUpper().Split(","c))
                    ElseIf f(k).StartsWith("module:") Then
                        d.Modules = f(k).Substring(7)
                    ElseIf f(k).StartsWith("taste:") Then
                        d.Taste = f(k).Substring(6)
                    ElseIf f(k) = "funk" Then
                        d.Funk = True
                    ElseIf colon > 0 Then
                        Dim eep As String = f(k).Substring(colon + 1).Replace("\"c, "/"c)
                        d.Eep(Convert.ToInt32(f(k).Substring(0, colon), 16)) = Path.Combine(folder, eep)
                    Else
                        pages = f(k)
                    End If
                Next
                For Each part As String In pages.Split(","c)
                    Dim ends As String() = part.Split("-"c)
                    For pg As Integer = Convert.ToInt32(ends(0), 16) To Convert.ToInt32(ends(ends.Length - 1), 16)
                        d.Pages.Add(pg)
                    Next
                Next
                geraete.Add(d)
            End While
        End Using
    End Sub

    ' Store file: one line per written page: family, serial (decimal), page (hex), 512 hex digits.
    Sub LoadStore()
        If Not File.Exists(storeFile) Then Return
        For Each line As String In File.ReadAllLines(storeFile)
            Dim f As String() = line.Split(" "c)
            If f.Length <> 4 OrElse f(3).Length <> 512 Then Continue For
            Dim p(255) As Byte
            For i As Integer = 0 To 255
                p(i) = Convert.ToByte(f(3).Substring(2 * i, 2), 16)
            Next
            Dim key As String = f(0) & " " & f(1) & " " & f(2)
            store(key) = p
            written.Add(key)
        Next
    End Sub

    Sub SaveStore()
        Dim sb As New StringBuilder()
        For Each key As String In written
            sb.Append(key).Append(" ").Append(BitConverter.ToString(store(key)).Replace("-", "")).Append(vbLf)
        Next
        File.WriteAllText(storeFile & ".tmp", sb.ToString())
        If File.Exists(storeFile) Then File.Delete(storeFile)
        File.Move(storeFile & ".tmp", storeFile)
    End Sub

    ' ---- Key reader (tLeser family B; dialog_read_keym, form_main auswerten/ToKeylist) ----
    ' A device listed with keys=K1,K2,... (8 hex digits each, as dialog_read_keym lists them) is a
    ' reader that has those keys held to it. Only while its programming lock (page 0, byte 5, bit 0,
    ' as dialog_tLeser_M keeps it) is set does it report them, one at a time, in two frames:
    ' "$A0" + AS + the key's last two bytes in reverse order, then "%" + its first two bytes in
    ' reverse order + "0000", where AS is its AS address (page 0 byte 1, two hex digits): key
    ' 12345678 goes as "$A0AS7856" and "%34120000" (ToKeylist turns the byte order back). The
    ' program answers " A1" + AS; then the next key follows. The first key, or one not answered,
    ' is presented when the bus has been quiet for 2 s, at most every 5 s. After the last answered
    ' key the reader stays quiet until the stand-in is started again.
    Dim lastReceived As Date = Now, lastPresented As Date

    Sub KeyReaders()
        Do
            Thread.Sleep(200)
            SyncLock geraete
                If (Now - lastReceived).TotalSeconds >= 2 AndAlso (Now - lastPresented).TotalSeconds >= 5 Then
                    For Each d As Geraet In geraete
                        If PresentKey(d) Then Exit For
                    Next
                End If
            End SyncLock
        Loop
    End Sub

    Function KeyAck(r As String) As Boolean
        If Not (r.Length = 5 AndAlso r.StartsWith(" A1")) Then Return False
        For Each d As Geraet In geraete
            If d.KeyNext < d.Keys.Count AndAlso GetPage(d, 0)(1).ToString("X2") = r.Substring(3, 2) Then
                d.KeyNext += 1
                Thread.Sleep(300)
                PresentKey(d)
                Return True
            End If
        Next
        Return True
    End Function

    Function PresentKey(d As Geraet) As Boolean
        If d.KeyNext >= d.Keys.Count OrElse (GetPage(d, 0)(5) And 1) = 0 Then Return False
        Dim k As String = d.Keys(d.KeyNext).PadLeft(8, "0"c)
        Send("$A0" & GetPage(d, 0)(1).ToString("X2") & k.Substring(6, 2) & k.Substring(4, 2))
        Send("%" & k.Substring(2, 2) & k.Substring(0, 2) & "0000")
        lastPresented = Now
        Return True
    End Function

End Module
