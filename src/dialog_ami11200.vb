Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dialog_ami11200
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even when disposing the component container
        ' throws, so the window handle and child controls are still released.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then. The container stays Nothing unless the designer added
            ' components that need disposal.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form disposes its child controls, so the control fields below need no
            ' disposal of their own.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Hexfield6 As hexfield
    Friend WithEvents Hexfield7 As hexfield
    Friend WithEvents Hexfield8 As hexfield
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents As_combobox2 As as_combobox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' The four free protocol rows are matched only by the trailing digit. Button b_protokollN,
    ''' label l_FreiesProtokollN and hexfield tb_freiesprotokoll_N must keep the same N when a row
    ''' is renamed or added.
    ''' </summary>
    Friend WithEvents b_protokoll4 As System.Windows.Forms.Button
    Friend WithEvents l_FreiesProtokoll4 As System.Windows.Forms.Label
    Friend WithEvents b_protokoll3 As System.Windows.Forms.Button
    Friend WithEvents l_FreiesProtokoll3 As System.Windows.Forms.Label
    Friend WithEvents b_protokoll2 As System.Windows.Forms.Button
    Friend WithEvents l_FreiesProtokoll2 As System.Windows.Forms.Label
    Friend WithEvents b_protokoll1 As System.Windows.Forms.Button
    Friend WithEvents l_FreiesProtokoll1 As System.Windows.Forms.Label
    Friend WithEvents tb_freiesprotokoll_4 As hexfield
    Friend WithEvents tb_freiesprotokoll_3 As hexfield
    Friend WithEvents tb_freiesprotokoll_2 As hexfield
    Friend WithEvents tb_freiesprotokoll_1 As hexfield
    Friend WithEvents gb_freieProtokolle As System.Windows.Forms.GroupBox
    Friend WithEvents code21 As seriennummer
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents gb_einbauposition As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two combo boxes are the only inputs inside gb_einbauposition, and each has its own
    ''' label.
    ''' </summary>
    Friend WithEvents comb_zeile As System.Windows.Forms.ComboBox
    Friend WithEvents comb_spalte As System.Windows.Forms.ComboBox
    Friend WithEvents l_zeile As System.Windows.Forms.Label
    Friend WithEvents l_spalte As System.Windows.Forms.Label

    ' Beziehung zum Owner für den Datenaustausch
    Public myowner As AmiDevice

    ''' <summary>
    ''' This is a Boolean field, so it is False until some code assigns it.
    ''' </summary>
    Private sortbyname As Boolean

    Private Sub dialog_ami11200_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = set_string(162, "AS Adresse:")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label8.Text = set_string(110, "Bemerkung:")
        gb_einbauposition.Text = set_string(1344, "Einbauposition")
        l_zeile.Text = set_string(1346, "Zeile")
        l_spalte.Text = set_string(1345, "Spalte")

        ' Filling the controls must not leave the storage marked as changed.
        Dim puffer As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        ' Byte 1 holds the AS address; AmiDevice.as_address sets this box while the dialog is open.
        cbox_as.InitializeItems(0, 63, "", -1, False)
        cbox_as.load_my_address(0, 1, myowner.o_stoarage)
        ' Positions 1..16 select list index 0..15; other values leave the box empty.
        If myowner.x_position > 0 And myowner.x_position < 17 Then
            comb_spalte.SelectedIndex = myowner.x_position - 1
        End If
        If myowner.y_position > 0 And myowner.y_position < 17 Then
            comb_zeile.SelectedIndex = myowner.y_position - 1
        End If
        myowner.o_stoarage.Status = puffer
        myowner.o_stoarage.resistent = False

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        gb_version.Text = set_string(4, "Version")
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub

    Private Sub dialog_ami11200_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub comb_spalte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_spalte.SelectedIndexChanged
        myowner.x_position = CByte(comb_spalte.SelectedIndex + 1)
    End Sub

    Private Sub comb_zeile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_zeile.SelectedIndexChanged
        myowner.y_position = CByte(comb_zeile.SelectedIndex + 1)
    End Sub

End Class
