''' <summary>
''' A drop-down list of ringtone names that can play the selected tone from a .wav file under the
''' program folder. One of the init methods fills the list and sets ringtonedirectory. init picks
''' its list from the belsavex and lw flags, so set_belsavex or set_obdavio must run before it. play
''' builds the file name from ringtonedirectory and the selected index plus one. It checks the index
''' against a limit that depends on belsavex and anzahlitems. The lists differ from one init to
''' another, so the same index can mean another tone after a different init.
''' </summary>
Public Class rufton_cb
    Inherits ComboBox
    ''' <summary>
    ''' Picks the branch in init and the index limit in play. set_belsavex sets it and set_obdavio
    ''' clears it.
    ''' </summary>
    Private belsavex As Boolean = False
    ''' <summary>
    ''' Read only by init: when True, the last belsavex item is left out.
    ''' </summary>
    Private lw As Boolean = False
    Private anzahlitems As Int16 = 13
    Dim ringtonedirectory As String
    Public Sub New()
        MyBase.new()
        ' DropDownList allows only listed items to be chosen, never typed text.
        Me.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub
    Public Sub set_belsavex(Optional ByVal tkmlw As Boolean = False)
        belsavex = True
        lw = tkmlw

    End Sub
    Public Sub set_obdavio()
        belsavex = False
    End Sub

    Public Overrides Property SelectedIndex() As Integer
        Get
            Return MyBase.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            ' An index at or beyond the current item count is ignored and the old selection stays,
            ' e.g. 10 on the 7-item initivh3222 list. Values below the count, such as -1 to clear,
            ' go to the base setter.
            If value < Items.Count Then
                MyBase.SelectedIndex = value
            End If
        End Set
    End Property
    Public Sub init()
        ' The list is cleared first, so calling an init again never duplicates items. The
        ' selection is lost and must be set again.
        Items.Clear()
        anzahlitems = 13
        If belsavex Then
            'BELSAVEX
            Items.Add(set_string(1068, "Klingelton 1"))
            Items.Add(set_string(1069, "Klingelton 2"))
            Items.Add(set_string(1070, "Klingelton 3"))
            Items.Add(set_string(1071, "Klingelton 4"))
            Items.Add(set_string(1072, "Klingelton 5"))
            Items.Add(set_string(1073, "Klingelton 6"))
            Items.Add(set_string(1074, "Klingelton 7"))
            Items.Add(set_string(1075, "Klingelton 8"))
            Items.Add(set_string(1076, "Klingelton 9"))
            Items.Add(set_string(1077, "Klingelton 10"))
            Items.Add(set_string(1078, "Klingelton 11"))
            Items.Add(set_string(1079, "Klingelton 12"))
            Items.Add(set_string(1080, "Klingelton 13"))
            Items.Add(set_string(1081, "Klingelton 14"))
            Items.Add(set_string(1082, "Klingelton 15"))
            ' 16 items without lw, 15 with it. play() accepts belsavex indices up to 15.
            If lw = False Then
                Items.Add(set_string(1083, "Individueller Ton"))
            End If
            ringtonedirectory = "\Ruftoene Jung\RT"
        Else
            'OBDAVIO
            Items.Add(set_string(139, "Alphaton 1"))
            Items.Add(set_string(140, "Alphaton 2"))
            Items.Add(set_string(141, "Alphaton 3"))
            Items.Add(set_string(142, "Alphaton 4"))
            Items.Add(set_string(143, "Alphaton 5"))
            Items.Add(set_string(144, "Alphaton 6"))
            Items.Add(set_string(145, "Gong einfach"))
            Items.Add(set_string(593, "Gongton zweifach 1"))
            Items.Add(set_string(594, "Gongton zweifach 2"))
            Items.Add(set_string(595, "Gongton dreifach"))
            Items.Add(set_string(149, "Alphaton dreifach"))
            Items.Add(set_string(596, "Gongton vierfach 1"))
            Items.Add(set_string(597, "Gongton vierfach 2"))
            ringtonedirectory = "\Ruftoene\RT"
        End If
    End Sub
    Public Sub initecoos()
        Items.Clear()
        anzahlitems = 13
        'OBDAVIO
        Items.Add(set_string(139, "Alphaton 1"))
        Items.Add(set_string(140, "Alphaton 2"))
        Items.Add(set_string(141, "Alphaton 3"))
        Items.Add(set_string(142, "Alphaton 4"))
        Items.Add(set_string(143, "Alphaton 5"))
        Items.Add(set_string(144, "Alphaton 6"))
        ' Unlike init, this list puts Alphaton dreifach at index 6, so it plays RT7.wav from the
        ' ECOOS directory.
        Items.Add(set_string(149, "Alphaton dreifach"))
        Items.Add(set_string(145, "Gong einfach"))
        Items.Add(set_string(593, "Gongton zweifach 1"))
        Items.Add(set_string(594, "Gongton zweifach 2"))
        Items.Add(set_string(595, "Gongton dreifach"))
        Items.Add(set_string(596, "Gongton vierfach 1"))
        Items.Add(set_string(597, "Gongton vierfach 2"))
        ' belsavex is not changed here, so play() uses whichever belsavex was last set.
        ringtonedirectory = "\OBDAVIO Geraete\ECOOS\Ruftoene\RT"

    End Sub
    Public Sub initivh3222()
        Items.Clear()
        'OBDAVIO
        Items.Add(set_string(139, "Alphaton 1"))
        Items.Add(set_string(140, "Alphaton 2"))
        Items.Add(set_string(141, "Alphaton 3"))
        Items.Add(set_string(142, "Alphaton 4"))
        Items.Add(set_string(143, "Alphaton 5"))
        Items.Add(set_string(144, "Alphaton 6"))
        Items.Add(set_string(149, "Alphaton dreifach"))
        ringtonedirectory = "\OBDAVIO Geraete\IVH3222\Ruftoene\RT"
        ' play() limits non-belsavex indices to anzahlitems. Only this method changes it from 13, and
        ' the other init methods set it back.
        anzahlitems = 7
    End Sub
    Public Sub initsky()
        Items.Clear()
        anzahlitems = 13
        'OBDAVIO
        Items.Add(set_string(1068, "Klingelton 1"))
        Items.Add(set_string(1069, "Klingelton 2"))
        Items.Add(set_string(1070, "Klingelton 3"))
        Items.Add(set_string(1071, "Klingelton 4"))
        Items.Add(set_string(1072, "Klingelton 5"))
        Items.Add(set_string(1073, "Klingelton 6"))
        Items.Add(set_string(1074, "Klingelton 7"))
        Items.Add(set_string(1075, "Klingelton 8"))
        Items.Add(set_string(1076, "Klingelton 9"))
        Items.Add(set_string(1077, "Klingelton 10"))
        Items.Add(set_string(1078, "Klingelton 11"))
        Items.Add(set_string(1079, "Klingelton 12"))
        Items.Add(set_string(1080, "Klingelton 13"))
        ringtonedirectory = "\OBDAVIO Geraete\SKY\Ruftoene\RT"
    End Sub
    Public Sub initish3030()
        Items.Clear()
        anzahlitems = 13
        'OBDAVIO
        Items.Add(set_string(1068, "Klingelton 1"))
        Items.Add(set_string(1069, "Klingelton 2"))
        Items.Add(set_string(1070, "Klingelton 3"))
        Items.Add(set_string(1071, "Klingelton 4"))
        Items.Add(set_string(1072, "Klingelton 5"))
        Items.Add(set_string(1073, "Klingelton 6"))
        Items.Add(set_string(1074, "Klingelton 7"))
        Items.Add(set_string(1075, "Klingelton 8"))
        Items.Add(set_string(1076, "Klingelton 9"))
        Items.Add(set_string(1077, "Klingelton 10"))
        Items.Add(set_string(1078, "Klingelton 11"))
        Items.Add(set_string(1079, "Klingelton 12"))
        Items.Add(set_string(1080, "Klingelton 13"))
        ringtonedirectory = "\OBDAVIO Geraete\ISH3030\Ruftoene\RT"
    End Sub
    Public Sub play()
        ' With no selection, only a message is shown.
        If Me.SelectedIndex <> -1 Then
            Dim x As New System.Media.SoundPlayer
            If belsavex Then
                If Me.SelectedIndex < 16 Then
                    ' + binds tighter than &, so the index is incremented before joining. Index 2
                    ' in the belsavex list gives StartupPath & "\Ruftoene Jung\RT3.wav".
                    x.SoundLocation = Application.StartupPath & ringtonedirectory & Me.SelectedIndex + 1 & ".wav"
                    ' SoundPlayer.Play plays in the background, so play returns at once.
                    x.Play()

                End If
            Else
                ' On a 13-item list this check always passes. After initivh3222 it stops at the
                ' seventh item.
                If Me.SelectedIndex < anzahlitems Then
                    x.SoundLocation = Application.StartupPath & ringtonedirectory & Me.SelectedIndex + 1 & ".wav"
                    x.Play()
                End If
            End If
        Else
            MessageBox.Show(set_string(1084, "Bitte einen Rufton auswählen"))
        End If
    End Sub
End Class
