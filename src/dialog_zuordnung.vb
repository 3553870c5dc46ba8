''' <summary>
''' Lists the stations a key is registered with. If MyKeyM is set, its MyMLeser entries are listed;
''' otherwise MyKey's MyLeser entries are, so the caller must set one of them before showing the
''' dialog.
''' </summary>
Public Class dialog_zuordnung
    Public MyKey As KeyRecord
    Public MyKeyM As tkey_m

    Private Sub dialog_zuordnung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button1.Text = set_string(2, "Schließen")
        Me.Text = set_string(874, "Leserzuordnung")

        If MyKeyM Is Nothing Then
            Label1.Text = set_string(1056, "Leser des Schlüssels ") & vbLf & MyKey.key
            ListBox1.Items.Clear()
            Dim current As KeyRecord.registereintrag
            For Each current In MyKey.MyLeser
                ListBox1.Items.Add(current.station)
            Next
        Else
            Label1.Text = set_string(1056, "Leser des Schlüssels ") & vbLf & MyKeyM.Key
            ListBox1.Items.Clear()
            Dim current As tkey_m.registereintrag
            For Each current In MyKeyM.MyMLeser
                ListBox1.Items.Add(current.station)
            Next
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both references are dropped on close, so they must be set again before the dialog is
        ' reopened.
        MyKey = Nothing
        MyKeyM = Nothing
        Me.Close()
    End Sub
End Class
