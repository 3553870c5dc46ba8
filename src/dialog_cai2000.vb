' Designer part of a dialog form that declares three group comboboxes with their labels, plus
' shared drawing and state fields, and releases its designer components on disposal; the
' constructor builds the controls through InitializeComponent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dialog_cai2000
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cb_gruppe3 As CymeLin.as_combobox
    Friend WithEvents cb_gruppe2 As CymeLin.as_combobox
    Friend WithEvents cb_gruppe1 As CymeLin.as_combobox
    Friend WithEvents l_gruppe3 As System.Windows.Forms.Label
    Friend WithEvents l_gruppe2 As System.Windows.Forms.Label
    Friend WithEvents l_gruppe1 As System.Windows.Forms.Label

    'Variablen
    Public myowner As ecoos
    Public mypen As New System.Drawing.Pen(Brushes.Gray, 1)
    Private kennung As Short
    Protected skytasten As New Collection
    Public ScaleFactor As Single = 2.0F
    ''' <summary>
    ''' VB array bounds are inclusive, so this is an 11 by 7 grid of controls, and ir_controls below
    ''' is 11 by 3.
    ''' </summary>
    Protected stfkt_controls(10, 6) As Control
    Protected ir_controls(10, 2) As Control
    Dim nopaint = False
    Dim vmtasten As New Collection

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
