''' <summary>
''' An information window that closes when its picture is clicked.
''' </summary>
Public Class frmInfoWeldLongWeld

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.Close()

    End Sub
End Class
