Imports Microsoft.Win32

''' <summary>
''' Gates start-up behind an activation code tied to a serial number. On load it sets captions,
''' calls anwendung_laeuft, picks a background from My.Settings, and checks SN and key stored under
''' HKLM Software\OBDAVIO\Konfig\PSI: a match shows the form at reduced height and a 3-second timer
''' then opens form_main, otherwise the code-entry controls appear. OK checks form_main.s_psisn
''' after a one-second online/offline cycle (zero means no interface), and check_key rebuilds the
''' code by mapping the first ten digits of serial times a constant onto a ten-character table. Only
''' a match fills s_psisn and s_fkey, which OK then saves.
''' </summary>
Public Class StartInfo
    Dim s_psisn As String
    Dim s_fkey As String

    Private Sub b_demo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_demo.Click

        If dialog_register_info.ShowDialog = DialogResult.OK Then
            Me.Hide()
            form_main.demo = True
            form_main.ShowDialog()
        End If
    End Sub

    Private Sub b_reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_reg.Click
        If dialog_register_info.ShowDialog = DialogResult.OK Then
            register.ShowDialog()
        End If
    End Sub

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        Select Case key_ok()
            Case 0
                Dim sys_reg_key As RegistryKey

                sys_reg_key = Registry.LocalMachine.CreateSubKey("Software\OBDAVIO\Konfig\PSI")
                sys_reg_key.SetValue("SN", s_psisn)
                sys_reg_key.SetValue("key", s_fkey)
                sys_reg_key.Close()

                MessageBox.Show(set_string(603, "Das Programm wurde erfolgreich freigeschaltet"))
                Me.Hide()
                form_main.ShowDialog()
            Case 1
                MessageBox.Show(set_string(604, "Der eingegebene Freischaltcode ist nicht korrekt"))
            Case 2
                MessageBox.Show(set_string(605, "Kein Interface gefunden. Vergewissern Sie sich bitte, dass ein Interface am PC angeschlossen und mit dem Bus verbunden ist."))
        End Select

    End Sub

    Private Function key_ok() As Integer

        Cursor = Cursors.WaitCursor

        form_main.online(True)
        Threading.Thread.Sleep(1000)
        form_main.offline()
        Cursor = Cursors.Default
        If (form_main.s_psisn = 0) Then
            Return 2
        Else
            Return check_key(form_main.s_psisn, tb_fkey.Text)
        End If

    End Function

    Private Function check_key(ByVal psisn As String, ByVal key As String)
        Dim tab_string As String
        Dim tab As String
        Dim i As Integer
        Dim muell As String

        tab_string = "ahrensburg"
        muell = (CDbl(psisn) * 4194988117.0).ToString("0")
        tab = ""

        For i = 0 To 9
            tab = tab & tab_string.Chars(muell.Substring(i, 1))
        Next

        If String.Equals(tab, key) Then
            s_psisn = psisn
            s_fkey = tab
            Return 0

        Else
            Return 1
        End If


    End Function
    
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Dispose()
        Me.Hide()
        form_main.ShowDialog()
    End Sub

    Private Sub StartInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reg_key As RegistryKey
        Dim result As Object

        b_abbrechen.Text = set_string(8, "Abbrechen")
        b_demo.Text = set_string(104, "Demoversion starten")
        b_ok.Text = set_string(7, "OK")
        b_reg.Text = set_string(105, "Registrieren und Seriennummer auslesen")
        lbl_fkey1.Text = set_string(106, "Freischaltcode:")
        Me.Text = set_string(103, "StartInfo")

        'Anwendung marieren und doppeltstart verhindern
        '----------------------------------------------
        anwendung_laeuft()

        Select Case My.Settings.version
            Case 1
                Me.BackgroundImage = My.Resources.Startbild_Configo
            Case 2
                Select Case My.Settings.lang
                    Case "de"
                        Me.BackgroundImage = My.Resources.Startbild_BELSAVEX
                    Case "en"
                        Me.BackgroundImage = My.Resources.Startbild_BELSAVEX_GB
                End Select
            Case 3
                Me.BackgroundImage = My.Resources.Startbild_koch
        End Select

        reg_key = Registry.LocalMachine.OpenSubKey("Software\OBDAVIO\Konfig\PSI")
        If Not reg_key Is Nothing Then
            result = check_key(reg_key.GetValue("SN"), reg_key.GetValue("key"))

            Select Case result
                Case (0)
                    Me.Height = 366
                    Me.Show()
                    Timer1.Interval = 3000
                    Timer1.Enabled = True
                    Timer1.Start()
                Case (1)
                    lbl_fkey1.Visible = True
                    tb_fkey.Visible = True
                    b_demo.Visible = True
                    b_reg.Visible = True
                    b_ok.Visible = True
                    b_abbrechen.Visible = True
                    tb_fkey.Focus()
            End Select
        Else
            lbl_fkey1.Visible = True
            tb_fkey.Visible = True
            b_demo.Visible = True
            b_reg.Visible = True
            b_ok.Visible = True
            b_abbrechen.Visible = True
            tb_fkey.Focus()
        End If

    End Sub

    Private Sub b_abbrechen_Click(sender As Object, e As EventArgs) Handles b_abbrechen.Click
        Application.Exit()
    End Sub
End Class
