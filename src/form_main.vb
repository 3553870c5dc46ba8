' Declares the designer-maintained half of the main window, a Windows Forms form. It holds the
' menu, tab pages, check boxes, text boxes, a serial port component, a web browser and a monitor
' panel, along with a few state fields. Each control is declared WithEvents, so a handler written
' with a Handles clause is bound to it when the field is assigned. Dispose releases the component
' container before handing off to the base form.
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class form_main
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The designer writes these fields and expects them to keep their exact names and types.
    ''' Renaming or retyping one by hand breaks the generated initialization and every Handles
    ''' clause that refers to it.
    ''' </summary>
    Friend WithEvents Hauptmenu As MenuStrip
    Friend WithEvents AktionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' WithEvents lets handlers subscribe to this port's events. SerialPort raises DataReceived on
    ''' a worker thread, so a handler has to marshal back to the UI thread before touching any
    ''' control here.
    ''' </summary>
    Friend WithEvents SP_Bus As SerialPort
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents CheckBox16 As CheckBox
    Friend WithEvents CheckBox17 As CheckBox
    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents Label12 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents CheckBox25 As CheckBox
    Friend WithEvents CheckBox26 As CheckBox
    Friend WithEvents CheckBox27 As CheckBox
    Friend WithEvents CheckBox28 As CheckBox
    Friend WithEvents CheckBox29 As CheckBox
    Friend WithEvents CheckBox30 As CheckBox
    Friend WithEvents CheckBox31 As CheckBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents CheckBox32 As CheckBox
    Friend WithEvents CheckBox33 As CheckBox
    Friend WithEvents CheckBox34 As CheckBox
    Friend WithEvents CheckBox35 As CheckBox
    Friend WithEvents CheckBox36 As CheckBox
    Friend WithEvents CheckBox37 As CheckBox
    Friend WithEvents CheckBox38 As CheckBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents CheckBox42 As CheckBox
    Friend WithEvents CheckBox43 As CheckBox
    Friend WithEvents CheckBox44 As CheckBox
    Friend WithEvents Button2 As Button
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents EEPROMSpeichernToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AusgewähltesGerätToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AlleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuProjekte As ToolStripMenuItem
    Friend WithEvents MenuProjeteOeffnen As ToolStripMenuItem
    Friend WithEvents MenuProjekteNeu As ToolStripMenuItem
    Friend WithEvents MenuProjekteSpeichern As ToolStripMenuItem
    Friend WithEvents MenuProjekteEntfernen As ToolStripMenuItem
    Friend WithEvents GeräteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GeraeteSuchenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OptionenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpeichernUnterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AktualisierenToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AlleGeräteEEPROMsVollständigÜbertragenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VollständigÜbertragenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    ''' <summary>
    ''' Hosts an embedded browser control inside the form layout.
    ''' </summary>
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents MonitorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MonitorPanel As TableLayoutPanel
    ''' <summary>
    ''' Text box inside the monitor panel.
    ''' </summary>
    Friend WithEvents tb_Monitor As TextBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents b_loeschen As Button
    Friend WithEvents Splitter3 As Splitter
    Friend WithEvents GrundzustandLadenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AlleGeräteEEPROMsAuslesenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BenutzerspezifischeSpracheToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KurzmitteilungenToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Both flags are compile-time constants set to False. Any code branching on them is fixed when
    ''' the program is built and cannot be switched at run time.
    ''' </summary>
    Public Const configobeta As Boolean = False
    Public Const tkmibsbeta As Boolean = False

    ''' <summary>
    ''' A Short holds values from -32768 to 32767. Any numbering stored here has to stay in that
    ''' range or the assignment overflows.
    ''' </summary>
    Dim i_tree_nummer As Short
    Public s_geraeteart As String
    Dim s_RecDmy As String
    Dim b_TraceOk As Boolean
    ''' <summary>
    ''' Public string, so any code holding the form can read or replace its contents. It starts as
    ''' Nothing, not as an empty string.
    ''' </summary>
    Public s_QBuf As String
    ''' <summary>
    ''' Stays Nothing until assigned. Code that reads it has to handle that case.
    ''' </summary>
    Public akt_device As obdavio_device

    ''' <summary>
    ''' Public flags and buffers default to False and Nothing when the form is created.
    ''' </summary>
    Public b_QOk As Boolean
    Dim s_RecBuf As String
    Dim b_RecOk As Boolean
    ''' <summary>
    ''' A public reference to a tree node. It is Nothing until something assigns it, and the node
    ''' still belongs to whatever tree holds it.
    ''' </summary>
    Public aktNode As TreeNode
    Dim akt_project As obdavio_project
    Public s_psisw As String

    ''' <summary>
    ''' Private counterpart to aktNode. Only this class can change it, and it is also Nothing until
    ''' set.
    ''' </summary>
    Private lastselectednode As TreeNode
    ''' <summary>
    ''' Declared without a New, so the field holds Nothing until a list box is assigned. Its
    ''' reference can be replaced from outside the form.
    ''' </summary>
    Public keylistbox As ListBox

    ''' <summary>
    ''' Integer field that starts at 0.
    ''' </summary>
    Dim mysmsid As Integer

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when the form has no container-managed components. When
        ' disposing is False, the call comes from finalization and managed objects must not be
        ' touched, so both checks guard the call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, whatever the branch above did. The base form disposes its child controls
        ' and releases its window handle here.
        MyBase.Dispose(disposing)
    End Sub

End Class
