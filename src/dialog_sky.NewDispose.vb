' Declares the sky dialog form with its drawing pen, control grids and scale factor, and disposes
' designer components before the base form.
Partial Public Class dialog_sky
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Public mypen As New Pen(Brushes.Gray, 1)
    Protected skytasten As New Collection
    Public Scale As Single = 2.0

    ''' <summary>
    ''' Bounds are inclusive, so this grid holds 11 by 7 control slots.
    ''' </summary>
    Protected stfkt_controls(10, 6) As Control
    Protected ir_controls(10, 2) As Control
    Dim nopaint = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base form is disposed even when components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
