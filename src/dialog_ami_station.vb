''' <summary>
''' Edits one ami_station (myowner): its label, remark, bus address and front-panel grid of columns
''' by rows, drawn on Panel1 as a light-gray plate with one amimodulicon control per slot. Load
''' fills the controls from myowner, and selecting a grid size disposes the old icons so that
''' draw_ami builds a new collection keyed "column x row". That collection keeps the module of any
''' slot whose key already existed and then replaces myowner.mymodule. Each icon is both a drag
''' source and a drop target for modules. Drawing an occupied icon stamps the slot position, station
''' address and grid size onto its module, and free resets those fields to zero.
''' </summary>
Public Class dialog_ami_station
    ' Diese Fenster Beschreibt die Ami Station
    ' in Form ALtGrau Balken, in denen die einzelnen AMI Module einsortiert werden


    Protected rahmen As Int16 = 40
    ''' <summary>
    ''' Gap in pixels between neighbouring slots. Together with rahmen (outer border) and modul
    ''' (slot edge length), it fixes every slot position and the plate size.
    ''' </summary>
    Private mittelteil As Int16 = 30
    Private modul As Int16 = 80
    Public myowner As ami_station
    ''' <summary>
    ''' Load sets this False and draw_ami sets it True. Only then does cbox_as write address changes
    ''' back to the station and its modules.
    ''' </summary>
    Private loaded As Boolean

    Private Sub tb_bemerkung_TextChanged(sender As System.Object, e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' Copied on every keystroke, with no tree refresh.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    ''' <summary>
    ''' The label is stored only when the box loses focus, and then the project tree is rebuilt to
    ''' show it.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(sender As System.Object, e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)

    End Sub

    Private Sub dialog_ami_station_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Int16
        Dim j As Int16

        loaded = False
        Label1.Text = set_string(704, "Bezeichnung:")   'Bezeichnung:
        Label3.Text = set_string(695, "Bemerkung:")   'Bemerkung:
        cbox_frontplatte.Items.Clear()
        ' Builds 54 entries from "1x1" to "6x9". The first number is columns (1 to 6) and the
        ' second is rows (1 to 9).
        For i = 1 To 6
            For j = 1 To 9
                cbox_frontplatte.Items.Add(CStr(i) & "x" & CStr(j))
            Next
        Next

        ' Selecting the station's current size raises SelectedIndexChanged, which is what first
        ' creates the slot icons through draw_ami.
        cbox_frontplatte.SelectedItem = CStr(myowner.spalten) & "x" & CStr(myowner.zeilen)
        ' The address list holds 0 to 63 once, so index and address are equal.
        cbox_as.InitializeItems(0, 63, "", -1, False)
        cbox_as.SelectedIndex = myowner.as_address
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
    End Sub

    Private Sub dialog_ami_station_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Marks the station's dialog as no longer shown.
        myowner.is_visible = False
    End Sub

    Private Sub cbox_frontplatte_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbox_frontplatte.SelectedIndexChanged
        Dim auswahl As String
        Dim teile() As String

        ' "3x4" splits into columns 3 and rows 4.
        auswahl = cbox_frontplatte.SelectedItem.ToString
        teile = auswahl.Split("x"c)

        myowner.spalten = CInt(teile(0))
        myowner.zeilen = CInt(teile(1))
        ' Runs from the last control to the first, because disposing a control removes it from
        ' Panel1.Controls and shifts the later indices.
        For k As Integer = Panel1.Controls.Count - 1 To 0 Step -1
            Panel1.Controls(k).Dispose()
        Next
        Panel1.Controls.Clear()
        ' Panel1 is now empty, so draw_ami rebuilds every icon for the new size.
        draw_ami()
    End Sub

    Private Sub draw_ami()
        Dim m, n As Int16
        Dim mygraphic As Graphics

        ' Border on both sides plus slots plus the gaps between them. With 3 columns: 2*40 + 3*80
        ' + 2*30 = 380 pixels wide. With 4 rows: 80 + 320 + 90 = 490 pixels high.
        m = 2 * rahmen + myowner.spalten * modul + (myowner.spalten - 1) * mittelteil
        n = 2 * rahmen + myowner.zeilen * modul + (myowner.zeilen - 1) * mittelteil

        Panel1.Width = m + 2
        Panel1.Height = n + 2

        ' Paints straight onto the panel surface, so the plate is redrawn on every Paint of the
        ' dialog.
        mygraphic = Panel1.CreateGraphics
        mygraphic.Clear(BackColor)
        mygraphic.FillRectangle(Brushes.LightGray, 0, 0, m, n)    ' Malt die Frontplatte
        mygraphic.Dispose()

        ' Icons are created only when the panel has none, on the first draw or after a size
        ' change. Ordinary repaints keep the existing icons and their modules.
        If Panel1.Controls.Count = 0 Then
            ' Malt die einzelnen Module
            Dim neue_modul As amimodulicon
            Dim bestehende_modul As amimodulicon
            ' Stelle Sicher, das die Collection "innerlich" leer ist

            ' Erstellt ein Neues Modulicon mit keinem besonderm Modul


            Dim index As String

            Dim NewCollection As New Collection
            Dim i, j As Int16
            For i = 1 To myowner.spalten
                For j = 1 To myowner.zeilen
                    index = CStr(i) & "x" & CStr(j)
                    ' The icon constructor adds itself to Panel1. The key matches the "ixj" form
                    ' used by cbox_frontplatte.
                    NewCollection.Add(New amimodulicon("Modul " & index, i, j, modul, Me), index)
                    ' A module moves over only if the old collection had the same key. Modules in
                    ' slots outside the new grid are dropped together with the old collection.
                    If myowner.mymodule.Contains(index) Then
                        bestehende_modul = CType(myowner.mymodule.Item(index), amimodulicon)

                        neue_modul = CType(NewCollection(index), amimodulicon)
                        neue_modul.myamimodul = bestehende_modul.myamimodul
                        neue_modul.addtooltip()

                    End If

                Next j
            Next i
            myowner.mymodule = NewCollection
        End If
        loaded = True

    End Sub
    Private Sub dialog_ami_station_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The plate is drawn through CreateGraphics rather than e.Graphics, so it is redrawn here
        ' on each Paint.
        draw_ami()
    End Sub

    Private Sub cbox_as_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        If loaded Then
            ' The new address goes to the station and to the module of each occupied slot, and
            ' then the tree is refreshed.
            myowner.as_address = CByte(cbox_as.SelectedIndex)

            Dim modulsymbol As amimodulicon
            For Each modulsymbol In myowner.mymodule
                If (modulsymbol.myamimodul IsNot Nothing) Then
                    If Not modulsymbol.myamimodul.as_address = cbox_as.SelectedIndex Then
                        modulsymbol.myamimodul.as_address = CByte(cbox_as.SelectedIndex)
                    End If
                End If
            Next
            form_main.UpdateTree(False)
        End If

    End Sub

    ''' <summary>
    ''' One square control per slot. It holds at most one ami_modul and handles drawing, tooltip,
    ''' double-click, drag and drop, and the "löschen" context item for that module.
    ''' </summary>
    Public Class amimodulicon
        Inherits Control
        ''' <summary>
        ''' x and y are pixel offsets inside Panel1. GridColumn and GridRow are the 1-based slot
        ''' numbers.
        ''' </summary>
        Public x, y, GridColumn, GridRow As Int16
        Protected mywindow As dialog_ami_station
        Protected Canvas As Graphics
        Protected toolTip1 As New ToolTip()
        Private myname As String
        Public myamimodul As ami_modul
        Protected mycontexmenu As New ContextMenuStrip
        Friend WithEvents mycontexloeschen As New ToolStripMenuItem("löschen")
        Private MouseIsDown As Boolean = False

        Public Sub New(ByVal s_name As String, ByVal l_i As Int16, ByVal l_j As Int16, ByVal modulgroesse As Int16, ByVal l_mywindow As dialog_ami_station)
            mywindow = l_mywindow
            ' Example for column 2: 40 + (30 + 80) * 1 = 150 pixels from the left edge.
            x = mywindow.rahmen + (mywindow.mittelteil + mywindow.modul) * (l_i - 1)
            y = mywindow.rahmen + (mywindow.mittelteil + mywindow.modul) * (l_j - 1)
            GridColumn = l_i
            GridRow = l_j
            Top = y
            Left = x
            Height = modulgroesse
            Width = modulgroesse
            myname = s_name
            Me.Cursor = Cursors.Hand
            ' This one Graphics object is kept for all later drawing by drawme and is released in
            ' Dispose.
            Canvas = CreateGraphics()
            mywindow.Panel1.Controls.Add(Me)
            AddHandler Me.Paint, AddressOf Me.paintme

            addtooltip()
            Me.ContextMenuStrip = mycontexmenu


            ' die hintergrundfarbe ist zu erst schwarz
            Me.AllowDrop = True

        End Sub
        Public Overridable Sub paintme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            drawme()
        End Sub

        Private Sub drawme()

            ' An empty slot is shown as a black square.
            If myamimodul Is Nothing Then
                Canvas.Clear(Color.Black)
                Exit Sub
            End If

            If TypeOf (myamimodul) Is ami_modul Then
                Canvas.Clear(Color.Black)
                Dim x As New Bitmap(myamimodul.mybild)
                ' The module picture is scaled to the icon's size.
                Canvas.DrawImage(x, 0, 0, Me.Height, Me.Width)
                x.Dispose()
                ' Drawing also writes the slot position, station address and grid size onto the
                ' module. A module dropped here or restored after a drag therefore picks up this
                ' slot's values.
                If GridColumn <> myamimodul.x_position Then myamimodul.x_position = CByte(GridColumn)
                If myamimodul.y_position <> GridRow Then myamimodul.y_position = CByte(GridRow)
                If myamimodul.as_address <> mywindow.myowner.as_address Then myamimodul.as_address = mywindow.myowner.as_address
                If myamimodul.as_x_size <> mywindow.myowner.spalten Then myamimodul.as_x_size = mywindow.myowner.spalten
                If myamimodul.as_y_size <> mywindow.myowner.zeilen Then myamimodul.as_y_size = mywindow.myowner.zeilen
            End If

        End Sub

        Public Sub addtooltip()
            If myamimodul Is Nothing Then
                toolTip1.SetToolTip(Me, "Freier Platz")
            Else
                ' Name and serial number are joined with no separator.
                toolTip1.SetToolTip(Me, myamimodul.s_name & myamimodul.serialnumber)
            End If
            toolTip1.Active = True
        End Sub

        ''' <summary>
        ''' Opens the module's own view with the station's project.
        ''' </summary>
        Private Sub medoubleclick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.DoubleClick
            If myamimodul IsNot Nothing Then
                myamimodul.display(mywindow.myowner.myprojekt)
            End If
        End Sub
        Private Sub me_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            MouseIsDown = True
        End Sub
        Private Sub me_MouseMove(sender As System.Object, e As MouseEventArgs) Handles Me.MouseMove
            ' A drag starts on the first move after a press. MouseIsDown is then cleared, so one
            ' press starts at most one drag.
            If MouseIsDown AndAlso myamimodul IsNot Nothing Then
                Dim gezogen As ami_modul = myamimodul
                ' Releasing the button during the drag calls free through QueryContinueDrag, which
                ' empties this slot. If no target accepted the drop, the module is put back and
                ' its "löschen" item re-added.
                If DoDragDrop(myamimodul, DragDropEffects.Move) = DragDropEffects.None AndAlso myamimodul Is Nothing Then
                    myamimodul = gezogen
                    addtooltip()
                    mycontexmenu.Items.Add(mycontexloeschen)
                End If
                ' For a restored module this also writes position and station data back after free
                ' had zeroed them.
                drawme()
            End If
            MouseIsDown = False
        End Sub

        Private Sub me_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
            MouseIsDown = False
        End Sub

        Private Sub me_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop

            ' Feststellen, welches Device ich gerade als OBDAVIO_device vorliegen habe
            Dim geraet As obdavio_device

            ' A tree node carries its device in Tag. The other branches read the object by its
            ' type name.
            If e.Data.GetDataPresent(GetType(TreeNode)) Then
                Dim knoten As TreeNode
                knoten = e.Data.GetData("System.Windows.Forms.TreeNode")
                geraet = knoten.Tag

            ElseIf e.Data.GetDataPresent(GetType(ami11400)) Then
                geraet = CType(e.Data.GetData("CymeLin.ami11400"), ami11400)

            ElseIf e.Data.GetDataPresent(GetType(AmiDevice)) Then
                geraet = CType(e.Data.GetData("CymeLin.AmiDevice"), AmiDevice)

            Else
                geraet = CType(e.Data.GetData("CymeLin.Ami1090xModule"), Ami1090xModule)

            End If


            ' Only ami_modul devices are placed. Anything else dropped here leaves the slot
            ' unchanged.
            If TypeOf (geraet) Is ami_modul Then
                ' A different module already in this slot is released first, so its position
                ' fields are reset.
                If myamimodul IsNot Nothing AndAlso myamimodul IsNot geraet Then free()
                myamimodul = geraet
                addtooltip()
                ' The "löschen" item is present only while the slot is occupied, because free
                ' clears the menu.
                mycontexmenu.Items.Add(mycontexloeschen)
                drawme()
            End If

            OnLeave(e)
        End Sub

        ''' <summary>
        ''' Releases the kept Graphics, the tooltip and the context menu along with the control.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                If Canvas IsNot Nothing Then Canvas.Dispose()
                toolTip1.Dispose()
                mycontexloeschen.Dispose()
                mycontexmenu.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.SuspendLayout()
            'amimodulicon
            Me.ResumeLayout(False)


        End Sub

        ''' <summary>
        ''' Accepts the four known data types as a move. For any other data the effect stays None
        ''' and the drop is refused.
        ''' </summary>
        Private Sub me_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter

            If e.Data.GetDataPresent(GetType(TreeNode)) Then
                e.Effect = DragDropEffects.Move
            ElseIf e.Data.GetDataPresent(GetType(Ami1090xModule)) Then
                e.Effect = DragDropEffects.Move
            ElseIf e.Data.GetDataPresent(GetType(ami11400)) Then
                e.Effect = DragDropEffects.Move
            ElseIf e.Data.GetDataPresent(GetType(AmiDevice)) Then
                e.Effect = DragDropEffects.Move

            End If
        End Sub

        Private Sub amimodulicon_QueryContinueDrag(sender As System.Object, e As System.Windows.Forms.QueryContinueDragEventArgs) Handles MyBase.QueryContinueDrag
            ' On the source side, releasing the button empties this slot. me_MouseMove restores
            ' the module if nothing accepted it.
            If e.Action = DragAction.Drop Then
                free()
            End If
        End Sub

        Private Sub mycontexclick(sender As System.Object, e As System.EventArgs) Handles mycontexloeschen.Click
            free()
        End Sub
        ''' <summary>
        ''' Needs a module in the slot, because it sets the module's fields without a check. It
        ''' zeros address, grid size and position, then shows the slot as "Freier Platz" in black
        ''' with no menu items.
        ''' </summary>
        Private Sub free()
            myamimodul.as_address = 0
            myamimodul.as_x_size = 0
            myamimodul.as_y_size = 0
            myamimodul.x_position = 0
            myamimodul.y_position = 0

            myamimodul = Nothing
            mycontexmenu.Items.Clear()
            addtooltip()
            drawme()


        End Sub

    End Class

End Class
