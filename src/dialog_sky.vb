Imports Microsoft.VisualBasic
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dialog_sky
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the controls of a designer-generated Windows Forms dialog as Friend WithEvents
    ''' fields. Handlers elsewhere in this partial class can bind to their events through Handles
    ''' clauses. Friend access also lets other code in the same assembly read or change them.
    ''' Besides the controls, the class holds two fields: a Public ecoos reference that must be set
    ''' before use, and a private Int16.
    ''' </summary>
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires both when the user clicks the box and when code assigns Checked. Code
    ''' that sets Checked on CheckBox1 through CheckBox8 must therefore expect any Handles-bound
    ''' handler to run as well.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Rufton_cb1 through Rufton_cb8 are WithEvents fields. Assigning a new instance to one of them
    ''' moves every Handles-bound handler from the old object to the new one, and assigning Nothing
    ''' detaches those handlers.
    ''' </summary>
    Friend WithEvents Rufton_cb1 As CymeLin.rufton_cb
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Rufton_cb2 As CymeLin.rufton_cb
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Rufton_cb3 As CymeLin.rufton_cb
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Rufton_cb4 As CymeLin.rufton_cb
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Rufton_cb5 As CymeLin.rufton_cb
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Rufton_cb6 As CymeLin.rufton_cb
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Rufton_cb7 As CymeLin.rufton_cb
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Rufton_cb8 As CymeLin.rufton_cb
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents As_combobox4 As CymeLin.as_combobox
    Friend WithEvents As_combobox5 As CymeLin.as_combobox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' TrackBar keeps Value within Minimum to Maximum. Assigning a Value outside that range raises
    ''' ArgumentOutOfRangeException, so code must set the range before the value.
    ''' </summary>
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Seriennummer21 As CymeLin.seriennummer
    Friend WithEvents cb_etagenvideof_aktivieren As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Since these buttons are Friend, any code in the assembly can change them, not only this
    ''' form. Like every control here, they may only be touched on the thread that created the form.
    ''' </summary>
    Friend WithEvents b_sms As System.Windows.Forms.Button
    Friend WithEvents Fvm1000Button As System.Windows.Forms.Button

	''' <summary>
	''' The field is Public and stays Nothing until assigned, so code reading it must not run before
	''' it is set.
	''' </summary>
	Public myowner As ecoos

	''' <summary>
	''' Int16 holds only -32768 to 32767. With Visual Basic's default integer overflow checking,
	''' assigning a larger value raises OverflowException.
	''' </summary>
	Private kennung As Int16

End Class
