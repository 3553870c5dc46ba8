Partial Public NotInheritable Class AboutBox1


    ''' <summary>
    ''' Runs once when the form loads and fills every label through set_string, which takes a number
    ''' and German fallback text, then overrides parts of that per edition in My.Settings.version.
    ''' </summary>
    Private Sub AboutBox1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        l_hotline.Text = set_string(1143, "Hotline 0 12 34 - 567 89 00")


        LabelCompanyName.Text = set_string(3, "Firma")
        LabelCopyright.Text = set_string(5, "Copyright")
        LabelVersion.Text = set_string(4, "Version")
        ok.Text = set_string(2, "Schließen")

        ' For other values, the company label keeps its translated text and the title stays
        ' "AboutBox1".
        Select Case My.Settings.version
            Case 1 'Configo
                ' Takes the company name from the assembly attributes instead of the translated
                ' text.
                LabelCompanyName.Text = My.Application.Info.CompanyName
                Text = set_string(1088, "Info über Configo")
            Case 2 'BELSAVEX
                Text = set_string(1089, "Info über BELSAVEX Inbetriebnahme-Software")
                ' For any other language, the background image set in the designer stays.
                Select Case My.Settings.lang
                    Case "de"
                        Me.BackgroundImage = My.Resources.Infobox_BELSAVEX
                    Case "en"
                        Me.BackgroundImage = My.Resources.Infobox_BELSAVEX_EN
                End Select

                ' The doubled ampersand shows as one "&", since a single one would mark a mnemonic
                ' key.
                LabelCompanyName.Text = "Musterfirma GmbH && Co. KG"
                'Download wegnehmen, Hotline weg
                l_hotline.Visible = False
                Link_Download.Visible = False
                ' Each label moves 45 pixels down, so one at Y = 100 ends at Y = 145.
                LabelCompanyName.Location = New Point(LabelCompanyName.Location.X, LabelCompanyName.Location.Y + 45)
                LabelCopyright.Location = New Point(LabelCopyright.Location.X, LabelCopyright.Location.Y + 45)
                LabelVersion.Location = New Point(LabelVersion.Location.X, LabelVersion.Location.Y + 45)
            ' Reuses title text 1088 and hides the same two controls as case 2, but leaves the
            ' labels where they are.
            Case 3
                Text = set_string(1088, "Info über Configo")
                LabelCompanyName.Text = "Beispielbau AG"
                'Download wegnehmen, Hotline weg
                l_hotline.Visible = False
                Link_Download.Visible = False
        End Select

        LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString())
        LabelCopyright.Text = My.Application.Info.Copyright
        ' "offline" means no device is connected; the label then keeps its empty designer text.
        If form_main.s_psiname <> "offline" Then Lbl_psi.Text = form_main.s_psiname & set_string(270, ", Seriennummer: ") & form_main.s_psisn & set_string(271, " an ") & form_main.SP_Bus.PortName & set_string(272, ", Softwarestand: ") & form_main.s_psisw
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so only ok_Click reacts to the button shown here.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first, because the Load handler writes to the controls it
    ''' creates.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist vom Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub LabelVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelVersion.Click

    End Sub

    Private Sub LabelCopyright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelCopyright.Click

    End Sub

    Private Sub l_hotline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_hotline.Click

    End Sub

    Private Sub Link_Download_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_Download.LinkClicked
        ' Passing the address to Process.Start opens it in the default browser.
        System.Diagnostics.Process.Start("http://www.hersteller.example/downloads/Software_Konfiguratoren.php")
    End Sub
End Class
