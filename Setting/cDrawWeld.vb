Imports Globals

''' <summary>
''' Draws the previews of the weld setting from SetupWeld on the Graphics handed in, weld A in the
''' left half of the bitmap and weld B in the right: a web plate standing on a flange plate, with
''' the groove of a partial penetration weld (DrawWeldGroove) or the gap under fillet welds
''' (DrawWeldGap).
''' </summary>
Public Class cDrawWeld

    Private ReadOnly pic As Bitmap
    Private ReadOnly gr As Graphics
    Private ReadOnly fnt As Font

    Public Sub New(pic As Bitmap, fontSize As Single, gr As Graphics)
        Me.pic = pic
        Me.gr = gr
        fnt = New Font("Arial", fontSize)
    End Sub

    Public Sub DrawWeldGroove()
        Groove(0, "A", GlobalSetupSteelWeld.SetupWeld.weldA_Grooveangle)
        Groove(pic.Width / 2, "B", GlobalSetupSteelWeld.SetupWeld.weldB_Grooveangle)
    End Sub

    Public Sub DrawWeldGap()
        Gap(0, "A", GlobalSetupSteelWeld.SetupWeld.weldA_Gap)
        Gap(pic.Width / 2, "B", GlobalSetupSteelWeld.SetupWeld.weldB_Gap)
    End Sub

    ''' <summary>
    ''' The web is bevelled on its left face by the groove angle, measured from that face, down to
    ''' a root half the web's thickness in.
    ''' </summary>
    Private Sub Groove(x0 As Single, weld As String, angle As Single)
        Dim web = 24.0F, s = web / 2, cx = x0 + pic.Width / 4.0F, yb = pic.Height - 30.0F
        Dim p As New PointF(cx - web / 2, yb - s / CSng(Math.Tan(angle * Math.PI / 180)))
        Dim root As New PointF(cx - web / 2 + s, yb)
        Plates(x0, yb, {New PointF(cx - web / 2, 30), New PointF(cx + web / 2, 30), New PointF(cx + web / 2, yb), root, p})
        gr.FillPolygon(Brushes.LightGray, {p, root, New PointF(cx - web / 2, yb)})
        gr.DrawString(weld & ": " & Format(angle, "#0") & "°", fnt, Brushes.Black, x0 + 5, 5)
    End Sub

    ''' <summary>
    ''' The web stands the gap (four pixels a millimetre) above the flange, with a fillet weld on
    ''' each face.
    ''' </summary>
    Private Sub Gap(x0 As Single, weld As String, gapmm As Single)
        Dim web = 24.0F, leg = 16.0F, cx = x0 + pic.Width / 4.0F, yb = pic.Height - 30.0F, yw = yb - 4 * gapmm
        Plates(x0, yb, {New PointF(cx - web / 2, 30), New PointF(cx + web / 2, 30), New PointF(cx + web / 2, yw), New PointF(cx - web / 2, yw)})
        For Each side In {-1, 1}
            Dim face = cx + side * web / 2
            gr.FillPolygon(Brushes.LightGray, {New PointF(face, yw - leg), New PointF(face, yb), New PointF(face + side * leg, yb)})
        Next
        gr.DrawString(weld & ": " & Format(gapmm, "#0.0") & " mm", fnt, Brushes.Black, x0 + 5, 5)
    End Sub

    Private Sub Plates(x0 As Single, yb As Single, webOutline As PointF())
        gr.DrawRectangle(Pens.Black, x0 + 8, yb, pic.Width / 2.0F - 16, 16)
        gr.DrawPolygon(Pens.Black, webOutline)
    End Sub

End Class
