''' <summary>
''' Displays a picture over Form1, which stays disabled until the picture is clicked; the image is
''' fetched asynchronously from the shared url, chosen by the shared mode value.
''' </summary>
Public Class PicView

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Form1 must be re-enabled here or it stays unusable after this form closes.
        Form1.Enabled = True
        Me.Close()
    End Sub

    Private Sub PicView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PicView_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Form1.Enabled = False

        If mode = 1 Then
            PictureBox1.LoadAsync(url & "01.jpg")
        Else
            ' Any other mode loads url itself, with its size segment swapped.
            PictureBox1.LoadAsync(Replace(url, "4000x7000", "1800x1900"))
        End If


    End Sub

End Class
