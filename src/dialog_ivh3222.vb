''' <summary>
''' Dialog der Video-Innenstation IVH3222 (Ivh3222Device): wie dialog_ish3030, aber mit den
''' IVH3222-Ruftönen, dem Gerätebild unter der gezeichneten Station und ohne Funksensor.
''' </summary>
Public Class dialog_ivh3222
    Inherits dialog_ish3030

    Public Sub New()
        MyBase.New()
        Panel1.BackgroundImage = My.Resources.IVH3222
        Panel1.BackgroundImageLayout = ImageLayout.Zoom
        b_funksensor.Visible = False
    End Sub

    Protected Overrides Sub init_rufton(ByVal cb As rufton_cb)
        cb.initivh3222()
    End Sub
End Class
