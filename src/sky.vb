' Provides a clickable, capsule-shaped key control for the sky dialog and the SkyDevice class that
' opens that dialog. Each key places itself on the dialog's Panel1 and sizes itself from the
' dialog's Scale. Its index decides both its tooltip text and its click action. Clicks are ignored
' while form_main.tastendialog is set, and index 3 sets that flag before it opens its non-modal
' settings dialog. SkyDevice chooses its name, storage layout and default files from its type
' number, and it loads storage from the device before its window is shown.
Imports System.Xml.Serialization

Partial Public Class dialog_sky
    Inherits System.Windows.Forms.Form

    Partial Public Class skystaste
        Inherits Control

        Public GridX As Short
        Public GridY As Short
        Public i_byte As Short
        Public myname As String = ""
        Private index As Short
        Private mywindow As dialog_sky
        Private _graphics As Graphics
        Private toolTip1 As New ToolTip()
        Public isclicked As Boolean = False


        ''' <summary>
        ''' The control is Scale*18 wide and Scale*5 high, a little larger than the Scale*14 by
        ''' Scale*4 capsule that drawme paints.
        ''' </summary>
        Public Sub New(ByVal l_index As Short, ByVal l_x As Short, ByVal l_y As Short, ByVal l_f As Single, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_sky)

            GridX = l_x
            GridY = l_y
            i_byte = l_i_byte
            mywindow = l_mywindow

            Top = GridY
            Left = GridX
            Height = CInt(mywindow.Scale * 5)
            Width = CInt(mywindow.Scale * 18)
            Cursor = Cursors.Hand
            BackColor = Color.LightGray
            index = l_index
            addtooltip()

            _graphics = Me.CreateGraphics()

            mywindow.Panel1.Controls.Add(Me)

            AddHandler Me.Paint, AddressOf drawme
            AddHandler Me.Click, AddressOf myClick

        End Sub

        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)

            ' While any key dialog is open, clicks on every key are ignored.
            If form_main.tastendialog Then Exit Sub

            ' The key is repainted as pressed before the dialog or message box appears. After case
            ' 3 returns, isclicked stays set.
            isclicked = True
            Refresh()

            Select Case index
                Case 3

                    form_main.tastendialog = True

                    Dim l_dialog As New dialog_ecoos_taste(Me, mywindow.myowner)
                    l_dialog.Text = myname
                    l_dialog.StartPosition = FormStartPosition.CenterScreen
                    l_dialog.Show(mywindow)

                Case 2

                    ' MessageBox.Show blocks until the box is closed, so the key returns to
                    ' unpressed only after the user confirms.
                    System.Windows.Forms.MessageBox.Show(set_string(414, "Bildtaste"), set_string(1038, "Sky Taste 2"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
                    isclicked = False
                    Refresh()
                    addtooltip()

                Case 1

                    System.Windows.Forms.MessageBox.Show(set_string(324, "Ruftonabschaltung"), set_string(1039, "Sky Taste 3"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
                    isclicked = False
                    Refresh()
                    addtooltip()
            End Select

        End Sub

        Public Sub addtooltip()

            Select Case index

                Case 3

                    ' When bit 2 of byte 13 is set, the "Licht" text is used and the two-bit
                    ' selection below is skipped.
                    If mywindow.myowner.o_stoarage.get_bit(0, CStr(13), 2) Then
                        toolTip1.SetToolTip(Me, set_string(196, "Licht"))
                    Else

                        ' The value that Bin2Dec makes from get_bits(0, "13", 5, 2) picks one of
                        ' four texts. For 2 and 3, a number read from byte 3 is appended, so a
                        ' result of 2 gives "Rufumleitung SN: " followed by that number.
                        Select Case Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, CStr(13), 5, 2))
                            Case 0
                                toolTip1.SetToolTip(Me, set_string(134, "Steuerfunktion 8"))
                            Case 1
                                toolTip1.SetToolTip(Me, set_string(135, "Türmatik"))
                            Case 2
                                toolTip1.SetToolTip(Me, set_string(326, "Rufumleitung SN: ") & CStr(Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, CStr(3), 3, 20))))
                            Case 3
                                toolTip1.SetToolTip(Me, set_string(417, "Internruf 1 SN: ") & CStr(Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, CStr(3), 3, 20))))
                        End Select

                    End If

                Case 2
                    toolTip1.SetToolTip(Me, set_string(414, "Bildtaste"))

                Case 1
                    toolTip1.SetToolTip(Me, set_string(324, "Ruftonabschaltung"))
            End Select

            toolTip1.Active = True

        End Sub

        ''' <summary>
        ''' Releases the Graphics object that the constructor created with CreateGraphics.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _graphics IsNot Nothing Then
                _graphics.Dispose()
                _graphics = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

            Dim _graphics As Graphics = e.Graphics

            ' When the key is not pressed, the fill is LightGray like the background, so only the
            ' outline stands out.
            _graphics.Clear(Color.LightGray)

            Dim mybrush As Brush
            If isclicked Then
                mybrush = Brushes.Gray
            Else
                mybrush = Brushes.LightGray
            End If

            ' The left half-circle sweeps 180 degrees from 90, the rectangle spans Scale*2 to
            ' Scale*12, and the right half-circle sweeps from 270. With Scale = 2, this gives a 28
            ' by 8 capsule.
            _graphics.FillPie(mybrush, 0, 0, mywindow.Scale * 4, mywindow.Scale * 4, 90, 180)
            _graphics.FillRectangle(mybrush, mywindow.Scale * 2, 0, mywindow.Scale * 10, mywindow.Scale * 4)
            _graphics.FillPie(mybrush, mywindow.Scale * 10, 0, mywindow.Scale * 4, mywindow.Scale * 4, 270, 180)

            ' The outline follows the fill: two arcs plus top and bottom lines joining them at
            ' Scale*2 and Scale*12.
            _graphics.DrawArc(mywindow.mypen, 0, 0, mywindow.Scale * 4, mywindow.Scale * 4, 90, 180)
            _graphics.DrawLine(mywindow.mypen, mywindow.Scale * 2, 0, mywindow.Scale * 12, 0)
            _graphics.DrawLine(mywindow.mypen, mywindow.Scale * 2, mywindow.Scale * 4, mywindow.Scale * 12, mywindow.Scale * 4)
            _graphics.DrawArc(mywindow.mypen, mywindow.Scale * 10, 0, mywindow.Scale * 4, mywindow.Scale * 4, 270, 180)

        End Sub

    End Class

