Public Class frmInfoTerrain

    Private Sub frmInfoTerrain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets the outer window to 599 by 685, overriding the designer size. The docked, stretched
        ' picture scales to fill it.
        Me.Height = 685
        Me.Width = 599

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.Close()

    End Sub
End Class
