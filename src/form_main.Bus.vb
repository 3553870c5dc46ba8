Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class form_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The setter resets instead of storing: once the id has reached 4095, the next assignment of
    ''' any value yields 0. So smsid = smsid + 1 counts 4094, 4095, 0, 1.
    ''' </summary>
    Public Property smsid() As Integer
        Get
            Return mysmsid
        End Get
        Set(ByVal value As Integer)
            If mysmsid = 4095 Then
                mysmsid = 0
            Else
                mysmsid = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same reset rule as smsid, with a limit of 3. Incrementing from 0 gives 1, 2, 3, then 0.
    ''' </summary>
    Public Property smsstat() As Integer
        Get
            Return mysmsstat
        End Get
        Set(ByVal value As Integer)
            If mysmsstat = 3 Then
                mysmsstat = 0
            Else
                mysmsstat = value
            End If
        End Set
    End Property

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        My.Forms.AboutBox1.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Frames the protocol with byte 1 in front and byte 4 at the end, which are the same bounds
    ''' SP_Bus_DataReceived uses to cut incoming frames. The text is echoed to the monitor before it
    ''' is sent.
    ''' </summary>
    Private Sub write_sp(ByVal protokoll As String)
        OUTtoMonitor(protokoll)
        SP_Bus.Write(Chr(1) & " " & protokoll & Chr(4))
    End Sub

    ''' <summary>
    ''' A demo start never touches a serial port. Otherwise online(False) runs, and it shows a
    ''' message if no interface answers. The help page depends on My.Settings.version: 1 shows the
    ''' German page, 2 picks a page by language, 3 hides the help panel and its menu items, and any
    ''' other value leaves the browser untouched.
    ''' </summary>
    Public Sub form_main_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not demo Then
            online(False)
        Else
            ComPortLabel.Visible = False
            offline()
            OnlineToolStripMenuItem.Enabled = False
            Me.Text = Me.Text & Module_MultiLanguage.set_string(451, " Demoversion")
        End If
        Select Case My.Settings.version
            Case 1
                WebBrowser1.Navigate(Application.StartupPath & "\Hilfe\Hilfe_de.htm")
            Case 2
                Select Case My.Settings.lang
                    Case "de"
                        WebBrowser1.Navigate(Application.StartupPath & "\Hilfe\IBS\Hilfe_IBS_de.htm")
                    Case "en"
                        WebBrowser1.Navigate(Application.StartupPath & "\Hilfe\IBS\Hilfe_IBS_en.htm")
                End Select
            Case 3
                TableLayoutPanel1.Visible = False
                EinblendenToolStripMenuItem.Visible = False
                AusblendenToolStripMenuItem.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' An interface counts as found when, within 400 ms of sending "(01", SP_Bus_DataReceived has
    ''' stored a frame starting with "#" and consisting of "#" alone. If fixcomport is set, only
    ''' that port is tried; otherwise COM1 to COM255 are tried in turn until one answers.
    ''' </summary>
    Public Sub online(Optional ByVal notext As Boolean = False)
        Me.Cursor = Cursors.WaitCursor
        ComPortLabel.Image = Ampel_image.Images(1)
        Dim portnummer As Short
        Dim fehler As Boolean = False
        ' These two fields are cleared so that only a reply arriving after this point can satisfy
        ' the check below.
        b_RecOk = False
        s_RecBuf = ""
        If fixcomport <> "" Then
            Try
                SP_Bus.PortName = fixcomport
                SP_Bus.Open()
                SerialEmpfang.Pollen(SP_Bus, AddressOf SP_Bus_DataReceived)
                SP_Bus.DiscardInBuffer()
                ' A one-second write timeout keeps a dead port from blocking the probe. It is set
                ' back to infinite (-1) right after the send.
                SP_Bus.WriteTimeout = 1000
                Modul_SP.SerialPort_senden("(01")
                SP_Bus.WriteTimeout = -1
                ' The reply arrives on the receive path while this thread sleeps, so the wait must
                ' come before b_RecOk is tested.
                Thread.Sleep(400)
                If b_RecOk And s_RecBuf = "#" Then
                    fehler = False
                Else
                    fehler = True
                    SP_Bus.Close()
                End If
            Catch ex As Exception
                fehler = True
            End Try
        Else
            ' Ports that don't exist or are busy throw, and the loop moves on. After a full pass
            ' without an answer, fehler is True either way: port 255 sets it at the end of the
            ' loop or in the Catch.
            For portnummer = 1 To 255
                Try
                    SP_Bus.PortName = "COM" & CStr(portnummer)
                    Console.WriteLine("com port: " & SP_Bus.PortName)
                    SP_Bus.Open()
                    SerialEmpfang.Pollen(SP_Bus, AddressOf SP_Bus_DataReceived)
                    SP_Bus.DiscardInBuffer()
                    SP_Bus.WriteTimeout = 1000
                    Modul_SP.SerialPort_senden("(01")
                    SP_Bus.WriteTimeout = -1
                    Thread.Sleep(400)
                    If b_RecOk And s_RecBuf = "#" Then
                        fehler = False
                        Exit For
                    End If
                    fehler = True
                    SP_Bus.Close()
                Catch ex As Exception
                    If SP_Bus.IsOpen Then
                        SP_Bus.Close()
                    End If
                    If portnummer = 255 Then
                        fehler = True
                    End If
                End Try
            Next
        End If
        ' On failure the message can be suppressed with notext, but offline() always runs, so the
        ' menus and the port end in a consistent state.
        If fehler Then
            If Not notext Then
                MessageBox.Show(Module_MultiLanguage.set_string(456, "Kein Interface vorhanden oder belegt, Offline-Modus"))
            End If
            offline()
        Else
            EEPROMSpeichernToolStripMenuItem.Enabled = True
            GeraeteSuchenToolStripMenuItem.Enabled = True
            GeräteSuchenToolStripMenuItem.Enabled = True
            EEPROMSpeichernToolStripMenuItem1.Enabled = True
            SuchenToolStripMenuItem.Enabled = True
            OfflineToolStripMenuItem.Enabled = True
            OnlineToolStripMenuItem.Enabled = False
            AlleGeräteEEPROMsAktualisierenToolStripMenuItem.Enabled = True
            AlleGeräteEEPROMsVollständigÜbertragenToolStripMenuItem.Enabled = True
            AlleGeräteEEPROMsAuslesenToolStripMenuItem.Enabled = True
            ' This is the first message after the probe. Ten-character frames starting with "."
            ' are what SP_Bus_DataReceived reads into s_psiname, s_psisn and s_psisw.
            Modul_SP.SerialPort_senden(".3F")
            ComPortLabel.Text = "ONLINE:" & SP_Bus.PortName
            ComPortLabel.Image = Ampel_image.Images(2)
            monitor = True
            KurzmitteilungenToolStripMenuItem.Enabled = True
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Undoes online: closes the port if open, disables the bus menus and stops the monitor echo.
    ''' Form_main_Shown calls it directly in demo mode.
    ''' </summary>
    Public Sub offline()
        If SP_Bus.IsOpen Then
            SP_Bus.Close()
        End If
        EEPROMSpeichernToolStripMenuItem.Enabled = False
        GeraeteSuchenToolStripMenuItem.Enabled = False
        GeräteSuchenToolStripMenuItem.Enabled = False
        EEPROMSpeichernToolStripMenuItem1.Enabled = False
        SuchenToolStripMenuItem.Enabled = False
        OfflineToolStripMenuItem.Enabled = False
        OnlineToolStripMenuItem.Enabled = True
        AlleGeräteEEPROMsAktualisierenToolStripMenuItem.Enabled = False
        AlleGeräteEEPROMsVollständigÜbertragenToolStripMenuItem.Enabled = False
        AlleGeräteEEPROMsAuslesenToolStripMenuItem.Enabled = False
        KurzmitteilungenToolStripMenuItem.Enabled = False
        ComPortLabel.Text = "OFFLINE"
        ComPortLabel.Image = Ampel_image.Images(0)
        monitor = False
    End Sub

    ''' <summary>
    ''' Reads byte by byte. Byte 1 starts a frame, bytes 32 to 70 (space through "F") are collected,
    ''' and byte 4 ends the frame. Any other byte is dropped. A frame's meaning is chosen by its
    ''' first character.
    ''' </summary>
    Private Sub SP_Bus_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SP_Bus.DataReceived
        While SP_Bus.BytesToRead > 0
            Dim zeichen As Byte = CByte(SP_Bus.ReadByte())
            Select Case zeichen
                Case 1
                    s_RecDmy = ""
                Case 32 To 70
                    s_RecDmy = s_RecDmy & Chr(zeichen)
                Case 4
                    If Len(s_RecDmy) >= 1 Then
                        ' Frames starting with "$" or "&" go to the trace buffer and are also
                        ' evaluated by auswerten. Frames starting with "," go only to the trace
                        ' buffer.
                        If Strings.Left(s_RecDmy, 1) = "$" Or Strings.Left(s_RecDmy, 1) = "&" Then
                            s_TraceBuf = s_RecDmy
                            b_TraceOk = True
                            auswerten(s_RecDmy)
                        ElseIf Strings.Left(s_RecDmy, 1) = "," Then
                            s_TraceBuf = s_RecDmy
                            b_TraceOk = True
                        ElseIf Strings.Left(s_RecDmy, 1) = "%" Or Strings.Left(s_RecDmy, 1) = "'" Or Strings.Left(s_RecDmy, 1) = "#" Then
                            s_QBuf = s_RecDmy
                            b_QOk = True
                            If s_QBuf.Length = 9 Then
                                ' For a device query the reply must be 9 characters with "D" at
                                ' index 5. For example, "%2123D1A5" gives hw_version 2, identifier
                                ' "123", sw_version "1.10.5" and fw_version 421 (hex 1A5).
                                ' Identification runs only for devices not yet recognised.
                                If s_QBuf.Substring(5, 1) = "D" And kennungsabfrage Then
                                    Console.WriteLine(Module_MultiLanguage.set_string(458, "Kennung: ") & s_QBuf.Substring(2, 3))
                                    akt_device.hw_version = CStr(CInt("&H" & s_QBuf.Substring(1, 1)))
                                    akt_device.sw_version = CStr(CInt("&H" & s_QBuf.Substring(6, 1))) & "." & CStr(CInt("&H" & s_QBuf.Substring(7, 1))) & "." & CStr(CInt("&H" & s_QBuf.Substring(8, 1)))
                                    akt_device.fw_version = CShort(CInt("&H" & s_QBuf.Substring(6, 3)))
                                    If Not akt_device.erkannt Then
                                        Modul_OBDAVIO.Geraet_identifizieren(s_QBuf.Substring(2, 3), CChar(akt_device.s_class), akt_device, akt_project, s_QBuf.Substring(6, 3))
                                    End If
                                    WaitForKennung = False
                                End If
                                If receivekey And lastkey.Length = 4 Then
                                    ToKeylist(s_QBuf)
                                End If
                            End If
                            s_RecBuf = s_RecDmy
                            b_RecOk = True
                        ElseIf Strings.Left(s_RecDmy, 1) = "." And Len(s_RecDmy) = 10 Then
                            If Mid(s_RecDmy, 9, 2) = "00" Then
                                s_psiname = "PC1-I"
                            ElseIf Mid(s_RecDmy, 9, 2) = "01" Then
                                s_psiname = "FBI1200"
                            ElseIf Mid(s_RecDmy, 9, 2) = "10" Then
                                s_psiname = "FBI1210"
                            End If
                            s_psisn = CInt(CLng("&H" & Mid(s_RecDmy, 2, 5)))
                            s_psisw = s_RecDmy(6) & "." & s_RecDmy(7)
                        End If
                    End If
                    ' Every completed frame is echoed to the monitor, whatever its first
                    ' character. The buffer is then cleared for the next one.
                    If monitor Then
                        INtoMonitor(s_RecDmy)
                    End If
                    s_RecDmy = ""
            End Select
        End While
    End Sub

    ''' <summary>
    ''' Handles "$" frames. "$A" records a key while receivekey is set, "$5" registers a device
    ''' during a search, and "$0" is kept as tuerruf.
    ''' </summary>
    Private Sub auswerten(ByVal protokoll As String)
        Dim seriennummer As String
        Dim klasse As String = ""
        If protokoll.StartsWith("$A") And receivekey Then
            lastkey = protokoll.Substring(5)
            leseras = protokoll.Substring(3, 2)
        End If
        ' For example, "$50001A03": characters 2 to 6, "0001A", give serial 26 as the text "26",
        ' and the character at index 8 gives the class "3". A serial already in geraeteliste is
        ' not added again, but it still updates i_letzte_sn and lastdevicetime.
        If protokoll.StartsWith("$5") AndAlso (protokoll.Length = 9 And SearchOut) Then
            seriennummer = Convert.ToInt64(protokoll.Substring(2).Remove(5), 16).ToString()
            klasse = protokoll.Substring(8, 1)
            Dim geraet As obdavio_device
            If Not akt_project.geraeteliste.Contains(seriennummer) Then
                geraet = New obdavio_device(seriennummer, klasse, s_geraeteart)
                akt_project.geraeteliste.Add(geraet, seriennummer)
            End If
            i_letzte_sn = Convert.ToInt64(protokoll.Substring(2).Remove(5), 16)
            lastdevicetime = Now
        End If
        ' Of all "$" frames, only those starting with "$0" pass this test.
        If protokoll.StartsWith("$") And Not protokoll.StartsWith("$5") AndAlso protokoll.StartsWith("$0") Then
            tuerruf = protokoll
        End If
    End Sub

    ''' <summary>
    ''' The tree is rebuilt from o_projektliste, so the selection is first saved as a path of child
    ''' indices. Only levels 3 and 4 are saved and restored. With no selection, the error is
    ''' swallowed and ebene stays 0, so nothing is reselected. If the rebuilt tree has fewer nodes,
    ''' restoring fails silently. If it has the same number in a different order, a different node
    ''' may be chosen.
    ''' </summary>
    Public Sub UpdateTree(Optional ByVal withkennung As Boolean = False)
        Dim index1, index2, index3, index4, ebene As Integer
        Dim projekt As obdavio_project
        Try
            ebene = TreeView1.SelectedNode.Level
            Select Case ebene
                Case 3
                    index3 = TreeView1.SelectedNode.Index
                    index2 = TreeView1.SelectedNode.Parent.Index
                    index1 = TreeView1.SelectedNode.Parent.Parent.Index
                Case 4
                    index4 = TreeView1.SelectedNode.Index
                    index3 = TreeView1.SelectedNode.Parent.Index
                    index2 = TreeView1.SelectedNode.Parent.Parent.Index
                    index1 = TreeView1.SelectedNode.Parent.Parent.Parent.Index
            End Select
        Catch ex As Exception
        End Try
        TreeView1.Nodes(0).Nodes.Clear()
        ' The identification runs before the rebuild, so the new nodes already show its results.
        If withkennung Then
            geraetkennung_ermitteln()
        End If
        For Each projekt In o_projektliste
            TreeView1.Nodes(0).Nodes.Add(projekt.mytree())
            TreeView1.Nodes(0).LastNode.Tag = projekt
            TreeView1.Nodes(0).LastNode.Text = projekt.s_name
        Next
        TreeView1.ExpandAll()
        Try
            Select Case ebene
                Case 3
                    TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(index1).Nodes(index2).Nodes(index3)
                Case 4
                    TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(index1).Nodes(index2).Nodes(index3).Nodes(index4)
            End Select
        Catch ex As Exception
        End Try
        ' Resets the cursor, including the wait cursor set by online.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each tick repeats the search for the device type held in s_geraeteart.
    ''' </summary>
    Private Sub TimerSearch_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSearch.Tick
        Modul_SP.geraete_suchen(s_geraeteart)
    End Sub

    Private Sub AlleSchließenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim kindfenster As Form
        For Each kindfenster In MdiChildren
            kindfenster.Close()
        Next
    End Sub

    ''' <summary>
    ''' Project nodes sit at level 1 because UpdateTree adds them under the root. SelectedNode must
    ''' not be Nothing here.
    ''' </summary>
    Private Sub menuanpassen()
        If TreeView1.SelectedNode.Level = 1 Then
            MenuGeraetHinzufuegen.Enabled = True
        Else
            MenuGeraetHinzufuegen.Enabled = False
        End If
        If TreeView1.SelectedNode.Level = 2 Then
            MenuLoeschen.Enabled = True
            AusgewähltesGerätToolStripMenuItem.Enabled = True
        Else
            MenuLoeschen.Enabled = False
            AusgewähltesGerätToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A level-3 node's Tag is read as the device. Its storage is written to the bus only if marked
    ''' selected. The second storage is handled only when it exists and the erwtkisv setting is on.
    ''' </summary>
    Private Sub AktualisierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AktualisierenToolStripMenuItem.Click
        If TreeView1.SelectedNode.Level = 3 Then
            Dim geraet As obdavio_device = CType(TreeView1.SelectedNode.Tag, obdavio_device)
            If geraet.o_stoarage.selected Then
                geraet.o_stoarage.restore2bus()
            Else
                MessageBox.Show(Module_MultiLanguage.set_string(467, "Speichern nicht möglich"))
            End If
            If Not (geraet.o_stoarage2 Is Nothing) And My.Settings.erwtkisv Then
                If geraet.o_stoarage2.selected Then
                    geraet.o_stoarage2.restore2bus()
                Else
                    MessageBox.Show(Module_MultiLanguage.set_string(467, "Speichern nicht möglich"))
                End If
            End If
        Else
            MessageBox.Show(Module_MultiLanguage.set_string(468, "Bitte Gerät im Gerätebaum markieren"))
        End If
    End Sub

    ''' <summary>
    ''' Version 3 and version 2 get their own file filter, and other versions leave the filter
    ''' empty. projekt_binder is given to the formatter to map the stored types while reading.
    ''' </summary>
    Private Sub MenuProjeteOeffnen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuProjeteOeffnen.Click, ProjektÖffnenToolStripMenuItem.Click
        Dim dialog As New OpenFileDialog()
        Select Case My.Settings.version
            Case 3
                dialog.Filter = Module_MultiLanguage.set_string(469, "OBDAVIO Projekte (*.obdavio)|*.obdavio")
            Case 2
                dialog.Filter = Module_MultiLanguage.set_string(1057, "BELSAVEX-IBS Projekte (*.obdavio)|*.obdavio")
        End Select
        If dialog.ShowDialog() = DialogResult.OK Then
            Dim formatter As BinaryFormatter
            Dim stream As FileStream
            Dim datei As String = dialog.FileName
            formatter = New BinaryFormatter()
            formatter.Binder = New projekt_binder
            stream = New FileStream(datei, FileMode.Open)
            Dim projekt As obdavio_project = Nothing
            ' If the file can't be read, the message is shown and the sub returns; Finally still
            ' closes the stream first.
            Try
                projekt = CType(formatter.Deserialize(stream), obdavio_project)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                stream.Close()
            End Try
            ' o_projektliste is keyed by project name, so a second project with the same name is
            ' refused rather than added.
            If o_projektliste.Contains(projekt.s_name) Then
                MessageBox.Show(Module_MultiLanguage.set_string(470, "Gleichnamiges Projekt bereits geöffnet"))
                Exit Sub
            End If
            ' A project read without key lists gets empty ones, so later code finds a Collection
            ' in both fields.
            If projekt.AC_Keylist Is Nothing Then
                projekt.AC_Keylist = New Collection()
            End If
            If projekt.AC_M_Keylist Is Nothing Then
                projekt.AC_M_Keylist = New Collection()
            End If
            o_projektliste.Add(projekt, projekt.s_name)
            UpdateTree(False)
            projekt.datei = datei
        End If
    End Sub

    ''' <summary>
    ''' Both menu entries share one handler, and all saving is done by projekt_speichern.
    ''' </summary>
    Private Sub MenuProjekteSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuProjekteSpeichern.Click, SpeichernToolStripMenuItem.Click
        projekt_speichern()
    End Sub
End Class