End Class

<Serializable()> Public Class SkyDevice
    Inherits ecoos

    Public mytyp As Short

    ''' <summary>
    ''' new SkyDevice(...)
    ''' </summary>
    ''' <param name="olddevice"></param>
    ''' <param name="typ">2220 = sky 1; 2221 = sky 2</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal olddevice As obdavio_device, Optional ByVal typ As Short = 2220)
        ' Any typ other than 2220 or 2221 leaves s_name unchanged, but it still gets the storage
        ' changes below.
        MyBase.New(olddevice, "0", "2210")
        Select Case typ
            Case 2220
                s_name = "IVW2220 (Sky):"
            Case 2221
                s_name = "IVW2221 (Sky):"
        End Select
        mytyp = typ

        If typ <> 2220 Then

            'Bei sky2 und 3 kein 1.,2. Haus und kein 1. Sektor vorhanden, mußverankert werden
            o_stoarage.lenght1 = 255
            o_stoarage.lenght2 = 255
            o_stoarage.sides = 3

        End If
    End Sub

    ''' <summary>
    ''' myowner is set before the form is shown, and the window is shown and kept in myfenster only
    ''' after storage is ready. If loading from the device fails, the form is disposed and False is
    ''' returned.
    ''' </summary>
    Public Overrides Function show_me() As Boolean
        Dim l_form As New dialog_sky
        l_form.myowner = Me
        set_mdi_client(l_form)

        If Not o_stoarage.selected Then
            If Not o_stoarage.load_from_device() Then
                l_form.Dispose()
                Return False
            End If
        End If

        l_form.Show()
        myfenster = l_form
        Return True
    End Function

    Public Overrides Sub standard()

        ' mytyp picks the default files. For 2221, one sky2221 file and three skyline2 files are
        ' passed, with "leer" in the remaining slots. Any other mytyp loads nothing.
        Select Case mytyp
            Case 2220
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\SKY\sky.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 2221
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\SKY\sky2221.eep", Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\skyline2.eep", Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\skyline2.eep", Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\skyline2.eep", "leer", "leer", "leer", "leer", "leer", "leer")
        End Select

    End Sub

End Class
