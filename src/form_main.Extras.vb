' Handles several menu commands and the serial traffic monitor of the main form. The menu handlers
' find a project or device from the TreeView selection and either show every recognized device of
' a project or reset one device's stored values to its base state. INtoMonitor, OUTtoMonitor and
' ToKeylist turn protocol strings into monitor lines or key-list entries. INtoMonitor and
' ToKeylist hop to the UI thread through MonitorTextCallback first. The shared fields lastkey and
' werkszustand_laden carry state between calls.
Imports System
Imports System.Threading
Imports System.IO.StringReader
Imports Microsoft.VisualBasic
Partial Public Class form_main
    Inherits System.Windows.Forms.Form

    Private Sub AlleGeräteEEPROMsAuslesenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleGeräteEEPROMsAuslesenToolStripMenuItem.Click
        If SP_Bus.IsOpen Then
            Dim determiner As DialogResult = MessageBox.Show(set_string(1173, "Dieser Vorgang kann sehr lange dauern. Möchten Sie den Vorgang trotzdem fortsetzen?"), set_string(1015, "Warnung"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            ' The Yes branch is empty on purpose, so only No leaves the handler; No is also the
            ' default button.
            If determiner = Windows.Forms.DialogResult.Yes Then
            Else
                Exit Sub
            End If

            Dim b_videokonfiguration As Boolean
            Dim myproject As obdavio_project
            Dim device As obdavio_device

            ' With a single project, index 1 of o_projektliste is used. Otherwise the handler
            ' climbs from the selected node to the level-1 node, whose Tag holds the project. For
            ' example, a level-3 node goes up Parent.Parent.
            If o_projektliste.Count = 1 Then
                myproject = o_projektliste(1)
            Else
                Select Case TreeView1.SelectedNode.Level
                    Case 4
                        myproject = TreeView1.SelectedNode.Parent.Parent.Parent.Tag
                    Case 3
                        myproject = TreeView1.SelectedNode.Parent.Parent.Tag
                    Case 2
                        myproject = TreeView1.SelectedNode.Parent.Tag
                    Case 1
                        myproject = TreeView1.SelectedNode.Tag
                    Case Else
                        MessageBox.Show(set_string(1061, "Bitte ein Projekt im Gerätebaum markieren!"))
                        Exit Sub
                End Select
            End If


            ' b_videokonfiguration is set when any BelsavexDevice in the list has a video configuration.
            If My.Settings.erwtkisv = True Then
                ' Reset before the scan, so only the devices of this project decide whether the
                ' factory-state dialog appears.
                b_videokonfiguration = False
                For Each device In myproject.geraeteliste
                    ' The device type is detected from its ToString text before the cast to
                    ' BelsavexDevice.
                    If device.ToString.Contains("BelsavexDevice") Then
                        Dim isv As BelsavexDevice = device
                        If isv.videokonfiguration Then b_videokonfiguration = True
                    End If
                Next
                If b_videokonfiguration Then
                    ' Cancelling here returns before any device is displayed.
                    If dialog_werkszustand.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                    ' werkszustand_laden stays True for the whole display loop when
                    ' rb_werkszustand is checked.
                    werkszustand_laden = dialog_werkszustand.rb_werkszustand.Checked
                End If
            End If


            ' Only devices whose erkannt flag is set are displayed. The others are skipped
            ' silently.
            For Each device In myproject.geraeteliste
                If device.erkannt Then
                    device.display(myproject)
                End If
            Next

            ' Cleared after the loop so later displays do not inherit the factory-state choice.
            werkszustand_laden = False
        Else
            Exit Sub
        End If
    End Sub

    Private Sub MonitorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonitorToolStripMenuItem.Click
        ' The panel's visibility also gates INtoMonitor and OUTtoMonitor, which write nothing
        ' while it is hidden.
        My.Settings.monitor = MonitorToolStripMenuItem.Checked
        MonitorPanel.Visible = MonitorToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' One signature serves both INtoMonitor and ToKeylist when they re-invoke themselves on the UI
    ''' thread.
    ''' </summary>
    Public Delegate Sub MonitorTextCallback(ByVal protokoll As String)

    Private Sub INtoMonitor(ByVal protokoll As String)
        If MonitorPanel.Visible Then
            If tb_Monitor.InvokeRequired Then
                Dim d As New MonitorTextCallback(AddressOf INtoMonitor)
                Me.Invoke(d, New Object() {protokoll})
            Else
                ' The first character is a marker, so protokoll must not be empty. "." suppresses
                ' the line, "%" labels it Q and "$" labels it A. Any other marker leaves type at
                ' its default Char. For example, "%1234" becomes time, tab, "INQ:", tab, "1234".
                If Not protokoll.Substring(0, 1) = "." Then
                    Dim eingang As String = protokoll.Substring(0, 1)
                    Dim type As Char
                    Select Case eingang
                        Case "%" : type = "Q"
                        Case "$" : type = "A"
                    End Select
                    tb_Monitor.Text += CStr(TimeOfDay) + vbTab + "IN" + type & ":" + vbTab + protokoll.Substring(1) + vbNewLine
                    ' Moving the caret to the end and scrolling keeps the newest line visible.
                    tb_Monitor.SelectionStart = tb_Monitor.Text.Length
                    tb_Monitor.ScrollToCaret()
                End If
            End If
        End If
    End Sub

    Private Sub ToKeylist(ByVal protokoll As String)
        If keylistbox.InvokeRequired Then
            Dim d As New MonitorTextCallback(AddressOf ToKeylist)
            Me.Invoke(d, New Object() {protokoll})
        Else
            ' The four characters after the marker are appended to lastkey. The next line then
            ' needs at least eight characters in lastkey.
            lastkey += protokoll.Substring(1, 4)

            ' Reverses the order of the first four character pairs. For example, "11223344"
            ' becomes "44332211".
            Dim subs As String = lastkey.Substring(6, 2) + lastkey.Substring(4, 2) + lastkey.Substring(2, 2) + lastkey.Substring(0, 2)

            'neuen key zur liste hinzufügen
            If Not dialog_read_keym.mykeys.Contains(subs) Then
                Dim key As New tkey_m(subs, "default")
                dialog_read_keym.mykeys.Add(key, subs)
                keylistbox.Items.Add(key)
            End If

            ' lastkey is cleared and the next read command is sent only after the key has been
            ' handled.
            lastkey = ""
            SerialPort_senden(" A1" + leseras)
        End If
    End Sub

    Public Sub OUTtoMonitor(ByVal protokoll As String)
        If MonitorPanel.Visible Then
            ' Unlike INtoMonitor, this runs without thread marshalling, so it must be called on
            ' the UI thread.
            If Not protokoll.Substring(0, 1) = "(" And Not protokoll.Substring(0, 1) = "." Then 'kuckt ob es einen Befehl zur Kodierung oder zum Kalibrieren enthält
                tb_Monitor.Text += CStr(TimeOfDay) + vbTab + "OUT:" + vbTab + protokoll.Substring(1) + vbNewLine
                tb_Monitor.SelectionStart = tb_Monitor.Text.Length
                tb_Monitor.ScrollToCaret()
                ' DoEvents lets the monitor repaint while long send sequences are still running.
                Application.DoEvents()
            End If
        End If
    End Sub

    Private Sub b_loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_loeschen.Click
        tb_Monitor.Clear()

    End Sub

    Private Sub GrundzustandLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrundzustandLadenToolStripMenuItem.Click
        If MessageBox.Show(set_string(1064, "Wollen Sie alle Parameter und Daten zurücksetzen?"), set_string(1065, "Achtung"), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly) = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            ' Level 3 nodes hold devices, and their project sits two levels higher.
            If TreeView1.SelectedNode.Level = 3 Then
                Dim device As obdavio_device = TreeView1.SelectedNode.Tag
                Dim myproject As obdavio_project = TreeView1.SelectedNode.Parent.Parent.Tag
                ' Unselected storage is not reset. The device is only shown.
                If device.o_stoarage.selected Then
                    ' Before its data is wiped, the device's serial number is removed from the key
                    ' list that matches its type.
                    If device.ToString.Contains("ipakl") Then
                        For Each key As KeyRecord In device.myprojekt.AC_Keylist
                            key.deregister(device.serialnumber)
                        Next
                    End If

                    If device.ToString.Contains("tLeser_M") Then
                        For Each key As tkey_m In myproject.AC_M_Keylist
                            key.deregister(device.serialnumber)
                        Next
                    End If

                    Dim i As Integer

                    ' Ami11603Device clears the fixed slots 0 to 34. Other devices clear 0 through
                    ' min(sides, 8) inclusive, so sides = 2 clears slots 0, 1 and 2.
                    If device.ToString.Contains("Ami11603Device") Then
                        For i = 0 To 34
                            device.o_stoarage.c_eepromvalues(i).Clear()
                        Next
                    Else
                        For i = 0 To CInt(Math.Min(CInt(device.o_stoarage.sides), 8))
                            device.o_stoarage.c_eepromvalues(i).Clear()
                        Next
                    End If

                    ' This loop runs for every device type, after the type-specific loop above.
                    For i = 0 To CInt(Math.Min(CInt(device.o_stoarage.sides), 8))
                        device.o_stoarage.c_eepromvalues(i).Clear()
                    Next
                    If Not (device.o_stoarage2 Is Nothing) Then
                        For i = 0 To CInt(Math.Min(CInt(device.o_stoarage2.sides), 8))
                            device.o_stoarage2.c_eepromvalues(i).Clear()
                        Next
                        device.o_stoarage2.Status = "e"
                    End If

                    device.standard()

                    device.serialnumber = device.serialnumber
                    device.o_stoarage.Status = "e"

                    ' Closing and redisplaying an open window makes it show the reset values.
                    If device.is_visible Then
                        device.myfenster.Close()
                        device.display(myproject)
                    End If
                Else
                    device.display(TreeView1.SelectedNode.Parent.Parent.Tag)
                End If
            Else
                MessageBox.Show(set_string(468, "Bitte Gerät im Gerätebaum markieren"))
            End If
        Catch ex As Exception
            MessageBox.Show(set_string(1066, "Der Grundzustand kann bei diesem Gerät nicht geladen werden"))
        End Try
        ' Brings the main form back to the front after the message boxes.
        Activate()
    End Sub


    Private Sub BenutzerspezifischeSpracheToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BenutzerspezifischeSpracheToolStripMenuItem.Click
        ' Acts only when the item is not yet checked. The setting is saved before restarting so
        ' the new process reads it.
        If Not BenutzerspezifischeSpracheToolStripMenuItem.Checked Then
            My.Settings.languser = True
            My.Settings.Save()
            Application.Restart()
            ' If the form was disposed during Restart, End terminates the remaining process.
            If IsDisposed Then End
        End If
    End Sub

    Private Sub KurzmitteilungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KurzmitteilungenToolStripMenuItem.Click
        ' Shown modally, so the main form waits until the dialog closes.
        dialog_send_sms.ShowDialog()

    End Sub

End Class
