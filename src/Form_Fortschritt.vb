''' <summary>
''' A progress window that reads an EEPROM's pages over the bus into the eeprom object's
''' collections, one 4-byte block at a time. A caller sets myeeprom and modus and shows the form.
''' With modus 1, Shown runs load_eeprom, then resets modus and closes the window. load_eeprom hands
''' a video-configured BelsavexDevice on virtual page 8 to selective_load, and both share the same
''' request/reply loop through speicher_lesen and form_main.s_QBuf. Cancelling or closing clears
''' b_continue, which each block checks so it can restore the backed-up collections, and loadOK
''' becomes True only when every page has been read.
''' </summary>
Public Class Form_Fortschritt


    'abbrechen wurde angeklickt
    Private Sub b_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_abbrechen.Click
        ' Both loaders poll this flag before each block, so cancelling stops a running read after
        ' the current block and restores the collections as they were before the load.
        b_continue = False
        form_main.werkszustand_laden = False
    End Sub


    ''' <summary>
    ''' The eeprom to fill; it must be set before the form is shown with modus 1, because
    ''' load_eeprom reads its owner, sides and lengths first.
    ''' </summary>
    Public myeeprom As eeprom
    ''' <summary>
    ''' False from Shown until a load runs to its end; an early exit (bus offline, cancel or "stop")
    ''' leaves it False, so the caller can tell whether the data is complete.
    ''' </summary>
    Public loadOK As Boolean
    ''' <summary>
    ''' 0 shows the window as a plain progress display without a cancel button; 1 loads the EEPROM
    ''' during Shown and closes the window afterwards.
    ''' </summary>
    Public modus As Integer = 0


    Private Sub Form_Fortschritt_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Reset on every showing so a cancel or result from an earlier run does not carry over
        ' into this one.
        b_continue = True
        loadOK = False
        Select Case modus
            Case 0
                b_abbrechen.Visible = False
            Case 1 'load_eeprom
                ' The load runs on the UI thread; its DoEvents calls keep the window painted and
                ' let the cancel click and FormClosing run in between blocks.
                load_eeprom()
                modus = 0
                Me.Close()
        End Select
    End Sub

    Private Sub Form_Fortschritt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing the window during a load has the same effect as cancelling it, so the loop ends
        ' at its next check.
        b_continue = False
    End Sub

    Public b_continue As Boolean = False

    ''' <summary>
    ''' Reads pages 0 to act_adress block by block, storing each reply byte as a memory_cell under a
    ''' string key of its address. Replies that are incomplete or retryable step y back so the same
    ''' block is requested again.
    ''' </summary>
    Public Sub load_eeprom()
        Dim side As Short, skip_side As Boolean
        Dim x As Short, y As Short, i As Short, act_adress As Integer
        Dim backup_Value() As Collection, check_array(,) As Boolean
        Dim empty_side As Boolean
        Dim actcell As Short

        ' A video-configured BelsavexDevice on virtual page 8 reads only the used address blocks.
        If myeeprom.o_owner.ToString.Contains("BelsavexDevice") Then
            With DirectCast(myeeprom.o_owner, BelsavexDevice)
                If .videokonfiguration AndAlso myeeprom.virtualside = 8 Then
                    selective_load()
                    Exit Sub
                End If
            End With
        End If

        ' Fbo1100Device pages are read with 255 as both the first-page and later-page length.
        If myeeprom.o_owner.ToString.Contains("Fbo1100Device") Then
            myeeprom.lenght1 = 255
            myeeprom.lenght2 = 255
        End If

        ReDim backup_Value(8)
        ' Kept so a cancelled load can put this array back in place of the partly filled
        ' collections.
        backup_Value = DirectCast(myeeprom.c_eepromvalues.Clone, Collection())
        actcell = 0
        ' Rows are indexed by page number and columns by byte offset; only the Ami11603Device
        ' branch uses it.
        ReDim check_array(35, 256)


        empty_side = False
        If form_main.SP_Bus.IsOpen = False Then
            MessageBox.Show(set_string(422, "Daten noch nicht ausgelesen. Bitte in den Online-Modus gehen."))
            Exit Sub
        End If

        ' For example, sides = 135 when pages are not continual gives act_adress 5, and the check
        ' below then reads pages 0, 1, 3 and 5 only.
        If myeeprom.sides_are_continual Then
            act_adress = myeeprom.sides
        Else 'if name is in working_standard then print only selected sides
            act_adress = CInt(Modul_OBDAVIO.Right(myeeprom.sides.ToString, 1)) 'highest number of selected sides
        End If

        For x = 0 To act_adress
            If myeeprom.o_owner.ToString.Contains("Ami11603Device") Then
                ' Before page 2 is read, every cell is marked True, meaning it is not read from
                ' the device. The 256 bytes already read from page 0 (offsets 128 to 255) and page
                ' 1 (offsets 0 to 127) then mark which 32-byte chains stay readable.
                If x = 2 Then
                    'f_edid is software definded. All fileds are read and written with value "not defined"
                    For i = 0 To 34
                        For y = 0 To 255
                            check_array(i, y) = True 'all fields which are valid are been selected with false
                        Next
                    Next
                    For i = 0 To 255
                        Dim x_wert As Byte
                        If i <= 127 Then '2nd page
                            x_wert = myeeprom.get_byte(0, 128 + i)
                        Else '1 st page
                            x_wert = myeeprom.get_byte(1, i - 128)
                        End If
                        For y = 0 To 31
                            ' A byte value v clears row 2 + v \ 8 at columns (v Mod 8) * 32 to
                            ' +31; for example, v = 19 gives row 4, columns 96 to 127.
                            check_array(2 + (CInt(x_wert) \ 8), (CInt(x_wert) Mod 8) * 32 + y) = False 'valid pixelchains are now selected with true
                        Next
                    Next
                End If
            End If
            skip_side = False

            side = x
            ' A virtual page is requested from the bus as 16 * virtualside + x (hex digits
            ' virtualside and x, as selective_load and restore_v_eeprom_2bus address it), but its
            ' cells are stored in collection 0 at offset x * 256. For example, virtualside 3 with
            ' x = 1 asks for page &H31 and fills keys 256 to 511.
            If myeeprom.virtualside > 0 Then
                side = 16 * myeeprom.virtualside + x
            Else
                ' Page 0 is always read; other pages are read only when their digit appears in
                ' sides.
                If Not myeeprom.sides_are_continual And x <> 0 Then 'user_graphic
                    If myeeprom.sides.ToString.Contains(CStr(x)) = False Then
                        skip_side = True 'dont read this side
                    End If
                End If
            End If

            If skip_side = False Then
                Dim max_adress As Integer
                ' Page 0 uses lenght1; later pages use lenght2 unless it is 0.
                If x > 0 And myeeprom.lenght2 > 0 Then
                    max_adress = myeeprom.lenght2
                Else
                    max_adress = myeeprom.lenght1
                End If
                ProgressBar1.Value = 0
                Me.Text = set_string(641, "Datenübertragung")
                Label1.Text = set_string(423, "Gerät: ") & myeeprom.o_owner.name
                Label2.Text = set_string(424, "Daten vom EEPROM Seite: ") & CStr(side) & set_string(425, " werden gelesen")
                ' One progress step per 4-byte block.
                ProgressBar1.Maximum = CInt(max_adress / 4)
                ProgressBar1.Step = 1
                Me.StartPosition = FormStartPosition.CenterScreen
                form_main.Cursor = Cursors.Default

                ' Each pass requests the block at offset y * 4. Its address is sent as hex, padded
                ' with leading zeros and cut by Modul_OBDAVIO.Right to its last two characters, so
                ' y = 3 gives "0C".
                For y = 0 To max_adress / 4 - 1
                    If myeeprom.o_owner.ToString.Contains("Ami11603Device") Then
                        If x >= 2 Then
                            ' A block whose check_array cell is still True is not requested; its
                            ' four bytes are set to "FF" instead.
                            If check_array(side, y * 4) = True Then
                                If y = 0 Then myeeprom.c_eepromvalues(side) = New Collection
                                If myeeprom.c_eepromvalues(side).Contains(CStr(4 * y)) Then
                                    myeeprom.c_eepromvalues(side).Remove(CStr(4 * y))
                                End If
                                If myeeprom.c_eepromvalues(side).Contains(CStr(1 + 4 * y)) Then
                                    myeeprom.c_eepromvalues(side).Remove(CStr(1 + 4 * y))
                                End If
                                If myeeprom.c_eepromvalues(side).Contains(CStr(2 + 4 * y)) Then
                                    myeeprom.c_eepromvalues(side).Remove(CStr(2 + 4 * y))
                                End If
                                If myeeprom.c_eepromvalues(side).Contains(CStr(3 + 4 * y)) Then
                                    myeeprom.c_eepromvalues(side).Remove(CStr(3 + 4 * y))
                                End If
                                Dim cell As New memory_cell("FF") : myeeprom.c_eepromvalues(side).Add(cell, CStr(4 * y))
                                cell = New memory_cell("FF") : myeeprom.c_eepromvalues(side).Add(cell, CStr(1 + 4 * y))
                                cell = New memory_cell("FF") : myeeprom.c_eepromvalues(side).Add(cell, CStr(2 + 4 * y))
                                cell = New memory_cell("FF") : myeeprom.c_eepromvalues(side).Add(cell, CStr(3 + 4 * y))
                                ProgressBar1.PerformStep()
                                Application.DoEvents()
                                ' Jumps to the Next below, skipping the bus request and reply
                                ' handling for this block.
                                GoTo next_y
                            End If
                        End If
                    End If
                    ProgressBar1.PerformStep()
                    Application.DoEvents()
                    ' Cancelled: the backed-up array is put back, so nothing from this load
                    ' remains in myeeprom.
                    If b_continue = False Then
                        actcell = 0
                        myeeprom.c_eepromvalues = DirectCast(backup_Value.Clone, Collection())
                        Exit Sub
                    End If
                    ' speicher_lesen is called again with an increasing actcell while it answers
                    ' "weiter"; "fehler" is turned into the "error" reply handled below, and
                    ' "stop" ends the whole load.
                    Do
                        Select Case speicher_lesen(side, Modul_OBDAVIO.Right("00" & Hex(y * 4), 2), myeeprom.o_owner.s_class.Substring(0, 1), myeeprom.o_owner.serialnumber, actcell)
                            Case "weiter"
                                actcell = actcell + 1
                                Application.DoEvents()
                                Continue Do
                            Case "fehler"
                                form_main.s_QBuf = "error"
                                Exit Do
                            Case "stop"
                                actcell = 0
                                MessageBox.Show(set_string(428, "Übertragungsfehler"))
                                Me.Close()
                                Exit Sub
                            Case "fertig"
                                Exit Do
                        End Select
                    Loop
                    ' The collection at index x is replaced with an empty one before the first
                    ' block of each page is stored.
                    If y = 0 Then myeeprom.c_eepromvalues(x) = New Collection

                    Dim wait As Short = 0
                    ' While the reply is "%8", this waits up to 20 times 200 ms, about 4 seconds.
                    Do While form_main.s_QBuf = "%8"
                        Threading.Thread.Sleep(200)
                        wait = wait + 1
                        If wait = 20 Then Exit Do
                    Loop
                    ' The wait ran out: the trace is cleared, b_QOk is set, and the same block is
                    ' requested again with actcell 1.
                    If wait = 20 Then
                        form_main.s_TraceBuf = ""
                        form_main.b_QOk = True
                        y = y - 1
                        actcell = 1
                    ElseIf form_main.s_QBuf.Length = 9 Then
                        empty_side = False
                        Dim virtual_side As Short, virtual_i As Short
                        ' With virtual pages, every page goes into collection 0 at offset x * 256;
                        ' otherwise page x has its own collection, starting at key 0.
                        If myeeprom.virtualside > 0 Then
                            virtual_side = 0
                            virtual_i = x
                        Else
                            virtual_side = x
                            virtual_i = 0
                        End If
                        ' Collection.Add throws on a duplicate key, so any value already stored at
                        ' these addresses is removed first.
                        If myeeprom.c_eepromvalues(virtual_side).Contains(CStr(virtual_i * 256 + 0 + 4 * y)) Then myeeprom.c_eepromvalues(virtual_side).Remove(CStr(virtual_i * 256 + 0 + 4 * y))
                        If myeeprom.c_eepromvalues(virtual_side).Contains(CStr(virtual_i * 256 + 1 + 4 * y)) Then myeeprom.c_eepromvalues(virtual_side).Remove(CStr(virtual_i * 256 + 1 + 4 * y))
                        If myeeprom.c_eepromvalues(virtual_side).Contains(CStr(virtual_i * 256 + 2 + 4 * y)) Then myeeprom.c_eepromvalues(virtual_side).Remove(CStr(virtual_i * 256 + 2 + 4 * y))
                        If myeeprom.c_eepromvalues(virtual_side).Contains(CStr(virtual_i * 256 + 3 + 4 * y)) Then myeeprom.c_eepromvalues(virtual_side).Remove(CStr(virtual_i * 256 + 3 + 4 * y))

                        ' For example, reply "%12AB34CD" at y = 2 on page 0 stores "12", "AB",
                        ' "34" and "CD" under keys 8 to 11.
                        Dim file As New memory_cell(form_main.s_QBuf.Substring(1, 2)) : myeeprom.c_eepromvalues(virtual_side).Add(file, CStr(virtual_i * 256 + 0 + 4 * y))
                        file = New memory_cell(form_main.s_QBuf.Substring(3, 2)) : myeeprom.c_eepromvalues(virtual_side).Add(file, CStr(virtual_i * 256 + 1 + 4 * y))
                        file = New memory_cell(form_main.s_QBuf.Substring(5, 2)) : myeeprom.c_eepromvalues(virtual_side).Add(file, CStr(virtual_i * 256 + 2 + 4 * y))
                        file = New memory_cell(form_main.s_QBuf.Substring(7, 2)) : myeeprom.c_eepromvalues(virtual_side).Add(file, CStr(virtual_i * 256 + 3 + 4 * y))

                        actcell = 2

                        ' Once the first Fbo1100Device block is stored, FboType is taken from byte
                        ' 0 of page 0 of its storage.
                        If virtual_i = 0 And y = 0 Then
                            If myeeprom.o_owner.ToString.Contains("Fbo1100Device") Then
                                Dim fbo As Fbo1100Device = DirectCast(myeeprom.o_owner, Fbo1100Device)
                                fbo.FboType = fbo.o_stoarage.get_byte(0, 0)
                                act_adress = myeeprom.sides
                            End If
                        End If

                    ElseIf form_main.s_QBuf = "%0" Then ' Dummy-Leser
                        ' Same block again; the reply is skipped.
                        y = y - 1
                        actcell = 2
                    ElseIf form_main.s_TraceBuf.StartsWith("$28") Then 'Dummy-Leser
                        form_main.s_TraceBuf = ""
                        form_main.b_QOk = True
                        y = y - 1
                        actcell = 1
                    ElseIf form_main.s_QBuf = "error" Then
                        ' An error that follows a successful reply steps back one extra block, so
                        ' an error at y = 5 re-reads from block 4. A further error in a row only
                        ' repeats its own block.
                        If empty_side = False AndAlso y > 0 Then
                            y = y - 1
                            empty_side = True
                        End If
                        ' s_QBuf and b_QOk are reset before the block is requested again.
                        form_main.s_QBuf = "%FFFFFFFF"
                        form_main.b_QOk = True
                        y = y - 1
                        actcell = 1
                    ElseIf form_main.s_QBuf = "%1" Then
                        y = y - 1
                    End If
