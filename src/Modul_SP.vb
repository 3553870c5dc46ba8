' Talks to bus devices over form_main.SP_Bus. SerialPort_senden frames and writes every command.
' geraete_suchen, speicher_lesen and geraet_selektieren are step machines that build the commands,
' one step per call. They share form_main.b_QOk, which is set outside this module; the sending
' steps mostly clear it, and a later step tests it as the acknowledgement. geraete_suchen keeps
' its own position in iSRCStep and re-arms form_main.TimerSearch between steps. The other two take
' their step from the caller and answer "weiter", "stop", "fehler" or "fertig".
Option Explicit On
Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.Windows


Module Modul_SP

    Dim sDataLo As String
    Dim sDataHi As String
    Public iAdrCnt As Integer
    ''' <summary>
    ''' Set by a search for "all". It makes step 2 of geraete_suchen walk the full type chain, and
    ''' it is cleared when type 7 finishes.
    ''' </summary>
    Dim s_all As Boolean = False
    Public iTMTStep As Integer
    Public iSRCStep As Integer
    Public iErrCnt As Integer
    Public EepromBuffer(64) As Byte
    Public lBRESNR As Long
    Public i_lesen_schritt As Integer
    Public BSendBRE As Boolean
    ''' <summary>
    ''' Device type of the search pass in progress; step 2 of geraete_suchen reads it to choose the
    ''' next type.
    ''' </summary>
    Dim s_art As String
    ''' <summary>
    ''' Counts failed acknowledgements in step 2 of speicher_lesen; only step 0 resets it.
    ''' </summary>
    Dim fehler As Integer

    '=============================================================================================================================================================
    'Senden über serielle Schnittstelle
    '=============================================================================================================================================================

    Public Sub SerialPort_senden(Protokoll As String)

        ' Commands are written between control characters 1 and 4, and the monitor gets the
        ' unframed text. With the port closed, nothing is sent and nothing is reported.
        If form_main.SP_Bus.IsOpen Then
            form_main.OUTtoMonitor(Protokoll)
            Try
                form_main.SP_Bus.Write(Chr(1) & Protokoll & Chr(4))
            Catch ex As Exception
                ' The caller is not told of the failure, so its step machine carries on.
                MessageBox.Show(set_string(428, "Übertragungsfehler"))
                form_main.Cursor = Cursors.Default
                Exit Sub
            End Try
        End If
    End Sub

    Public Sub geraete_suchen(art As String)
        form_main.Cursor = Cursors.WaitCursor
        form_main.SearchOut = True
        ' "all" starts with type 0 and sets s_all so that step 2 chains through every type.
        If art = "all" Then
            art = "0"
            s_all = True
        End If

        With form_main
            ' The timer is stopped on entry and re-armed only by steps that expect another call,
            ' so a finished search leaves it off.
            .TimerSearch.Enabled = False

            Select Case iSRCStep
                Case 0
                    ' For example, art "6" sends " 5806". The shared increment at the end then
                    ' moves the search to step 1.
                    SerialPort_senden(" 5" & "80" & art)
                    s_art = art
                    form_main.b_QOk = False
                    sDataLo = ""
                    form_main.s_QBuf = ""
                    .TimerSearch.Interval = 500
                    .TimerSearch.Enabled = True
                Case 1
                    If form_main.b_QOk Then

                    End If

                    ' This is sent whether or not the select was acknowledged.
                    SerialPort_senden(" 5200")
                    .TimerSearch.Interval = 1000
                    .TimerSearch.Enabled = True

                Case 2
                    ' Proceeds only once a second has passed since form_main.lastdevicetime.
                    ' Otherwise the timer is re-armed and iSRCStep stays 2, so this check repeats.
                    If (Now - .lastdevicetime).Seconds >= 1 Then
                        ' With s_all the order is 0, 1, 2, 5, 6, 4, 9, A, B, 7. s_all is cleared
                        ' when 7 ends, and the pass ends there.
                        If s_all Then
                            Select Case s_art
                                Case "0"
                                    ' Each chained type resets iSRCStep to 0 and calls this sub
                                    ' recursively, which sends the next select and leaves iSRCStep
                                    ' at 1. Exit Sub then skips the outer increment.
                                    iSRCStep = 0
                                    .s_geraeteart = "1"
                                    geraete_suchen("1")
                                Case "1"
                                    iSRCStep = 0
                                    .s_geraeteart = "2"
                                    geraete_suchen("2")
                                Case "2"
                                    iSRCStep = 0
                                    .s_geraeteart = "5"
                                    geraete_suchen("5")
                                Case "5"
                                    iSRCStep = 0
                                    .s_geraeteart = "6"
                                    geraete_suchen("6")
                                Case "6"
                                    iSRCStep = 0
                                    .s_geraeteart = "4"
                                    geraete_suchen("4")
                                Case "4"
                                    iSRCStep = 0
                                    .s_geraeteart = "9"
                                    geraete_suchen("9")
                                Case "9"
                                    iSRCStep = 0
                                    .s_geraeteart = "A"
                                    geraete_suchen("A")
                                Case "A"
                                    iSRCStep = 0
                                    .s_geraeteart = "B"
                                    geraete_suchen("B")
                                Case "B"
                                    iSRCStep = 0
                                    .s_geraeteart = "7"
                                    geraete_suchen("7")
                                Case "7"
                                    s_all = False
                                    form_main.SearchOut = False
                                    .UpdateTree(True)
                            End Select
                        Else
                            ' Without s_all the chains are 0→1, 2→9→A, 6→7→5 and 7→5. A search for
                            ' "6" selects 6, then 7, then 5, and stops when 5 reaches Case Else.
                            Select Case s_art
                                Case "0"
                                    iSRCStep = 0
                                    .s_geraeteart = "1"
                                    geraete_suchen("1")
                                Case "2"
                                    iSRCStep = 0
                                    .s_geraeteart = "9"
                                    geraete_suchen("9")
                                Case "9"
                                    iSRCStep = 0
                                    .s_geraeteart = "A"
                                    geraete_suchen("A")
                                Case "7"
                                    iSRCStep = 0
                                    .s_geraeteart = "5"
                                    geraete_suchen("5")
                                Case "6"
                                    iSRCStep = 0
                                    .s_geraeteart = "7"
                                    geraete_suchen("7")
                                Case Else
                                    ' iSRCStep is left at 2, so a new search starts with the
                                    ' select command only if it is first set back to 0.
                                    form_main.SearchOut = False
                                    .UpdateTree(True)
                            End Select
                        End If
                    Else
                        .TimerSearch.Enabled = True
                    End If
                    Exit Sub

                Case Else

            End Select

            iSRCStep += 1
        End With
    End Sub

    '************************************************************************************************************
    'Funktion, die bis zum Lesen des entsprechenden Speicherortes eines Gerätes aufgerufen wird
    '************************************************************************************************************
    Public Function speicher_lesen(seite As Int16, adresse As String, art As Char, seriennummer As Int32, schritt As Int16) As String

        ' schritt is chosen by the caller. Steps 0 to 2 send, step 3 returns "weiter" without
        ' sending, and any higher step returns "fertig".
        Select Case schritt

            '-------------------------------------------------------------
            '580 Geräteart senden
            '-------------------------------------------------------------
            Case 0
                SerialPort_senden(" 5" & "80" & art)
                form_main.b_QOk = False
                fehler = 0
                ' Each send is followed by a pause that blocks the calling thread before the next
                ' step tests b_QOk.
                Thread.Sleep(280)
                speicher_lesen = "weiter"


                '-------------------------------------------------------------
                '581 Seite vorbereiten
                '-------------------------------------------------------------
            Case 1
                If form_main.b_QOk Then
                    Thread.Sleep(100)
                    Dim Tausender As Int16
                    ' Pages 0 to 9 travel as one digit. A larger page sends digit 0 and then a
                    ' second command with the page in two hex digits. Page 12 with serial 4660
                    ' gives " 81001234", then " 810C"; page 3 gives only " 81301234".
                    If seite > 9 Then
                        Tausender = 0
                    Else
                        Tausender = seite
                    End If
                    SerialPort_senden(" 8" & "1" & Tausender & Right("00000" & Hex(seriennummer), 5))
                    form_main.b_QOk = False
                    Thread.Sleep(280)
                    If seite <> Tausender Then
                        form_main.b_QOk = False
                        SerialPort_senden(" 8" & "1" & Right("0" & Hex(seite), 2))
                        Thread.Sleep(280)
                    End If
                    speicher_lesen = "weiter"
                Else
                    speicher_lesen = "stop"
                End If

                '-------------------------------------------------------------
                '842 Zeile adressieren
                '-------------------------------------------------------------
            Case 2
                If form_main.b_QOk Then
                    SerialPort_senden(" 8" & "4" & adresse)
                    form_main.b_QOk = False
                    System.Threading.Thread.Sleep(260)
                    speicher_lesen = "weiter"
                Else
                    ' The first four failures return "fehler" after waits of 1, 2, 3 and 4
                    ' seconds, resending the type select from the second failure on. The fifth
                    ' failure returns "stop".
                    If fehler < 4 Then
                        fehler += 1
                        If fehler > 1 Then
                            SerialPort_senden(" 5" & "80" & art)
                        End If
                        Thread.Sleep(1000 * fehler)
                        speicher_lesen = "fehler"
                    Else
                        speicher_lesen = "stop"
                    End If
                End If

            Case 3

                speicher_lesen = "weiter"
            Case Else
                speicher_lesen = "fertig"
        End Select
    End Function

    Public Function geraet_selektieren(art As String, seriennummer As Int32, schritt As Int16) As String

        Select Case schritt

            Case 0
                Console.WriteLine("580" & art)
                ' b_QOk is cleared before sending and there is no pause, so step 1 returns "stop"
                ' unless the acknowledgement arrives before the caller's next call.
                form_main.b_QOk = False
                SerialPort_senden(" 5" & "80" & art)
                geraet_selektieren = "weiter"

            Case 1
                Console.WriteLine(form_main.b_QOk)
                If form_main.b_QOk Then
                    ' Selects one device by serial number as five hex digits, so serial 4660 gives
                    ' " 501234C0". Right keeps only the last five digits of a longer hex value.
                    SerialPort_senden(" 5" & Right("00000" & Hex(seriennummer), 5) & "C0")
                    form_main.b_QOk = False
                    geraet_selektieren = "weiter"
                Else
                    geraet_selektieren = "stop"
                End If

            Case 2

                geraet_selektieren = "weiter"
            Case Else
                geraet_selektieren = "stop"
        End Select
    End Function


End Module
