''' <summary>
''' Dialog of a TCU3 (myowner is a TcuDevice2): the layout and settings of dialog_tcu, plus the key
''' test and the number of key modules (TCKE3 pages).
''' </summary>
Public Class dialog_tcu3
    Inherits dialog_tcu

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' dialog_tcu has its sizes already scaled to the font when it is created; the ones set here
        ' (for a 6 x 13 font) need the same factor.
        Dim faktor As New SizeF(CurrentAutoScaleDimensions.Width / 6.0!, CurrentAutoScaleDimensions.Height / 13.0!)
        Testmodus.Scale(faktor)
        Label10.Scale(faktor)
        Label11.Scale(faktor)
        cbox_module.Scale(faktor)
        ClientSize = New Size(ClientSize.Width * faktor.Width, ClientSize.Height * faktor.Height)
        ' They lie over dialog_tcu's controls, as in a form of their own (Label10 touches cb_geraetepar6).
        For Each c As Control In New Control() {Testmodus, Label10, Label11, cbox_module}
            c.BringToFront()
        Next
    End Sub
    ''' <summary>
    ''' A bell button of the matrix on page theside; i, j are its row and column, f the scale.
    ''' dialog_tcke3.klingeltaste_tcke3 builds on it for the pages of the key modules.
    ''' </summary>
    Public Class klingeltaste_tcu
        Inherits klingeltaste
        Public i, j As Int16
        Public f As Single = 7.5
        Private mytcu3window As dialog_tcu3

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal l_x As Int16, ByVal l_y As Int16, ByVal l_i As Int16, ByVal l_j As Int16,
                       ByVal l_i_byte As Int16, ByVal thename As String, ByVal l_mywindow As dialog_tcu3)
            MyBase.New()
            i = l_i : j = l_j : Me.Cursor = Cursors.Hand : Me.BackColor = Color.White
            mytcu3window = l_mywindow
            f = mytcu3window.DrawScale
            If mytcu3window.myowner.myklingeltastenbezeichnungen Is Nothing Then
                mytcu3window.myowner.myklingeltastenbezeichnungen = New Collection
            End If
            myklingeltastenbezeichnungen = mytcu3window.myowner.myklingeltastenbezeichnungen
            i_byte = l_i_byte
            theside = 0
            Me.Left = f * l_x + 1 : Me.Top = f * l_y : Me.Width = f * 4 : Me.Height = f * 3
            myeeprom = mytcu3window.myowner.o_stoarage
            myname = thename
            AddHandler Me.Click, AddressOf myClick
            AddHandler Me.Paint, AddressOf drawme
            mytcu3window.Panel1.Controls.Add(Me)
        End Sub
        Protected Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            opendialog()
        End Sub
        ''' <summary>
        ''' Opens the bell editor for this button; only one key dialog at a time.
        ''' </summary>
        Public Overridable Sub opendialog()
            If form_main.tastendialog = False Then
                form_main.tastendialog = True
                isclicked = True
                Me.Refresh()
                Dim mypes As New dialog_pes_klingel(Me)
                mypes.dooropen = True : mypes.myside = theside : mypes.Text = myname
                mypes.speicher = myeeprom : mypes.startbyte = i_byte
                mypes.Show(mytcu3window)
            End If
        End Sub
        ''' <summary>
        ''' Yellow while its editor is open (isclicked), white otherwise.
        ''' </summary>
        Protected Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim mycolor As Color = Color.White
            If isclicked Then mycolor = Color.Yellow
            g.Clear(Color.DarkGray)
            Using mybrush As New SolidBrush(mycolor), linepen As New Pen(mycolor, 1)
                g.FillEllipse(mybrush, 0, 0, f, f)
                g.FillEllipse(mybrush, f * 2, f * 2, f, f)
                g.DrawLine(linepen, f, f, f * 2, f * 2)
                g.DrawLine(linepen, f * 2, f, f * 2, f * 2)
            End Using
        End Sub
    End Class

    Protected Overrides Function neue_klingeltaste(ByVal l_x As Short, ByVal l_y As Short, ByVal l_i As Short, ByVal l_j As Short, ByVal l_i_byte As Short, ByVal thename As String) As klingeltaste
        Return New klingeltaste_tcu(l_x, l_y, l_i, l_j, l_i_byte, thename, Me)
    End Function

    ''' <summary>
    ''' The texts of the added controls are set before dialog_tcu's Load, the module count after it.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Label10.Text = set_string(943, "ermöglicht die Bestimmung: an welchen Klemmpunkten ist die Klingeltaste angeschlossen?")
        Label11.Text = set_string(1441, "Modul")
        Testmodus.Text = set_string(857, "Tastenprüfmodus starten")
        MyBase.OnLoad(e)
        ' The number of key modules (TCKE3 pages) is fixed by the device once it has been read out.
        cbox_module.SelectedIndex = myowner.childs.Count
        cbox_module.Enabled = Not myowner.ausgelesen
    End Sub

    Private Sub cbox_module_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_module.SelectedIndexChanged
        If cbox_module.SelectedIndex <> myowner.childs.Count Then
            myowner.childs_anzahl_festlegen(cbox_module.SelectedIndex)
            form_main.UpdateTree(False)
        End If
    End Sub

    ''' <summary>
    ''' Key test: the bus port is handed to dialog_tastenpruefmodus, which asks the device
    ''' (" 6" + serial + "CC") for the next key pressed, and is given back to form_main afterwards.
    ''' </summary>
    Public Sub testmodus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Testmodus.Click
        If form_main.SP_Bus.IsOpen Then
            Dim myport As String = form_main.SP_Bus.PortName
            Call form_main.offline()
            Dim mytest As New dialog_tastenpruefmodus
            mytest.myowner = Me
            mytest.SP_Testing.PortName = myport
            Try
                mytest.SP_Testing.Open()
                mytest.ShowDialog()
            Catch ex As Exception
                MessageBox.Show(set_string(428, "Übertragungsfehler"))
            End Try
            If mytest.SP_Testing.IsOpen Then mytest.SP_Testing.Close()
            Call form_main.online(False)
            If mytest.DialogResult = System.Windows.Forms.DialogResult.OK Then
                MessageBox.Show(set_string(403, "Taste <") & mytest.tastenprotokoll & ">", set_string(857, "Tastenprüfmodus starten"))
            End If
        Else
            MessageBox.Show(set_string(799, "Funktion nur im Online Modus möglich!"))
        End If
    End Sub
End Class