next_y:
                Next
                actcell = 0
            End If
        Next
        ' Reached only when every page has been read; it marks the eeprom as loaded and refreshes
        ' the tree on the main form.
        myeeprom.b_selected = True
        myeeprom.Status = "a"c
        form_main.UpdateTree(False)
        loadOK = True
    End Sub


    ''' <summary>
    ''' Reads only the blocks in use, 256 bytes per page, for a video-configured BelsavexDevice.
    ''' Block 16 holds four counts, and these decide which ranges of the four tables are unused.
    ''' Those blocks are filled with "00" instead of being read.
    ''' </summary>
    Private Sub selective_load()
        Dim side As Short
        Dim x As Short, y As Short, act_adress As Integer
        Dim backup_Value(8) As Collection, checked_names As Collection
        Dim actcell As Short

        ' Restored in place of the collections if the load is cancelled.
        backup_Value = DirectCast(myeeprom.c_eepromvalues.Clone, Collection())
        actcell = 0
        checked_names = New Collection

        If form_main.SP_Bus.IsOpen = False Then
            MessageBox.Show(set_string(422, "Daten noch nicht ausgelesen. Bitte in den Online-Modus gehen."))
            Exit Sub
        End If

        If myeeprom.sides_are_continual Then
            act_adress = myeeprom.sides
        Else 'if name is in working_standard then print only selected sides
            act_adress = CInt(Modul_OBDAVIO.Right(myeeprom.sides.ToString, 1)) 'highest number of selected sides
        End If

        For x = 0 To act_adress
            Dim skip_side As Boolean = False
            side = x
            If myeeprom.virtualside > 0 Then
                side = 16 * myeeprom.virtualside + x
            Else
                If Not myeeprom.sides_are_continual And x <> 0 Then 'user_graphic
                    If myeeprom.sides.ToString.Contains(CStr(x)) = False Then
                        skip_side = True 'dont read this side
                    End If
                End If
            End If

            If skip_side = False Then
                Dim max_adress As Integer = 256
                ProgressBar1.Value = 0
                Me.Text = set_string(641, "Datenübertragung")
                Label1.Text = set_string(423, "Gerät: ") & myeeprom.o_owner.name
                ' Virtual pages are shown in hex, so page 16 * 8 + 1 appears as "81".
                Label2.Text = set_string(424, "Daten vom EEPROM Seite: ") & Hex(side) & set_string(425, " werden gelesen")
                ProgressBar1.Maximum = CInt(max_adress / 4)
                ProgressBar1.Step = 1
                Me.StartPosition = FormStartPosition.CenterScreen
                form_main.Cursor = Cursors.Default

                For y = 0 To max_adress / 4 - 1
                    ProgressBar1.PerformStep()
                    Application.DoEvents()

                    If b_continue = False Then
                        actcell = 0
                        myeeprom.c_eepromvalues = DirectCast(backup_Value.Clone, Collection())
                        Exit Sub
                    End If

                    Dim actual_ident_code As Long, virtual_i As Short, virtual_side As Short
                    If myeeprom.virtualside > 0 Then
                        virtual_side = 0
                        virtual_i = x
                    Else
                        virtual_side = x
                        virtual_i = 0
                    End If
                    ' The key counts across pages: page x, block y gives x * 256 + 4 * y.
                    actual_ident_code = virtual_i * 256 + 0 + 4 * y

                    ' Reading stops after key 2324 (581 * 4); for example, page 9 stops after y =
                    ' 5.
                    If actual_ident_code > 581 * 4 Then Exit For

                    ' Blocks listed by the header at key 16 are set to "00" without a bus request.
                    If checked_names.Contains(CStr(actual_ident_code)) Then

                        Dim cell As New memory_cell("00")
                        myeeprom.c_eepromvalues(virtual_side).Add(cell, CStr(actual_ident_code))
                        cell = New memory_cell("00")
                        myeeprom.c_eepromvalues(virtual_side).Add(cell, CStr(actual_ident_code + 1))
                        cell = New memory_cell("00")
                        myeeprom.c_eepromvalues(virtual_side).Add(cell, CStr(actual_ident_code + 2))
                        cell = New memory_cell("00")
                        myeeprom.c_eepromvalues(virtual_side).Add(cell, CStr(actual_ident_code + 3))
                        actcell = 1
                        GoTo next_i
                    End If

                    Do
                        Select Case speicher_lesen(side, Modul_OBDAVIO.Right("00" & Hex(y * 4), 2), myeeprom.o_owner.s_class.Substring(0, 1), myeeprom.o_owner.serialnumber, actcell)
                            Case "weiter"
                                actcell = actcell + 1
                                Application.DoEvents()
                                Continue Do
                            Case "fehler"
                                form_main.s_QBuf = "error"
                                Exit Do
                            Case "stop"
                                actcell = 0
                                MessageBox.Show(set_string(428, "Übertragungsfehler"))
                                Me.Close()
                                Exit Sub
                            Case "fertig"
                                Exit Do
                        End Select
                    Loop
                    ' As in load_eeprom, the collection at index x is replaced at the first block
                    ' of each page.
                    If y = 0 Then myeeprom.c_eepromvalues(x) = New Collection

                    Dim wait As Short = 0
                    Do While form_main.s_QBuf = "%8"
                        Threading.Thread.Sleep(200)
                        wait = wait + 1
                        If wait = 20 Then Exit Do
                    Loop
                    If wait = 20 Then
                        form_main.s_TraceBuf = ""
                        form_main.b_QOk = True
                        y = y - 1
                        actcell = 1
                    ElseIf form_main.s_QBuf.Length = 9 Then
                        Dim file As New memory_cell(form_main.s_QBuf.Substring(1, 2)) : myeeprom.c_eepromvalues(virtual_side).Add(file, CStr(actual_ident_code))
                        file = New memory_cell(form_main.s_QBuf.Substring(3, 2)) : myeeprom.c_eepromvalues(virtual_side).Add(file, CStr(actual_ident_code + 1))
                        file = New memory_cell(form_main.s_QBuf.Substring(5, 2)) : myeeprom.c_eepromvalues(virtual_side).Add(file, CStr(actual_ident_code + 2))
                        file = New memory_cell(form_main.s_QBuf.Substring(7, 2)) : myeeprom.c_eepromvalues(virtual_side).Add(file, CStr(actual_ident_code + 3))
                        actcell = 2

                        ' The block at key 16 carries the back-page, front-page, LED and IO
                        ' counts, each one hex byte.
                        If actual_ident_code = 16 Then
                            Dim max_backpages, max_frontpages, max_leds, max_io, i As Short
                            max_backpages = CInt("&H" & form_main.s_QBuf.Substring(1, 2)) : max_frontpages = CInt("&H" & form_main.s_QBuf.Substring(3, 2))
                            max_leds = CInt("&H" & form_main.s_QBuf.Substring(5, 2)) : max_io = CInt("&H" & form_main.s_QBuf.Substring(7, 2))
                            ' Each table has 44 bytes per used entry, and every block after the
                            ' used entries up to the table's end is listed. For example,
                            ' max_backpages = 3 lists 172 to 740 in steps of 4.
                            For i = 40 + 44 * max_backpages To 599 + 144 Step 4 : checked_names.Add(i, CStr(i)) : Next i
                            For i = 744 + 44 * max_frontpages To 1303 + 144 Step 4 : checked_names.Add(i, CStr(i)) : Next i
                            For i = 1448 + 44 * max_leds To 2007 + 144 Step 4 : checked_names.Add(i, CStr(i)) : Next i
                            For i = 2152 + 44 * max_io To 2412 + 144 Step 4 : checked_names.Add(i, CStr(i)) : Next i
                        End If
                    ElseIf form_main.s_QBuf = "%0" Then ' Dummy-Leser
                        y = y - 1
                        actcell = 2
                    ElseIf form_main.s_TraceBuf.StartsWith("$28") Then 'Dummy-Leser
                        form_main.s_TraceBuf = ""
                        form_main.b_QOk = True
                        y = y - 1
                        actcell = 1
                    ElseIf form_main.s_QBuf = "error" Then
                        ' Unlike load_eeprom, an error here only retries the same block, without
                        ' stepping back.
                        form_main.s_QBuf = "%FFFFFFFF"
                        form_main.b_QOk = True
                        y = y - 1
                        actcell = 1
                    End If
next_i:
                Next
                actcell = 0
            End If
        Next
        ' Reached only after all requested pages are finished, and then marks the eeprom as
        ' loaded.
        myeeprom.b_selected = True
        myeeprom.Status = "a"c
        form_main.UpdateTree(False)
        loadOK = True
    End Sub

    Private Sub Form_Fortschritt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The button caption comes from set_string entry 8, with "Abbrechen" as its default.
        b_abbrechen.Text = set_string(8, "Abbrechen")
    End Sub

End Class
