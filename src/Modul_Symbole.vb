''' <summary>
''' Draws light, key and loudspeaker pictograms with the caller's pen. Each sub takes a centre (x,
''' y) in grid units, and scale f multiplies every coordinate.
''' </summary>
Module Modul_Symbole

    Public Sub Lichtsymbol(graph As Drawing.Graphics, x As Int16, y As Int16, f As Single, mypen As Drawing.Pen)
        graph.DrawEllipse(mypen, f * (x - 2), f * (y - 2), f * 4, f * 4)
        Dim i As Int16, x1 As Int16, x2 As Int16
        Dim y1 As Int16, y2 As Int16
        ' 0 and 360 both run, so the 0° ray is drawn twice. Int16 rounds the end points; with f 3
        ' at (10, 10) that ray runs from (36, 30) to (42, 30).
        For i = 0 To 360 Step 45
            x1 = f * Math.Cos(i / 360 * 2 * Math.PI) * 2 + f * x
            y1 = f * Math.Sin(i / 360 * 2 * Math.PI) * 2 + f * y
            x2 = f * Math.Cos(i / 360 * 2 * Math.PI) * 4 + f * x
            y2 = f * Math.Sin(i / 360 * 2 * Math.PI) * 4 + f * y
            graph.DrawLine(mypen, x1, y1, x2, y2)
        Next
    End Sub

    Public Sub Schluesselsymbol(graph As Drawing.Graphics, x As Int16, y As Int16, f As Single, mypen As Drawing.Pen)
        ' The ring spans x-4 to x, so it meets the shaft at (x, y).
        graph.DrawEllipse(mypen, f * (x - 4), f * (y - 2), f * 4, f * 4)
        graph.DrawLine(mypen, f * x, f * y, f * (x + 4), f * y)
        graph.DrawLine(mypen, f * (x + 2), f * (y + 1), f * (x + 4), f * (y + 1))
    End Sub

    Public Sub Lautsprechersymbol(graph As Drawing.Graphics, x As Int16, y As Int16, f As Single, mypen As Drawing.Pen)
        ' The first four lines outline the cone; the last three fan out to its right.
        graph.DrawLine(mypen, f * (x - 3), (y - 1) * f, f * (x - 3), f * (y + 1))
        graph.DrawLine(mypen, f * (x), (y - 3) * f, f * (x), f * (y + 3))
        graph.DrawLine(mypen, f * (x - 3), (y - 1) * f, f * (x), f * (y - 3))
        graph.DrawLine(mypen, f * (x - 3), (y + 1) * f, f * (x), f * (y + 3))
        graph.DrawLine(mypen, f * (x + 1), y * f, f * (x + 3), f * (y))
        graph.DrawLine(mypen, f * (x + 1), (y - 1) * f, f * (x + 3), f * (y - 2))
        graph.DrawLine(mypen, f * (x + 1), (y + 1) * f, f * (x + 3), f * (y + 2))

    End Sub


End Module
