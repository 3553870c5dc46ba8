' Declares the control fields of a Windows Forms dialog, together with the drawing and ownership
' state it keeps and its constructor and disposal logic. Construction runs InitializeComponent,
' and the controls are expected to be built there. The controls fall into groups: panels, combo
' boxes and labels, sixteen each of the internal-call, control and video data fields, four
' redirect fields, and a version group box. Dispose releases the component container and the
' form's pen before the base form cleans up its own controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dialog_e60
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any Handles-bound
    ''' event handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents lautspr1 As System.Windows.Forms.Panel
    Friend WithEvents cbox_asruf As CymeLin.rufton_cb
    Friend WithEvents lautspr2 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cbox_as2ruf As CymeLin.rufton_cb
    Friend WithEvents Label_asklein As System.Windows.Forms.Label
    Friend WithEvents Label_asgroß As System.Windows.Forms.Label
    Friend WithEvents Label_internruf As System.Windows.Forms.Label
    Friend WithEvents Label_etagenruf As System.Windows.Forms.Label
    Friend WithEvents cbox_grenzas As CymeLin.as_combobox
    Friend WithEvents sn_parallel As CymeLin.seriennummer
    Friend WithEvents cb_betriebsled As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_internruf_anzahl As System.Windows.Forms.ComboBox
    Friend WithEvents l_anzahl_i As System.Windows.Forms.Label
    Friend WithEvents l_seriennummer As System.Windows.Forms.Label
    Friend WithEvents l_zeile3_i As System.Windows.Forms.Label
    Friend WithEvents l_zeile2_i As System.Windows.Forms.Label
    Friend WithEvents l_zeile1_i As System.Windows.Forms.Label
    ''' <summary>
    ''' The sixteen internal-call data fields are not declared in numeric order. Declaration order
    ''' has no effect on layout or on event wiring.
    ''' </summary>
    Friend WithEvents TkisV_Internruf_data_field6 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field5 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field4 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field3 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field2 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field1 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field16 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field15 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field14 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field13 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field12 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field11 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field10 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field9 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field8 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents TkisV_Internruf_data_field7 As CymeLin.TKISV_Internruf_data_field
    Friend WithEvents cbox_steuerung_anzahl As System.Windows.Forms.ComboBox
    Friend WithEvents l_anzahl_s As System.Windows.Forms.Label
    Friend WithEvents l_steuerfunktion_s As System.Windows.Forms.Label
    Friend WithEvents l_zeile3_s As System.Windows.Forms.Label
    Friend WithEvents l_zeile2_s As System.Windows.Forms.Label
    Friend WithEvents l_zeile1_s As System.Windows.Forms.Label
    Friend WithEvents TkisV_Steuerung_data_field1 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field16 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field15 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field14 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field13 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field12 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field11 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field10 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field9 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field8 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field7 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field6 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field5 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field4 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field3 As CymeLin.TKISV_Steuerung_data_field
    Friend WithEvents TkisV_Steuerung_data_field2 As CymeLin.TKISV_Steuerung_data_field
    ''' <summary>
    ''' These four redirect fields are typed as TKISV_Internruf_data_field without a namespace
    ''' qualifier, so the type name is resolved through the project namespace or its imports.
    ''' </summary>
    Friend WithEvents TkisV_Rufumleitung_data_field4 As TKISV_Internruf_data_field
    Friend WithEvents TkisV_Rufumleitung_data_field3 As TKISV_Internruf_data_field
    Friend WithEvents TkisV_Rufumleitung_data_field2 As TKISV_Internruf_data_field
    Friend WithEvents TkisV_Rufumleitung_data_field1 As TKISV_Internruf_data_field
    Friend WithEvents cbox_rufumleitung_anzahl As System.Windows.Forms.ComboBox
    Friend WithEvents l_anzahl_r As System.Windows.Forms.Label
    Friend WithEvents l_seriennummer_r As System.Windows.Forms.Label
    Friend WithEvents l_zeile3_r As System.Windows.Forms.Label
    Friend WithEvents l_zeile2_r As System.Windows.Forms.Label
    Friend WithEvents l_zeile1_r As System.Windows.Forms.Label
    Friend WithEvents l_grenz_video_as As System.Windows.Forms.Label
    Friend WithEvents cbox_grenz_vas As CymeLin.as_combobox
    ''' <summary>
    ''' The sixteen video data fields are also declared out of numeric order. Any code that walks
    ''' them by number must name each one explicitly rather than rely on declaration order.
    ''' </summary>
    Friend WithEvents data_video_1 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_10 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_9 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_8 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_7 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_6 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_5 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_4 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_3 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_2 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_16 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_15 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_14 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_13 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_12 As CymeLin.TKISV_Video_data_field
    Friend WithEvents data_video_11 As CymeLin.TKISV_Video_data_field
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents cb_syncLaeutewerk As System.Windows.Forms.CheckBox

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every instance starts with a scale of 2. The field is public, so callers may change it at
    ''' any time after construction.
    ''' </summary>
    Public PenScale As Single = 2
    ''' <summary>
    ''' Holds Nothing until a caller assigns the owning device, so code that reads it must cope with
    ''' an unset value.
    ''' </summary>
    Public myowner As DeviceBase
    ''' <summary>
    ''' Each form creates its own gray pen of width 1, and the form owns it. Dispose releases
    ''' whatever pen this field holds at that moment, so a pen assigned from outside is disposed
    ''' along with the form.
    ''' </summary>
    Public mypen As Pen = New Pen(Brushes.Gray, 1)
    ''' <summary>
    ''' A separate collection is created for each instance, and it is visible to derived forms.
    ''' Microsoft.VisualBasic.Collection indexes from 1, not from 0.
    ''' </summary>
    Protected e60tasten As New Collection

    ''' <summary>
    ''' Control fields hold Nothing until InitializeComponent returns, so no code in the constructor
    ''' should touch them before that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally ensures the base form is still disposed even if releasing the container
        ' or the pen throws.
        Try
            ' Managed resources are released only when disposing is True. When called from a
            ' finalizer, these objects may already have been finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            ' The null check covers the case where a caller has set mypen to Nothing. AndAlso
            ' skips the check entirely when disposing is False.
            If disposing AndAlso mypen IsNot Nothing Then
                mypen.Dispose()
            End If
        Finally
            ' This call runs last in every path and lets the base Form dispose its child controls
            ' and window handle.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
