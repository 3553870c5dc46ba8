' Declares the controls of a Windows Forms dialog and holds an Fbo1100Device owner, a TcuDevice2
' reference and a Collection for the form's own use. The constructor calls InitializeComponent,
' and Dispose releases the component container before the base form's cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dialog_fbo1100
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses, and Friend
    ''' makes them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents cbox_typ As System.Windows.Forms.ComboBox
    Friend WithEvents l_typ As System.Windows.Forms.Label
    Friend WithEvents gb_Version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents gb_Busschleife As System.Windows.Forms.GroupBox
    Friend WithEvents rb_60ohm As System.Windows.Forms.RadioButton
    Friend WithEvents rb_20ohm As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' This is a Public reference field, so it stays Nothing until code outside the constructor
    ''' assigns it.
    ''' </summary>
    Public myowner As Fbo1100Device
    ''' <summary>
    ''' Each dialog instance gets its own empty Collection, and Visual Basic Collection indexes
    ''' start at 1.
    ''' </summary>
    Dim mywahlspeicher As New Collection
    Dim _asiDevice As TcuDevice2

    ''' <summary>
    ''' The WithEvents control fields start as Nothing, so InitializeComponent has to run before
    ''' anything touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even when disposing the container throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed container
            ' is left alone. The null check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
